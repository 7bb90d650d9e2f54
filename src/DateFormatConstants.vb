Option Strict On
Option Explicit On

''' <summary>
''' Formati di data, ora e testo usati da DateFormatHelper: i modelli regionali che riconosce
''' (italiano e statunitense), i formati che ne derivano e i caratteri che tratta nel testo SQL.
''' </summary>
Friend Module DateFormatConstants

    ' Modelli di data breve di Windows riconosciuti da ApplyCultureDateFormat
    Public Const cnFORMATOREGIONALEDATA_ITA As String = "dd/MM/yyyy"
    Public Const cnFORMATOREGIONALEDATA_US As String = "M/d/yyyy"

    ' Formati di data e ora per la visualizzazione
    Public Const cnFORMATODATAEDATETIME_DBOITA As String = "dd/MM/yyyy HH:mm:ss"
    Public Const cnFORMATODATAEDATETIME_DBOUS As String = "MM/dd/yyyy hh:mm:ss tt"

    ' Data che sta per "nessuna data", con il formato con cui si legge
    Public Const cnDATANULLSITA As String = "01/01/1900"
    Public Const cnFORMATODATANULLSITA As String = "dd/MM/yyyy"
    Public Const cnDATANULLS As String = "01/01/1900"
    Public Const cnFORMATODATANULLS As String = "MM/dd/yyyy"

    ' Formati di data e ora nei nomi dei file di backup
    Public Const cnFORMATODATAEDATETIME As String = "ddMMyyyy_HHmmss"
    Public Const cnFORMATODATAEDATETIME_USA As String = "MMddyyyy_HHmmss"

    ' Durate: giorni, poi ore, minuti e secondi a due cifre
    Public Const cnCEtimeSpanD As String = "g "
    Public Const cnCEtimeSpanH As String = ":"
    Public Const cnCETimeSpanFormat As String = "00"

    ' Testo nelle istruzioni SQL
    Public Const cnSingleQuotes As String = "'"
    Public Const cnDoubleSingleQuotes As String = "''"
    Public Const cnQuoteSQL As String = """"
    Public Const cnQuoteSQLReplacement As String = """"""
    Public Const cnDateBrace As String = "#"
    Public Const cnFormatoDataRecDBO As String = "MM/dd/yyyy HH:mm:ss"

    ' Data annullata: l'ora zero e la data zero del database
    Public Const cnANNULLED As String = "00:00:00"
    Public Const cnANNULLEDdate As String = "1899-12-30"

End Module
