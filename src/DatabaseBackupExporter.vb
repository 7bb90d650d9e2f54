' Builds a text backup of application data and saves it to a file the user picks. Each public
' Export method clears the backup date, collects one or more sections through the private
' extractors, and passes the joined text to ExportCampionatoCompleto. That method writes the text
' with an end marker and then shows a summary built from the row counters. Every extractor appends
' a section header, then one record per row, with each field passed through ECV. The methods share
' state in the class fields: the selected championship ID, the backup date string, the per-row
' counters, and the single DataAccess query result. Option Compare Text makes the string
' comparisons here case-insensitive, including the folder check before saving.
Option Compare Text

''' <summary>
''' Backup Campionato
''' </summary>
Public NotInheritable Class DatabaseBackupExporter

#Region "Variabili"
    Private rptBcp As List(Of BackupReportItem)
    Private rptClassifica As List(Of ClassificaReportItem)
    Private rptClassificaMarcatori As List(Of ClassificaMarcatoriReportItem)
    Private rptClassificaPortieri As List(Of IdMapping)
    Private rptConfrontoTeam As List(Of ConfrontoTeamReportItem)
    Private rptStatisticheSquadre As List(Of StatisticheSquadreReportItem)
    ''' <summary>
    ''' Holds the operations dialog while ExportSelection shows it; that method disposes it once the
    ''' dialog closes.
    ''' </summary>
    Private backupCampionato As OperationsForm2
#End Region

#Region "Variabili Form"
    ''' <summary>
    ''' A new selection form is created on every ExportCampionato call and disposed in that call's
    ''' Finally block, so it cannot be used after the call returns.
    ''' </summary>
    Private frmMain As ApplicationVALTATROChampionsLeague.fSelezionaCampionato
    Private mIDCampionatoBackup As Integer
    ''' <summary>
    ''' Set by ExportCampionato from the chosen grid row. It filters the operations table in
    ''' ExportCurrentChampionship and seeds the operations dialog in ExportSelection. When the
    ''' database type skips championship selection, it keeps its previous value, which is 0 on a new
    ''' instance.
    ''' </summary>
    Private mIDCampionatoCorrente As Integer
    ''' <summary>
    ''' Date text used in the file name. Every public export clears it, and ExportCampionato fills
    ''' it from column 1 of the championship row. ExportOperazione may overwrite it, and
    ''' ExportCampionatoCompleto falls back to Now when it is still empty, so whatever it holds must
    ''' be parseable by CDate.
    ''' </summary>
    Private mDataBackupCampionato As String
#End Region

#Region "Contatori"
    ''' <summary>
    ''' True when a championship was confirmed in the selection dialog, or forced True for
    ''' non-championship databases; it gates the rest of both championship exports.
    ''' </summary>
    Private cCampionato As Boolean
    ''' <summary>
    ''' Each counter grows by one for every row written to its section and is read by
    ''' ExportInfoExport; nothing here resets them, so totals add up across exports made with the
    ''' same instance.
    ''' </summary>
    Private cFrazioni As Integer
    Private cVie As Integer
    Private cSquadreValtatro As Integer
    Private cOperatoriValtatro As Integer
    Private cCampionati As Integer
    Private cOperazioni As Integer
    Private cSquadreOperazione As Integer
    Private cOperatoriOperazione As Integer
    Private cCodiciCaschetti As Integer
    Private cObiettivi As Integer
    Private cObietSquadra As Integer
#End Region

#Region "Backup"

    ''' <summary>
    ''' Backup con scelta del campionato
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportSelection()
        Try
            Dim mStr As String = String.Empty
            mDataBackupCampionato = String.Empty
            Dim mNameCampionato As String
            mNameCampionato = StringResources.ResolveString(803252421)
            ' When the configured database type matches the championship scope, the user first
            ' picks a championship, whose row opens the backup text; otherwise no championship
            ' section is written and the operations dialog opens directly.
            If SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString Then
                mStr = ExportCampionato()
                mNameCampionato &= ApplicationUtilities.ScopeKind.campionato.ToString
            Else
                cCampionato = True
                mNameCampionato &= ApplicationUtilities.ScopeKind.personale.ToString
            End If
            If cCampionato Then
                ' The dialog lists operations for the current championship ID. The selected
                ' operation is exported and saved only when the user confirms, and the form is
                ' disposed either way.
                backupCampionato = New OperationsForm2(mIDCampionatoCorrente)
                With backupCampionato
                    .ShowDialog()
                    If .IsSelectionConfirmed Then
                        ' Reads the operation ID from a named column of the grid's current row; a
                        ' grid with no current row makes this throw, which the Catch below
                        ' reports.
                        Dim mIDBackupExportCampionato As Integer = CInt(.GetOperationsGrid()(StringResources.ResolveString(803252395), .GetOperationsGrid().CurrentRow.Index).Value)
                        ' Passing False lets the operation's column 1 value replace the backup
                        ' date, so the file name carries the operation's value rather than the
                        ' championship's.
                        mStr &= ExportOperazione(mIDBackupExportCampionato, False)
                        ExportCampionatoCompleto(mStr, mNameCampionato)
                    End If
                    .Dispose()
                End With
            End If
        Catch ex As Exception
            ' Failures are shown to the user and then logged with a line number. The last frame of
            ' the exception's stack trace is the frame of this method, and its number is 0 when no
            ' symbol file is available.
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252376) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Backup di tutte le operazioni del campionato selezionato
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportCurrentChampionship()
        Try
            Dim mStr As String = String.Empty
            mDataBackupCampionato = String.Empty
            ' ExportCampionato sets cCampionato on every call, so a dialog closed without a choice
            ' ends this method without saving anything.
            mStr &= ExportCampionato()
            If cCampionato Then
                ' Selects every operation of the chosen championship, using the same filter prefix
                ' applied to the championships table; with none, the file holds only the
                ' championship section.
                Dim mRowCampionatoCorrenteBackup As DataRow() = DataAccess.GetOperazioniTable.Select(StringResources.ResolveString(803252330) & mIDCampionatoCorrente)
                For Each mRowBkp As DataRow In mRowCampionatoCorrenteBackup
                    ' Passing True keeps the backup date taken from the championship row;
                    ' otherwise each operation in turn would overwrite it.
                    mStr &= ExportOperazione(CInt(mRowBkp(StringResources.ResolveString(803252395))), True)
                Next
                ExportCampionatoCompleto(mStr, ApplicationUtilities.ScopeKind.campionato.ToString)
            End If
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252316) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Backup squadre
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportAllRecords()
        Try
            mDataBackupCampionato = String.Empty
            ' An ID of 0 selects the whole-table branch of ExportSquadre; an empty result leads to
            ' the warning below instead of a save dialog.
            Dim mStr As String = ExportSquadre(0)
            If mStr <> String.Empty Then
                ExportCampionatoCompleto(mStr, StringResources.ResolveString(803252270))
            Else
                MsgBox(StringResources.ResolveString(803252253), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            End If
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252726) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Backup frazioni e vie
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ExportAllSettings()
        Try
            mDataBackupCampionato = String.Empty
            ' An ID of 0 exports all fractions and streets. ExportImpostazioni writes a header
            ' only for a table that has rows, so two empty tables give an empty string and the
            ' warning instead of a save dialog.
            Dim mStr As String = ExportImpostazioni(0)
            If mStr <> String.Empty Then
                ExportCampionatoCompleto(mStr, StringResources.ResolveString(803252672))
            Else
                MsgBox(StringResources.ResolveString(803252659), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            End If
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252617) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Salva il backup su file
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ExportCampionatoCompleto(ByVal nStringa As String, ByVal nNomeFile As String)
        Try
            ' The date text goes through CDate before formatting. A stored value that CDate cannot
            ' parse throws into the Catch before the save dialog appears.
            If mDataBackupCampionato = String.Empty Then mDataBackupCampionato = Now.ToString
            ' The default file name joins the given name, a separator resource, the date in the
            ' configured backup format and a suffix resource.
            Dim mNameCampionato As String = nNomeFile & StringResources.ResolveString(803253915) & Format(CDate(mDataBackupCampionato), SettingsAccessor.GetSettings.cBackupDb_formatoData) & StringResources.ResolveString(803252583)
            Dim filedlg As New SaveFileDialog
            filedlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            filedlg.FileName = mNameCampionato
            filedlg.Filter = StringResources.ResolveString(803252572)
            ' Cancelling the dialog writes nothing and shows no summary.
            If filedlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                'se percorso uguale alla cartella programma 
                If IO.Path.GetDirectoryName(filedlg.FileName) = Windows.Forms.Application.StartupPath Then
                    MsgBox(StringResources.ResolveString(803252550), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
                    Exit Sub
                End If
                ' False overwrites any existing file. The Using block closes the writer before the
                ' summary is shown, and also when Write throws into the Catch.
                Using mSW As New IO.StreamWriter(filedlg.FileName, False)
                    mSW.Write(nStringa & ApplicationUtilities.GetBackupEndMarker)
                End Using
                ' The summary reflects the counters as they stand, including rows counted by
                ' earlier exports on this instance.
                Dim mMsg As String = StringResources.ResolveString(803251940) & ExportInfoExport()
                MsgBox(mMsg, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            End If
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803251909) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Builds the summary with one entry per counter above zero, in a fixed order, each followed by
    ''' the terminator resource except the last entry. For example, cFrazioni = 2 and cVie = 0 give
    ''' only the fractions label, 2 and the terminator; when every counter is 0 the result is an
    ''' empty string.
    ''' </summary>
    Private Function ExportInfoExport() As String
        Dim mStr As String = String.Empty
        If cFrazioni > 0 Then mStr &= StringResources.ResolveString(803251876) & cFrazioni & StringResources.ResolveString(803253079)
        If cVie > 0 Then mStr &= StringResources.ResolveString(803251841) & cVie & StringResources.ResolveString(803253079)
        If cSquadreValtatro > 0 Then mStr &= StringResources.ResolveString(803251819) & cSquadreValtatro & StringResources.ResolveString(803253079)
        If cOperatoriValtatro > 0 Then mStr &= StringResources.ResolveString(803251797) & cOperatoriValtatro & StringResources.ResolveString(803253079)
        If cCodiciCaschetti > 0 Then mStr &= StringResources.ResolveString(803251765) & cCodiciCaschetti & StringResources.ResolveString(803253079)
        If cCampionati > 0 Then mStr &= StringResources.ResolveString(803251722) & cCampionati & StringResources.ResolveString(803253079)
        If cOperazioni > 0 Then mStr &= StringResources.ResolveString(803252213) & cOperazioni & StringResources.ResolveString(803253079)
        If cSquadreOperazione > 0 Then mStr &= StringResources.ResolveString(803252180) & cSquadreOperazione & StringResources.ResolveString(803253079)
        If cOperatoriOperazione > 0 Then mStr &= StringResources.ResolveString(803252146) & cOperatoriOperazione & StringResources.ResolveString(803253079)
        If cObiettivi > 0 Then mStr &= StringResources.ResolveString(803252126) & cObiettivi & StringResources.ResolveString(803253079)
        If cObietSquadra > 0 Then mStr &= StringResources.ResolveString(803252090) & cObietSquadra
        Return mStr
    End Function

#End Region

#Region "Funzioni Estrazioni DB"

    ''' <summary>
    ''' estrae il campionato selezionato
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ExportCampionato() As String
        ' The Try has only a Finally, so any exception here reaches the caller's Catch after the
        ' form is disposed.
        frmMain = New ApplicationVALTATROChampionsLeague.fSelezionaCampionato
        Dim mStr As String = String.Empty
        Dim mRowCampionatoDB As DataRow()
        With frmMain
            Try
                .ShowDialog()
                ' If the dialog closes without opening a championship, cCampionato becomes False
                ' and the method returns an empty string.
                If .ApriCampionato Then
                    mIDCampionatoCorrente = CInt(.GetCampionatiGrid()(StringResources.ResolveString(803252050), .GetCampionatiGrid().CurrentRow.Index).Value)
                    ' Indexing (0) below requires a matching row; when none matches, the resulting
                    ' exception propagates to the caller.
                    mRowCampionatoDB = DataAccess.GetCampionatiTable.Select(StringResources.ResolveString(803252330) & mIDCampionatoCorrente)
                    mStr &= ApplicationUtilities.GetCampionatiSectionHeader & StringResources.ResolveString(803253079)
                    ' Fields are written in the table's column order. A four-column row becomes f0
                    ' S f1 S f2 S f3 followed by the terminator, where S is the ECV separator.
                    For c As Integer = 0 To DataAccess.GetCampionatiTable.Columns.Count - 1
                        mStr &= ECV(mRowCampionatoDB(0)(c).ToString, DataAccess.GetCampionatiTable.Columns.Count, c)
                        If c = 1 Then mDataBackupCampionato = mRowCampionatoDB(0)(c).ToString
                    Next
                    mStr &= StringResources.ResolveString(803253079)
                    ' The counter grows only after the whole row has been written.
                    cCampionati += 1
                    cCampionato = True
                Else
                    cCampionato = False
                End If
            Finally
                .Dispose()
            End Try
        End With
        Return mStr
    End Function

    ''' <summary>
    ''' esporta frazioni e vie
    ''' </summary>
    ''' <param name="nIDOperazione"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ExportImpostazioni(ByVal nIDOperazione As Integer) As String
        ' Returns the fractions and streets sections, either for one operation or for the whole
        ' tables. The text is built in mStr and becomes the result only if every step succeeds.
        Dim mStrReturn As String
        Try
            Dim mStr As String = String.Empty
            ' A positive ID exports only the rows returned by the operation-scoped queries; 0 or
            ' less exports the full in-memory tables, filtered and sorted through
            ' DataTable.Select.
            If nIDOperazione > 0 Then
                ' OperazioneQuery replaces the shared result read through GetQueryResult, so each
                ' result must be consumed before the next query runs.
                DataAccess.OperazioneQuery(StringResources.ResolveString(803252039) & nIDOperazione & StringResources.ResolveString(803251406))
                If DataAccess.GetQueryResult.Rows.Count > 0 Then
                    mStr &= ApplicationUtilities.GetFrazioniPaesiSectionHeader & StringResources.ResolveString(803253079)
                    For Each mRowFrazioneDB As DataRow In DataAccess.GetQueryResult.Rows
                        For c As Integer = 0 To DataAccess.GetFrazioniPaesiTable.Columns.Count - 1
                            ' Values are looked up by the reference table's column names, so field
                            ' order follows that table's schema rather than the query's column
                            ' order; a column missing from the query result throws.
                            mStr &= ECV(mRowFrazioneDB(DataAccess.GetFrazioniPaesiTable.Columns(c).ColumnName).ToString, DataAccess.GetFrazioniPaesiTable.Columns.Count, c)
                        Next
                        mStr &= StringResources.ResolveString(803253079)
                        cFrazioni += 1
                    Next
                End If
                ' The second query overwrites the fractions result, which the loop above has
                ' already consumed.
                DataAccess.OperazioneQuery(StringResources.ResolveString(803251369) & nIDOperazione & StringResources.ResolveString(803251279))
                If DataAccess.GetQueryResult.Rows.Count > 0 Then
                    mStr &= ApplicationUtilities.GetVieSectionHeader & StringResources.ResolveString(803253079)
                    For Each mRowViaDB As DataRow In DataAccess.GetQueryResult.Rows
                        For c As Integer = 0 To DataAccess.GetVieTable.Columns.Count - 1
                            mStr &= ECV(mRowViaDB(DataAccess.GetVieTable.Columns(c).ColumnName).ToString, DataAccess.GetVieTable.Columns.Count, c)
                        Next
                        mStr &= StringResources.ResolveString(803253079)
                        cVie += 1
                    Next
                End If
            Else
                ' The header depends on the table's total row count, so when Select matches
                ' nothing the section is a header with no records under it.
                If DataAccess.GetFrazioniPaesiTable.Rows.Count > 0 Then
                    mStr &= ApplicationUtilities.GetFrazioniPaesiSectionHeader & StringResources.ResolveString(803253079)
                    For Each mRowFrazioneDB As DataRow In DataAccess.GetFrazioniPaesiTable.Select(StringResources.ResolveString(803251248), StringResources.ResolveString(803251227))
                        For c As Integer = 0 To DataAccess.GetFrazioniPaesiTable.Columns.Count - 1
                            mStr &= ECV(mRowFrazioneDB(c).ToString, DataAccess.GetFrazioniPaesiTable.Columns.Count, c)
                        Next
                        mStr &= StringResources.ResolveString(803253079)
                        cFrazioni += 1
                    Next
                End If
                If DataAccess.GetVieTable.Rows.Count > 0 Then
                    mStr &= ApplicationUtilities.GetVieSectionHeader & StringResources.ResolveString(803253079)
                    For Each mRowViaDB As DataRow In DataAccess.GetVieTable.Select(StringResources.ResolveString(803251214), StringResources.ResolveString(803251710))
                        For c As Integer = 0 To DataAccess.GetVieTable.Columns.Count - 1
                            mStr &= ECV(mRowViaDB(c).ToString, DataAccess.GetVieTable.Columns.Count, c)
                        Next
                        mStr &= StringResources.ResolveString(803253079)
                        cVie += 1
                    Next
                End If
            End If
            mStrReturn = mStr
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803251694) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            ' On any failure the partial text is dropped and an empty string returned, so callers
            ' carry on without this section.
            mStrReturn = String.Empty
        End Try
        Return mStrReturn
    End Function

    ''' <summary>
    ''' esporta squadre
    ''' </summary>
    ''' <param name="nIDOperazione"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ExportSquadre(ByVal nIDOperazione As Integer) As String
        Dim mStrReturn As String
        Try
            ' The header is written before any row check, so a call that finds no rows still
            ' returns the header.
            Dim mStr As String = ApplicationUtilities.GetSquadreValtatroSectionHeader & StringResources.ResolveString(803253079)
            If nIDOperazione > 0 Then
                DataAccess.OperazioneQuery(StringResources.ResolveString(803251655) & nIDOperazione)
                If DataAccess.GetQueryResult.Rows.Count > 0 Then
                    For Each mRowSquadraDB As DataRow In DataAccess.GetQueryResult.Rows
                        For c As Integer = 0 To DataAccess.GetSquadreValtatroTable.Columns.Count - 1
                            mStr &= ECV(mRowSquadraDB(DataAccess.GetSquadreValtatroTable.Columns(c).ColumnName).ToString, DataAccess.GetSquadreValtatroTable.Columns.Count, c)
                        Next
                        mStr &= StringResources.ResolveString(803253079)
                        cSquadreValtatro += 1
                    Next
                End If
            ElseIf DataAccess.GetSquadreValtatroTable.Rows.Count > 0 Then
                For Each mRowSquadraDB As DataRow In DataAccess.GetSquadreValtatroTable.Rows
                    For c As Integer = 0 To DataAccess.GetSquadreValtatroTable.Columns.Count - 1
                        mStr &= ECV(mRowSquadraDB(c).ToString, DataAccess.GetSquadreValtatroTable.Columns.Count, c)
                    Next
                    mStr &= StringResources.ResolveString(803253079)
                    cSquadreValtatro += 1
                Next
            End If
            mStrReturn = mStr
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803251522) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            mStrReturn = String.Empty
        End Try
        Return mStrReturn
    End Function

    ''' <summary>
    ''' esporta l'operazione con squadre, operatori e obiettivi
    ''' </summary>
    ''' <param name="nIDOperazione"></param>
    ''' <param name="nTutte"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ExportOperazione(ByVal nIDOperazione As Integer, ByVal nTutte As Boolean) As String
        Dim mStrReturn As String
        ' Holds the ID of the previous operator or caschetti row; a row is skipped while the ID
        ' repeats. Only consecutive duplicates are removed, so the query's order decides what
        ' counts as a repeat. Starting from 0, a first row whose ID is 0 is also skipped.
        Dim mIDPrecedente As Integer
        Try
            Dim mStr As String = String.Empty
            ' The settings and teams sections come first. Each catches its own errors and yields
            ' an empty string, so a failure there drops that section while the rest of the
            ' operation is still exported.
            mStr &= ExportImpostazioni(nIDOperazione)
            mStr &= ExportSquadre(nIDOperazione)
            mStr &= ApplicationUtilities.GetOperatoriValtatroSectionHeader & StringResources.ResolveString(803253079)
            ' This query overwrites the result left by the two calls above; the loop reads it
            ' before the next query replaces it.
            DataAccess.OperazioneQuery(StringResources.ResolveString(803251480) & nIDOperazione)
            For Each mRowOperatoreDB As DataRow In DataAccess.GetQueryResult.Rows
                If CInt(mRowOperatoreDB(StringResources.ResolveString(803250818))) <> mIDPrecedente Then
                    For c As Integer = 0 To DataAccess.GetOperatoriValtatroTable.Columns.Count - 1
                        mStr &= ECV(mRowOperatoreDB(DataAccess.GetOperatoriValtatroTable.Columns(c).ColumnName).ToString, DataAccess.GetOperatoriValtatroTable.Columns.Count, c)
                    Next
                    mStr &= StringResources.ResolveString(803253079)
                    cOperatoriValtatro += 1
                End If
                mIDPrecedente = CInt(mRowOperatoreDB(StringResources.ResolveString(803250818)))
            Next
            mStr &= ApplicationUtilities.GetCodiciCaschettiSectionHeader & StringResources.ResolveString(803253079)
            DataAccess.OperazioneQuery(StringResources.ResolveString(803250807) & nIDOperazione)
            ' Resetting the previous ID stops the first caschetti row from being skipped when its
            ' ID equals that of the last operator row.
            mIDPrecedente = 0
            For Each mRowCaschettoDB As DataRow In DataAccess.GetQueryResult.Rows
                If CInt(mRowCaschettoDB(StringResources.ResolveString(803250818))) <> mIDPrecedente Then
                    For c As Integer = 0 To DataAccess.GetCodiciCaschettiTable.Columns.Count - 1
                        mStr &= ECV(mRowCaschettoDB(DataAccess.GetCodiciCaschettiTable.Columns(c).ColumnName).ToString, DataAccess.GetCodiciCaschettiTable.Columns.Count, c)
                    Next
                    mStr &= StringResources.ResolveString(803253079)
                    cCodiciCaschetti += 1
                End If
                mIDPrecedente = CInt(mRowCaschettoDB(StringResources.ResolveString(803250818)))
            Next
            mStr &= ApplicationUtilities.GetOperazioniSectionHeader & StringResources.ResolveString(803253079)
            ' Exactly one operation row is used. When none matches, indexing (0) throws, and the
            ' Catch turns the whole operation, including the sections already built, into an empty
            ' string.
            Dim mRowOperazioneDB As DataRow() = DataAccess.GetOperazioniTable.Select(StringResources.ResolveString(803251117) & nIDOperazione, StringResources.ResolveString(803251095))
            For c As Integer = 0 To DataAccess.GetOperazioniTable.Columns.Count - 1
                mStr &= ECV(mRowOperazioneDB(0)(c).ToString, DataAccess.GetOperazioniTable.Columns.Count, c)
                ' Only with nTutte False does the operation's column 1 become the backup date.
                If c = 1 And Not nTutte Then mDataBackupCampionato = mRowOperazioneDB(0)(c).ToString
            Next
            cOperazioni += 1
            ' The terminator closes the operation record before the objectives header.
            mStr &= StringResources.ResolveString(803253079) & ApplicationUtilities.GetObiettiviSectionHeader & StringResources.ResolveString(803253079)
            Dim mRowObiettiviDB As DataRow() = DataAccess.GetObiettiviTable.Select(StringResources.ResolveString(803251117) & nIDOperazione, StringResources.ResolveString(803251095))
            For Each mRowObiettivoDB As DataRow In mRowObiettiviDB
                For c As Integer = 0 To DataAccess.GetObiettiviTable.Columns.Count - 1
                    mStr &= ECV(mRowObiettivoDB(c).ToString, DataAccess.GetObiettiviTable.Columns.Count, c)
                Next
                mStr &= StringResources.ResolveString(803253079)
                cObiettivi += 1
            Next
            mStr &= ApplicationUtilities.GetSquadreOperazioneSectionHeader & StringResources.ResolveString(803253079)
            ' These team rows drive the next two sections, so operator and team-objective records
            ' come out grouped by team, in this order.
            Dim mRowSquadreOperazioneDB As DataRow() = DataAccess.GetSquadreOperazioneTable.Select(StringResources.ResolveString(803251117) & nIDOperazione, StringResources.ResolveString(803251095))
            For Each mRowSquadraDB As DataRow In mRowSquadreOperazioneDB
                For c As Integer = 0 To DataAccess.GetSquadreOperazioneTable.Columns.Count - 1
                    mStr &= ECV(mRowSquadraDB(c).ToString, DataAccess.GetSquadreOperazioneTable.Columns.Count, c)
                Next
                mStr &= StringResources.ResolveString(803253079)
                cSquadreOperazione += 1
            Next
            mStr &= ApplicationUtilities.GetOperatoriOperazioneSectionHeader & StringResources.ResolveString(803253079)
            For Each mRowSquadraDB As DataRow In mRowSquadreOperazioneDB
                ' Operators are matched to each team through the team row's key column, so only
                ' operators of teams in this operation are exported.
                Dim mRowOperatoriDB As DataRow() = DataAccess.GetOperatoriOperazioneTable.Select(StringResources.ResolveString(803251064) & mRowSquadraDB(StringResources.ResolveString(803251053)).ToString, StringResources.ResolveString(803251037))
                For Each mRowOperatoreDB As DataRow In mRowOperatoriDB
                    For c As Integer = 0 To DataAccess.GetOperatoriOperazioneTable.Columns.Count - 1
                        mStr &= ECV(mRowOperatoreDB(c).ToString, DataAccess.GetOperatoriOperazioneTable.Columns.Count, c)
                    Next
                    mStr &= StringResources.ResolveString(803253079)
                    cOperatoriOperazione += 1
                Next
            Next
            mStr &= ApplicationUtilities.GetObietSquadraSectionHeader & StringResources.ResolveString(803253079)
            Dim mCntSquadre As Integer = 0
            Dim mCntObiettivi As Integer = 0
            For Each mRowSquadraDB As DataRow In mRowSquadreOperazioneDB
                ' The same team key and sort are used here, so team objectives follow the same
                ' grouping as the operators above.
                Dim mRowObietSquadraDB As DataRow() = DataAccess.GetObietSquadraTable.Select(StringResources.ResolveString(803251064) & mRowSquadraDB(StringResources.ResolveString(803251053)).ToString, StringResources.ResolveString(803251037))
                For Each mRowObiettivoDB As DataRow In mRowObietSquadraDB
                    For c As Integer = 0 To DataAccess.GetObietSquadraTable.Columns.Count - 1
                        mStr &= ECV(mRowObiettivoDB(c).ToString, DataAccess.GetObietSquadraTable.Columns.Count, c)
                    Next
                    mCntObiettivi += 1
                    mStr &= StringResources.ResolveString(803253079)
                    cObietSquadra += 1
                Next
                mCntSquadre += 1
            Next
            mStrReturn = mStr
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings.mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803251009) & ex.Message & StringResources.ResolveString(803253873) &
                New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            ' An empty return makes the caller append nothing for this operation, while counters
            ' already increased for its rows stay increased.
            mStrReturn = String.Empty
        End Try
        Return mStrReturn
    End Function

#End Region

#Region "Funzioni Estrazione Query in Record Field"

    ''' <summary>
    ''' gestisce lo Split
    ''' </summary>
    ''' <param name="param"></param>
    ''' <param name="nCntMax"></param>
    ''' <param name="nCntCmp"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ECV(ByVal param As String, ByVal nCntMax As Integer, ByVal nCntCmp As Integer) As String
        ' Turns one field into output text. Any occurrence of the terminator resource inside the
        ' value is replaced first, so a field cannot split a record. The field separator is then
        ' appended after every column except the last. With nCntMax = 3, indexes 0 and 1 get the
        ' separator and index 2 does not, giving a S b S c.
        param = param.Replace(StringResources.ResolveString(803253079), StringResources.ResolveString(803250975))
        If nCntCmp < nCntMax - 1 Then param &= StringResources.ResolveString(803250966)
        Return param
    End Function

#End Region

End Class
