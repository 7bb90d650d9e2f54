' Shared helpers for the application's forms. Section header strings are resolved once when the
' module is first used and are handed out through getters. The combo loaders run a query through
' DataAccess, read DataAccess.GetQueryResult() and fill a dependent combo. Archive, log, secret,
' lookup and connection helpers share one error pattern: show the message, then call AppendLog
' with a line number from the stack trace. Option Compare Text makes every = and <> on strings in
' this file ignore case, including the empty-message test, the folder check in ExportArchive and
' the connection-type check.
Option Compare Text

Imports System.IO
Imports Ionic.Zip

Friend Module ApplicationUtilities

    ''' <summary>
    ''' Each header and marker is resolved once, when the module initialises, and is then kept for
    ''' the process lifetime; the getters below return these cached strings and there are no
    ''' setters.
    ''' </summary>
    Private campionatiSectionHeader As String = StringResources.ResolveString(803228954)
    Private frazioniPaesiSectionHeader As String = StringResources.ResolveString(803228934)
    Private vieSectionHeader As String = StringResources.ResolveString(803228379)
    Private squadreValtatroSectionHeader As String = StringResources.ResolveString(803228355)
    Private operatoriValtatroSectionHeader As String = StringResources.ResolveString(803228323)
    Private codiciCaschettiSectionHeader As String = StringResources.ResolveString(803228289)
    Private operazioniSectionHeader As String = StringResources.ResolveString(803228262)
    Private obiettiviSectionHeader As String = StringResources.ResolveString(803228225)
    Private squadreOperazioneSectionHeader As String = StringResources.ResolveString(803228179)
    Private operatoriOperazioneSectionHeader As String = StringResources.ResolveString(803228655)
    Private obietSquadraSectionHeader As String = StringResources.ResolveString(803228601)
    Private backupEndMarker As String = StringResources.ResolveString(803257024)
    ''' <summary>
    ''' Captured at module initialisation and used as the base folder by the archive helpers, while
    ''' AppendLog and the folder check in ExportArchive read Application.StartupPath directly.
    ''' </summary>
    Private startupPath As String = Application.StartupPath

    Public Function GetCampionatiSectionHeader() As String
        Return campionatiSectionHeader
    End Function

    Public Function GetFrazioniPaesiSectionHeader() As String
        Return frazioniPaesiSectionHeader
    End Function

    Public Function GetVieSectionHeader() As String
        Return vieSectionHeader
    End Function

    Public Function GetSquadreValtatroSectionHeader() As String
        Return squadreValtatroSectionHeader
    End Function

    Public Function GetOperatoriValtatroSectionHeader() As String
        Return operatoriValtatroSectionHeader
    End Function

    Public Function GetCodiciCaschettiSectionHeader() As String
        Return codiciCaschettiSectionHeader
    End Function

    Public Function GetOperazioniSectionHeader() As String
        Return operazioniSectionHeader
    End Function

    Public Function GetObiettiviSectionHeader() As String
        Return obiettiviSectionHeader
    End Function

    Public Function GetSquadreOperazioneSectionHeader() As String
        Return squadreOperazioneSectionHeader
    End Function

    Public Function GetOperatoriOperazioneSectionHeader() As String
        Return operatoriOperazioneSectionHeader
    End Function

    Public Function GetObietSquadraSectionHeader() As String
        Return obietSquadraSectionHeader
    End Function

    Public Function GetBackupEndMarker() As String
        Return backupEndMarker
    End Function

    ''' <summary>
    ''' An empty message, or Nothing, which VB compares equal to String.Empty, is replaced by the
    ''' default confirmation text from settings; withCancel chooses between two buttons (Yes/No) and
    ''' three (Yes/No/Cancel), and the caller receives the clicked MsgBoxResult.
    ''' </summary>
    Public Function ShowQuestion(ByVal message As String, ByVal withCancel As Boolean) As MsgBoxResult
        If message = String.Empty Then
            message = SettingsAccessor.GetSettings().mFunzioniSicurodiContinuare
        End If
        If Not withCancel Then
            Return MsgBox(message, MsgBoxStyle.YesNo, SettingsAccessor.GetSettings().msgAttenzione)
        End If
        Return MsgBox(message, MsgBoxStyle.YesNoCancel, SettingsAccessor.GetSettings().msgAttenzione)
    End Function

    ''' <summary>
    ''' Fills target from the query keyed on source's selection, with a prompt entry at index 0;
    ''' with no rows target is cleared and disabled; a source with no selection makes ToString
    ''' throw, which lands in the Catch and leaves target unchanged.
    ''' </summary>
    Public Sub LoadComboFromTable(ByVal source As ComboBox, ByRef target As ComboBox)
        Try
            ' The query runs before target is cleared, so if it throws, target keeps its previous
            ' items.
            DataAccess.OperazioneQuery(StringResources.ResolveString(803228567) & DateFormatHelper.QuoteText(source.SelectedItem.ToString()) & StringResources.ResolveString(803228444))
            target.Items.Clear()
            If DataAccess.GetQueryResult().Rows.Count > 0 Then
                ' The prompt is added first and selected, so the caller sees the prompt selected
                ' rather than the first real row.
                target.Items.Add(StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))
                For Each row As DataRow In DataAccess.GetQueryResult().Rows
                    target.Items.Add(row(DataAccess.GetComuniTable().DenominazioneColumn().ColumnName))
                Next
                target.Enabled = True
                target.SelectedIndex = 0
                Return
            End If
            target.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            ' The line number comes from the last frame of the exception's trace, the one nearest
            ' this catching method; GetFileLineNumber returns 0 when no symbol file is available.
            AppendLog(StringResources.ResolveString(803227900) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Only selector 0 or 1 with a selected source runs a query; in every other case the loop reads
    ''' whatever result the previous DataAccess query left behind.
    ''' </summary>
    Public Sub LoadComboWithSelector(ByVal source As ComboBox, ByRef target As ComboBox, ByVal selector As Integer)
        Try
            If source.SelectedItem IsNot Nothing Then
                Select Case selector
                    Case 0
                        DataAccess.OperazioneQuery(StringResources.ResolveString(803227856) & DateFormatHelper.QuoteText(source.SelectedItem.ToString()) & StringResources.ResolveString(803228444))
                    Case 1
                        DataAccess.OperazioneQuery(StringResources.ResolveString(803227742) & DateFormatHelper.QuoteText(source.SelectedItem.ToString()) & StringResources.ResolveString(803228444))
                End Select
            End If
            target.Items.Clear()
            If DataAccess.GetQueryResult().Rows.Count > 0 Then
                For Each row As DataRow In DataAccess.GetQueryResult().Rows
                    target.Items.Add(row(DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn().ColumnName))
                Next
                target.Enabled = True
                ' The prompt is inserted after the loop and only when selector is not 1. With
                ' three rows, selector 0 gives four items with the prompt selected, and selector 1
                ' gives three items with the first row selected.
                If selector <> 1 Then
                    target.Items.Insert(0, StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))
                End If
                target.SelectedIndex = 0
                Return
            End If
            target.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            AppendLog(StringResources.ResolveString(803228106) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadComboWithSelector, but the queries run for selectors 0 and 2, the prompt is
    ''' always added first, and the column is read by a resolved name instead of a typed-table
    ''' column.
    ''' </summary>
    Public Sub LoadComboWithPrompt(ByVal source As ComboBox, ByRef target As ComboBox, ByVal selector As Integer)
        Try
            If source.SelectedItem IsNot Nothing Then
                Select Case selector
                    Case 0
                        DataAccess.OperazioneQuery(StringResources.ResolveString(803228076) & DateFormatHelper.QuoteText(source.SelectedItem.ToString()) & StringResources.ResolveString(803225022))
                    Case 2
                        DataAccess.OperazioneQuery(StringResources.ResolveString(803227940) & DateFormatHelper.QuoteText(source.SelectedItem.ToString()) & StringResources.ResolveString(803225022))
                End Select
            End If
            target.Items.Clear()
            If DataAccess.GetQueryResult().Rows.Count > 0 Then
                target.Items.Add(StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))
                For Each row As DataRow In DataAccess.GetQueryResult().Rows
                    target.Items.Add(row(StringResources.ResolveString(803225287)))
                Next
                target.Enabled = True
                target.SelectedIndex = 0
                Return
            End If
            target.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            AppendLog(StringResources.ResolveString(803227273) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line per call: the timestamp from CStr(Now) in the current culture, a separator,
    ''' the message and a terminator, into a file in the application folder. A failed write is only
    ''' shown and is not logged again, so this method never calls itself.
    ''' </summary>
    Public Sub AppendLog(ByVal message As String)
        Try
            File.AppendAllText(Application.StartupPath & StringResources.ResolveString(803227234), CStr(Now) & StringResources.ResolveString(803253080) & message & StringResources.ResolveString(803253079))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
        End Try
    End Sub

    ''' <summary>
    ''' Returns one copy of the resolved unit string per decimal digit of a non-negative value.
    ''' </summary>
    Public Function BuildZeroPadding(ByVal value As Integer) As String
        Dim padding As String = StringResources.ResolveString(803252934)
        Dim exponent As Integer
        ' Trace for 123: the length is 3. Exponent 1 (123 < 10 false) appends, exponent 2 (123 <
        ' 100 false) appends, exponent 3 (123 < 1000) exits, giving three copies. For 0 or 9 the
        ' loop exits at once and leaves one copy.
        For exponent = 1 To CStr(value).Length
            If value < Math.Pow(10, exponent) Then
                Exit For
            End If
            padding &= StringResources.ResolveString(803252934)
        Next
        Return padding
    End Function

    ''' <summary>
    ''' Packs one file from a subfolder of the application folder into a password-protected zip in
    ''' another subfolder. The output name is fileName without its last four characters, then
    ''' suffix, then a resolved extension; a 12-character name keeps its first 8. Names shorter than
    ''' four characters make Substring throw, and this is caught and logged.
    ''' </summary>
    Public Sub CreateEncryptedArchive(ByVal fileName As String, ByVal suffix As String)
        Dim zip As ZipFile
        Try
            zip = New ZipFile()
            ' The password is set before AddFile, so the added entry is written encrypted with it;
            ' ExtractArchive sets the same resolved password to read it back.
            zip.Password = StringResources.ResolveString(803227221)
            ' An empty directory path puts the entry at the archive root, so ExtractArchive places
            ' it directly in the application folder.
            zip.AddFile(startupPath & StringResources.ResolveString(803256916) & fileName, String.Empty)
            zip.Save(startupPath & StringResources.ResolveString(803250374) & fileName.Substring(0, fileName.Length - 4) & suffix & StringResources.ResolveString(803250394))
            zip.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            AppendLog(StringResources.ResolveString(803227206) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Opens the archive at archivePath, looks up the entry by name and extracts it under the
    ''' application folder; any failure is shown and logged instead of being thrown.
    ''' </summary>
    Public Sub ExtractArchive(ByVal archivePath As String, ByVal entryName As String)
        Try
            Dim zip As ZipFile = ZipFile.Read(archivePath)
            zip.Password = StringResources.ResolveString(803227221)
            ' OverwriteSilently overwrites a file of the same name in the application folder. The
            ' password must be set first for encrypted entries to extract.
            zip(entryName).Extract(startupPath, ExtractExistingFileAction.OverwriteSilently)
            zip.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            AppendLog(StringResources.ResolveString(803227169) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Encrypts a secret for the settings file with the current user's data protection key and
    ''' returns it as Base64 text.
    ''' </summary>
    Public Function ProtectSecret(ByVal secret As String) As String
        ' No extra entropy is passed and the scope is CurrentUser, so only the same user account
        ' can reverse the result; a Nothing secret makes GetBytes throw, and that exception is not
        ' caught here.
        Return Convert.ToBase64String(System.Security.Cryptography.ProtectedData.Protect(Encoding.UTF8.GetBytes(secret), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
    End Function

    ''' <summary>
    ''' Reads back a secret stored by ProtectSecret. A value saved before secrets were protected is
    ''' plain text, and is returned as it is.
    ''' </summary>
    Public Function UnprotectSecret(ByVal stored As String) As String
        ' FormatException covers text that is not Base64; for example "abc", whose length is not a
        ' multiple of four, comes back as "abc". CryptographicException covers valid Base64 that
        ' this user's key cannot unprotect, so a value protected under another account comes back
        ' as its Base64 text.
        Try
            Return Encoding.UTF8.GetString(System.Security.Cryptography.ProtectedData.Unprotect(Convert.FromBase64String(stored), Nothing, System.Security.Cryptography.DataProtectionScope.CurrentUser))
        Catch ex As FormatException
            Return stored
        Catch ex As System.Security.Cryptography.CryptographicException
            Return stored
        End Try
    End Function

    ''' <summary>
    ''' Builds a DataTable.Select filter from the IDObiettivo and IDOperazione column names,
    ''' resolved operator text and value, and returns CodSquadra from the first matching row; the
    ''' result is -1 when nothing matches.
    ''' </summary>
    Public Function FindRecordId(ByVal value As Integer) As Integer
        Dim table As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreOperazioneDataTable = DataAccess.GetSquadreOperazioneTable()
        Dim rows As DataRow()
        rows = table.Select(DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803214207) & DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(value))
        If rows.Length > 0 Then
            Return CInt(rows(0)(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName))
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Returns True only when exactly one row matches CodSquadra = firstValue together with the
    ''' IDOperazione condition on secondValue; no match gives False, and so do two or more duplicate
    ''' rows.
    ''' </summary>
    Public Function RecordExists(ByVal firstValue As Integer, ByVal secondValue As Integer) As Boolean
        Dim table As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreOperazioneDataTable = DataAccess.GetSquadreOperazioneTable()
        Dim rows As DataRow()
        rows = table.Select(DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803214207) & DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(firstValue) & StringResources.ResolveString(803255872) & DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(secondValue))
        If rows.Length = 1 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Hex gives uppercase digits with no leading zeros: Hex(10) is "A" and Hex(255) is "FF".
    ''' Values below 16 have one digit, so only they get the resolved prefix.
    ''' </summary>
    Public Function ToHexByte(ByVal value As Byte) As String
        If value < 16 Then
            Return StringResources.ResolveString(803252934) & Hex(value)
        End If
        Return Hex(value)
    End Function

    ''' <summary>
    ''' Builds the archive with no suffix, asks for a destination starting on the desktop, and
    ''' copies the archive there, overwriting an existing file. CreateEncryptedArchive handles its
    ''' own errors, so the dialog still opens after a failed build, and the copy source is built
    ''' from exportName.
    ''' </summary>
    Public Sub ExportArchive()
        Try
            Dim archiveName As String = StringResources.ResolveString(803256928)
            Dim exportName As String = StringResources.ResolveString(803227138)
            CreateEncryptedArchive(archiveName, String.Empty)
            Dim dialog As New SaveFileDialog()
            dialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            ' GetFileName strips any folder part, so the dialog proposes only the bare name.
            dialog.FileName = Path.GetFileName(exportName)
            dialog.Filter = SettingsAccessor.GetSettings().mFunzioniSaveFilter & StringResources.ResolveString(803250391)
            If dialog.ShowDialog() = DialogResult.OK Then
                ' Only the chosen folder itself is refused, compared without regard to case;
                ' subfolders of the application folder are accepted.
                If Path.GetDirectoryName(dialog.FileName) = Application.StartupPath Then
                    MsgBox(SettingsAccessor.GetSettings().mFunzioniDestDiversa, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Else
                    File.Copy(startupPath & StringResources.ResolveString(803250374) & exportName, dialog.FileName, True)
                End If
            End If
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings().mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            AppendLog(StringResources.ResolveString(803227638) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Closes only the connection that matches the configured type and leaves the other argument as
    ''' it is. Both are ByRef and set to Nothing after closing, so a repeated call does nothing.
    ''' </summary>
    Public Sub ReleaseConnection(ByRef client As SerialClient, ByRef session As ModemSession)
        ' The setting is compared with the enum member's name "Local", ignoring case under Option
        ' Compare Text; any other value, including an empty one, takes the modem-session branch.
        If SettingsAccessor.GetSettings().TipoConnessione = ConnectionType.Local.ToString() Then
            If client IsNot Nothing Then
                client.Close()
                client = Nothing
            End If
        ElseIf session IsNot Nothing Then
            session.ClosePort()
            session = Nothing
        End If
    End Sub

    'Tipo Connessione
    Public Enum ConnectionType
        ''' <summary>
        ''' ReleaseConnection matches settings against this member's name through ToString, so
        ''' renaming the member changes which setting value selects the serial client.
        ''' </summary>
        Local = 0
        radio = 1
    End Enum

    Public Enum LookupKey
        ObjectId = 0
        SquadCode = 1
    End Enum

    Public Enum SquadSource
        SquadreOccasionali = 0
    End Enum

    Public Enum SquadType
        Combat = 0
        Pattuglia = 1
    End Enum

    'classe campionato
    Public Enum ScopeKind
        personale = 0
        campionato = 1
    End Enum

End Module
