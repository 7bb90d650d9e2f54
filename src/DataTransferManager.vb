Option Compare Text

Imports System.IO

''' <summary>
''' Strumenti > Esporta/Importa database: copies the current database (TipoDb) out as the same
''' encrypted archive the backups use, and takes such an archive back in its place. The menu
''' handlers have no Try, so neither method lets an exception out.
''' </summary>
Public NotInheritable Class DataTransferManager

    ''' <summary>
    ''' The archive is written next to the backups first (so it also counts as one), then copied
    ''' where the user chooses. The program folder is refused as destination, as for the log
    ''' export.
    ''' </summary>
    Public Sub ExportData()
        Try
            Dim nomeDb As String = GetNomeDatabase()
            Dim suffisso As String = "_" & Format(Now, SettingsAccessor.GetSettings.cBackupDb_formatoData)
            ' CreateEncryptedArchive shows and logs its own errors; the archive it names is built
            ' from the same pieces.
            ApplicationUtilities.CreateEncryptedArchive(nomeDb & ".mdb", suffisso)
            Dim archivio As String = Application.StartupPath & StringResources.ResolveString(803250374) & nomeDb & suffisso & StringResources.ResolveString(803250394)
            If Not File.Exists(archivio) Then Exit Sub

            Dim dialog As New SaveFileDialog()
            dialog.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            dialog.FileName = Path.GetFileName(archivio)
            dialog.Filter = SettingsAccessor.GetSettings().mFunzioniSaveFilter & StringResources.ResolveString(803250391)
            If dialog.ShowDialog() = DialogResult.OK Then
                If Path.GetDirectoryName(dialog.FileName) = Application.StartupPath Then
                    MsgBox(SettingsAccessor.GetSettings().mFunzioniDestDiversa, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Else
                    File.Copy(archivio, dialog.FileName, True)
                End If
            End If
            dialog.Dispose()
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings().mFunzioniEspNonRiuscita & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.GetType.Name & ".ExportData (" & ex.Message & "|" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as BackupWorker.RestoreBackup: the current database is archived among the
    ''' backups, then the chosen archive's database is extracted over it. The chosen file is left
    ''' where it is. The cached tables still hold the old data, so the user is asked to restart.
    ''' </summary>
    Public Sub ImportData()
        Try
            Dim nomeDb As String = GetNomeDatabase()
            Dim ofd As New OpenFileDialog()
            ofd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            ofd.Filter = SettingsAccessor.GetSettings().mFunzioniSaveFilter & StringResources.ResolveString(803250391)
            If ofd.ShowDialog() = DialogResult.OK Then
                ApplicationUtilities.CreateEncryptedArchive(nomeDb & ".mdb", "_" & Format(Now, SettingsAccessor.GetSettings.cBackupDb_formatoData))
                ApplicationUtilities.ExtractArchive(ofd.FileName, nomeDb & ".mdb")
                MsgBox(SettingsAccessor.GetSettings().fMDIARFRipristinoRiuscito & Chr(13) & SettingsAccessor.GetSettings().fMDIARFRiavvia, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            End If
            ofd.Dispose()
        Catch ex As Exception
            MsgBox(SettingsAccessor.GetSettings().fMDIARFRipristinoNonRiuscito & Chr(13) & ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.GetType.Name & ".ImportData (" & ex.Message & "|" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' The database file's base name for the current mode, as BackupWorker names it. A mode that
    ''' is neither gives an empty name, and the archive steps then report the missing file.
    ''' </summary>
    Private Function GetNomeDatabase() As String
        If SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString Then
            Return "Personale"
        ElseIf SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString Then
            Return "Campionato"
        End If
        Return String.Empty
    End Function

End Class
