' Converts dates, durations and raw values into display or SQL text, picking a date format and a
' "no date" sentinel from the current thread culture. ApplyCultureDateFormat must run first: it
' fills the two module fields that FormatDate and ToSafeDate read, and it also writes two date
' formats into My.Settings. ToSafeDate maps blank input to the sentinel and FormatDate turns the
' sentinel back into an empty string. Option Compare Text makes string comparisons here
' case-insensitive.
Option Compare Text
Option Explicit On
Option Strict On
Imports System.Threading
Imports System.Globalization

Friend Module DateFormatHelper

#Region "Declaration"
    ''' <summary>
    ''' Format string used by FormatDate; it stays Nothing until a culture case sets it.
    ''' </summary>
    Private md_strDateFormat As String
    ''' <summary>
    ''' Sentinel date meaning no value, compared by both FormatDate and ToSafeDate.
    ''' </summary>
    Private md_dateNULLS As DateTime
#End Region

#Region "Common Public Methods"
    ''' <summary>
    ''' Set local date/time and string format variables
    ''' </summary>
    Public Sub ApplyCultureDateFormat()
        With My.Settings
            ' Only the Italian and US short date patterns are handled; for any other culture
            ' nothing is set, so the fields keep their earlier values or their defaults.
            Select Case Thread.CurrentThread.CurrentCulture.DateTimeFormat.ShortDatePattern
                Case cnFORMATOREGIONALEDATA_ITA
                    Call SetDateFormat(cnFORMATODATAEDATETIME_DBOITA)
                    Call SetDefaultDate(DateTime.ParseExact(cnDATANULLSITA, cnFORMATODATANULLSITA, CultureInfo.InvariantCulture))
                    .cBackupDb_formatoData = cnFORMATODATAEDATETIME
                    .fSelezionaCampionatoColDataFormat = cnFORMATOREGIONALEDATA_ITA
                Case cnFORMATOREGIONALEDATA_US
                    Call SetDateFormat(cnFORMATODATAEDATETIME_DBOUS)
                    Call SetDefaultDate(DateTime.ParseExact(cnDATANULLS, cnFORMATODATANULLS, CultureInfo.InvariantCulture))
                    .cBackupDb_formatoData = cnFORMATODATAEDATETIME_USA
                    .fSelezionaCampionatoColDataFormat = cnFORMATOREGIONALEDATA_US
            End Select
        End With
    End Sub

    Public Function GetDateFormat() As String
        Return md_strDateFormat
    End Function

    Public Sub SetDateFormat(ByVal p_strDateFormat As String)
        md_strDateFormat = p_strDateFormat
    End Sub

    Public Function GetDefaultDate() As DateTime
        Return md_dateNULLS
    End Function

    Public Sub SetDefaultDate(ByVal p_nullsDat As DateTime)
        md_dateNULLS = p_nullsDat
    End Sub

    Public Function FormatDate(ByVal p_Date As Date) As String
        If p_Date <> GetDefaultDate() Then
            Return p_Date.ToString(GetDateFormat())
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Days is unbounded while Hours, Minutes and Seconds are remainders, so 26 h 5 min gives 1
    ''' day, 2 hours, 5 minutes; fractions of a second are dropped.
    ''' </summary>
    Public Function FormatDuration(ByVal p_tmdTimeSpan As TimeSpan) As String
        If p_tmdTimeSpan.ToString() <> String.Empty Then
            Return String.Concat( _
                p_tmdTimeSpan.Days.ToString(), cnCEtimeSpanD, _
                p_tmdTimeSpan.Hours.ToString(cnCETimeSpanFormat), cnCEtimeSpanH, _
                p_tmdTimeSpan.Minutes.ToString(cnCETimeSpanFormat), cnCEtimeSpanH, _
                p_tmdTimeSpan.Seconds.ToString(cnCETimeSpanFormat))
        End If

        Return String.Empty
    End Function

    Public Function CleanText(ByVal cLine As String) As String
        ' Replacements run before Trim, and a Nothing argument throws.
        Return (cLine.Replace(cnSingleQuotes, cnDoubleSingleQuotes).Replace(cnQuoteSQL, cnQuoteSQLReplacement).Trim())
    End Function

    Public Function QuoteText(ByVal p_txtString As String) As String
        Return (cnSingleQuotes & CleanText(p_txtString) & cnSingleQuotes)
    End Function

    Public Function FormatQuotedDate(ByVal p_DateString As Date) As String
        Return (cnDateBrace & Format(p_DateString, cnFormatoDataRecDBO) & cnDateBrace)
    End Function

    Public Function ToSafeString(ByVal p_value As Object) As String
        If p_value Is DBNull.Value OrElse p_value Is Nothing Then
            Return (String.Empty)
        End If

        Return (CStr(p_value))
    End Function

    Public Function ToSafeInteger(ByVal p_value As Object) As Integer
        ' Empty text maps to 0 before CInt, which would throw on it; CInt rounds halves to even,
        ' so "2.5" gives 2.
        If p_value Is DBNull.Value OrElse p_value Is Nothing OrElse p_value.ToString = String.Empty Then
            Return (0)
        End If

        Return (CInt(p_value))
    End Function

    Public Function ToSafeDate(ByVal p_value As Object) As DateTime
        ' Order matters: the Nothing check comes before ToString, and the cnANNULLED text check
        ' comes before CDate, so that marker never reaches the date conversion; the sentinel and
        ' cnANNULLEDdate both collapse to GetDefaultDate.
        If (p_value Is DBNull.Value Or p_value Is Nothing) OrElse _
                (p_value.ToString() = String.Empty) OrElse _
                (CStr(p_value) = cnANNULLED) OrElse _
                (CDate(p_value) = GetDefaultDate()) OrElse _
                (CDate(p_value) = CDate(cnANNULLEDdate)) Then
            Return (GetDefaultDate())
        End If

        Return (CDate(p_value))
    End Function
#End Region

End Module
