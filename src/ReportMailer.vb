' Sends a pending document archive by email in the background. The constructor picks the file name
' and subject from the test flag. When that file exists in the startup folder, it sets the wait
' cursor, calls the archive step and starts the worker. The DoWork handler mails the zip over SMTP
' using the settings, and sets bInvioEsito only after Send returns. The completion handler deletes
' the files only after that success and restores the arrow cursor.
Imports System.ComponentModel
Imports System.Threading

Public NotInheritable Class ReportMailer
    Private WithEvents work As New System.ComponentModel.BackgroundWorker

    Public Sub New(Optional ByVal pProva As Boolean = False)
        bInvioEsito = False

        Try

            bProva = pProva

            If bProva Then
                sFile = "DocumentiInAttesaSIComunleImpianti_PROVA.zip"
                sSubject = SettingsAccessor.GetSettings().cInviaEmailProva
            Else
                sFile = "DocumentiInAttesaSIComunleImpianti.zip"
                sSubject = SettingsAccessor.GetSettings().cInviaEmailErrori
            End If

            ' Drops the last four characters and adds .zip again, so X.zip becomes X and then
            ' X.zip; here it equals sFile.
            sFileZip = sFile.Substring(0, sFile.Length - 4) & ".zip"

            Dim _s As My.MySettings = SettingsAccessor.GetSettings()

            Try

                If System.IO.File.Exists(Application.StartupPath & "\" & Me.sFile) Then
                    Cursor.Current = Cursors.WaitCursor
                    ApplicationUtilities.CreateEncryptedArchive(sFile, String.Empty)
                    Me.work.RunWorkerAsync()
                End If

            Catch ex As Exception
                ' Any exception in this block ends the constructor without starting the worker.
                Return
            End Try

            _s = Nothing

        Catch ex As Exception

        End Try
    End Sub

    Private bInvioEsito As Boolean
    Private bProva As Boolean

    Private sSubject As String ' titolo email
    Private sFile As String ' nome file
    Private sFileZip As String ' nome file zip

    Private sErrore As String

    Private Sub invioMail(ByVal e As Object, ByVal s As System.ComponentModel.DoWorkEventArgs) Handles work.DoWork
        Dim mail As New System.Net.Mail.MailMessage
        ' This is created outside the Try, so a missing zip makes DoWork throw; the worker then
        ' completes with that error and bInvioEsito still False.
        Dim allega As New System.Net.Mail.Attachment(Application.StartupPath & "\" & Me.sFileZip)
        Try
            mail = New System.Net.Mail.MailMessage(SettingsAccessor.GetSettings().MittEmail, "reports@mailbox.example", sSubject, String.Empty)
            mail.Attachments.Add(allega)

            Dim credenziali As New Net.NetworkCredential(SettingsAccessor.GetSettings().UtenteSmtp, ApplicationUtilities.UnprotectSecret(SettingsAccessor.GetSettings().PwdSmtp))

            Using smtp As New System.Net.Mail.SmtpClient(SettingsAccessor.GetSettings().ServerSmtp, CInt(SettingsAccessor.GetSettings().PortaSmtp))
                With smtp
                    .DeliveryMethod = System.Net.Mail.SmtpDeliveryMethod.Network
                    .Credentials = credenziali
                    .Timeout = 3000
                End With

                ' If the 3000 ms ping fails, nothing is sent and sErrore stays unset.
                If My.Computer.Network.Ping("connectivity.example", 3000) Then
                    smtp.Send(mail)
                    Me.bInvioEsito = True
                End If
            End Using

        Catch ex As Exception
            sErrore = ex.Message
        End Try

        mail.Attachments.Clear()
        mail.Dispose()

        allega.Dispose()
    End Sub

    Private Sub invioCompletato(ByVal e As Object, ByVal s As RunWorkerCompletedEventArgs) Handles work.RunWorkerCompleted
        Try
            ' After a failed or skipped send, both files are kept in the startup folder.
            If bInvioEsito Then
                System.IO.File.Delete(Application.StartupPath & "\" & Me.sFileZip)
                System.IO.File.Delete(Application.StartupPath & "\" & Me.sFile)
            End If

        Catch ex As Exception

        End Try

        Cursor.Current = Cursors.Arrow
    End Sub
End Class
