' Backs up the current database to a timestamped archive on a background thread that starts as
' soon as an instance is created, and restores a chosen archive on request. Both paths take the
' database name from the TipoDb setting and work in the DbBackup folder beside the executable. The
' background pass rotates that folder by deleting the oldest matching archive before adding a new
' one. Restore first archives the live database the same way, then extracts the picked file and
' deletes it. Text comparison makes the TipoDb checks case-insensitive.
Option Compare Text
Imports Microsoft.VisualBasic
Public Class BackupWorker
    Private nomeDb As String
    ''' <summary>
    ''' WithEvents lets the Handles clause attach work_DoWork when this field is assigned, so the
    ''' handler is already in place when the constructor starts the run.
    ''' </summary>
    Private WithEvents work As System.ComponentModel.BackgroundWorker
    Public Sub New()
        work = New System.ComponentModel.BackgroundWorker()
        work.RunWorkerAsync()
    End Sub
#Region "METODI"
    Private Sub work_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles work.DoWork
        If SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString Then
            nomeDb = "Personale"
        ElseIf SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString Then
            nomeDb = "Campionato"
        End If
        Try
            'CONTROLLO IL NUMERO DEI FILE PER DI ROTAZIONE
            If Not System.IO.Directory.Exists(Application.StartupPath & "\DbBackup") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\DbBackup")
            End If
            Dim filesiDir As New System.IO.DirectoryInfo(Application.StartupPath & "\DbBackup")
            Dim files As System.IO.FileInfo() = filesiDir.GetFiles(nomeDb & "*.mdb")
            ' CompareByWriteTime orders ascending by last write time, so files(0) is the least
            ' recently written archive.
            Array.Sort(files, AddressOf CompareByWriteTime)

            '--->>se è uguale o maggiore di 10,allora svuota il direcctory dal file più vecchio
            If files.Length > 9 Then
                ' Only one file goes per run. With ten archives present the oldest is deleted, and
                ' the new archive brings the count back to ten.
                System.IO.File.Delete(files(0).FullName)
            End If

            ApplicationUtilities.CreateEncryptedArchive(nomeDb & ".mdb", "_" & Format(Now, SettingsAccessor.GetSettings.cBackupDb_formatoData))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings.msgAttenzione)
            ' The log entry holds the type name, the message and the line number of the last frame
            ' in the exception's stack trace.
            ApplicationUtilities.AppendLog(Me.GetType.Name & " (" & ex.Message & "|" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Sub
    Function CompareByWriteTime(ByVal f1 As System.IO.FileInfo, ByVal f2 As System.IO.FileInfo) As Integer
        Return f1.LastWriteTime.CompareTo(f2.LastWriteTime)
    End Function
    Function RestoreBackup() As Boolean
        Dim cnome As String = String.Empty

        If SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString Then
            cnome = "Personale"
        ElseIf SettingsAccessor.GetSettings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString Then
            cnome = "Campionato"
        End If
        Try
            Using ofd As New OpenFileDialog()

                With ofd
                    .InitialDirectory = Application.StartupPath & "\DbBackup"
                    .FileName = cnome & "*.mdb"
                    If (.ShowDialog = Windows.Forms.DialogResult.OK) Then '--->>ricordarsi che con il cancel ritorna "nothing"
                        ' The live database is archived with a fresh timestamp before the chosen
                        ' archive is extracted over its name, so the state being replaced gets its
                        ' own copy.
                        ApplicationUtilities.CreateEncryptedArchive(cnome & ".mdb", "_" & Format(Now, SettingsAccessor.GetSettings.cBackupDb_formatoData))
                        ApplicationUtilities.ExtractArchive(ofd.FileName, cnome & ".mdb")
                        System.IO.File.Delete(ofd.FileName)
                        Return True
                    End If
                End With
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.GetType.Name & " (" & ex.Message & "|" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
        ' Nothing converts to False here, so both a cancelled dialog and a caught error report
        ' that no restore happened.
        Return Nothing
    End Function
#End Region
End Class
