' Edits the SMTP settings used for error reports and keeps them in My.Settings. On load the text
' boxes are filled from the settings, and the password is unprotected for display. Both OK and
' Test run _controlloPresenzaCampi, which validates the fields and, only when they pass, saves
' them with the password protected again. Test then writes a timestamp file and builds a
' ReportMailer, and any exception is shown and logged. Captions also come from settings strings.
Option Compare Text

Imports System.Text.RegularExpressions

Public Class fRiportaErrori

    Private Sub bOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bOk.Click
        ' The check also saves the settings, so a True result means they are already persisted.
        ' When a format check fails, its specific message is followed by this generic one.
        If _controlloPresenzaCampi() Then
            MsgBox(My.Settings.fRiportaErroriServizioFunz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            Close()
        Else
            MsgBox(My.Settings.fRiportaErroriDatiCorretti, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If
    End Sub

    Private Function _controlloPresenzaCampi() As Boolean
        ' The port and the SMTP user, which only some servers need, are not part of this check; a
        ' user that is given must be an address. When a format check below fails, nothing is
        ' saved and False is returned by default.
        If Me.tbMittEmail.Text <> String.Empty And Me.tbServerSmtp.Text <> String.Empty And Me.tbPwdSmtp.Text <> String.Empty Then
            If Not Me.EmailAddressCheck(Me.tbMittEmail.Text) Then
                MsgBox(My.Settings.fRiportaErroriEmailMittenteCorretta, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ElseIf Me.tbUtenteSmtp.Text <> String.Empty AndAlso Not Me.EmailAddressCheck(Me.tbUtenteSmtp.Text) Then
                MsgBox(My.Settings.fRiportaErroriEmailSmtpCorretta, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ElseIf Me.tbPortaSmtp.Text.Length = 0 Then
                MsgBox(My.Settings.fRiportaErroriPortaSmtpCorretta, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            Else
                My.Settings.MittEmail = Me.tbMittEmail.Text.Trim
                My.Settings.ServerSmtp = Me.tbServerSmtp.Text.Trim
                ' Stored protected; Load reverses this with UnprotectSecret, so the two calls must
                ' stay paired.
                My.Settings.PwdSmtp = ApplicationUtilities.ProtectSecret(Me.tbPwdSmtp.Text.Trim)
                My.Settings.UtenteSmtp = Me.tbUtenteSmtp.Text.Trim
                My.Settings.PortaSmtp = Me.tbPortaSmtp.Text.Trim
                My.Settings.Save()

                Return True
            End If
        Else
            Return False
        End If
    End Function

    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean
        Dim pattern As String = "^[a-zA-Z]([\w\.-]*[a-zA-Z0-9])?@[a-zA-Z0-9]([\w\.-]*[a-zA-Z0-9])?\.([a-zA-Z][a-zA-Z\.]*)?[a-zA-Z]{2,4}$"
        Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)

        If emailAddressMatch.Success Then
            EmailAddressCheck = True
        Else
            EmailAddressCheck = False
        End If
    End Function

    Private Sub fRiportaErrori_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A disposed form cannot be shown again, so each use needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub bAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAnnulla.Click
        Me.Close()
    End Sub

    Private Sub fRiportaErrori_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are set before the fields are filled from the saved values.
        _impostaStringheCultureCorrenteNonOmologato()

        'imposto campi subito
        With My.Settings
            Me.tbMittEmail.Text = .MittEmail
            Me.tbServerSmtp.Text = .ServerSmtp
            Me.tbPwdSmtp.Text = ApplicationUtilities.UnprotectSecret(.PwdSmtp)
            Me.tbUtenteSmtp.Text = .UtenteSmtp
            Me.tbPortaSmtp.Text = .PortaSmtp
        End With
    End Sub

    Private Sub _impostaStringheCultureCorrenteNonOmologato()
        With My.Settings
            Me.Text = .fRiportaErrori
            Me.bAnnulla.Text = .fRiportaErroribAnnulla
            Me.bOk.Text = .fRiportaErroribOk
            Me.bTest.Text = .fRiportaErroribTest
            Me.lMittenteEmail.Text = .fRiportaErrorilMittenteEmail
            Me.lPasswordSmtp.Text = .fRiportaErrorilPasswordSmtp
            Me.lPortaPred.Text = .fRiportaErrorilPortaPred
            Me.lPortaSmtp.Text = .fRiportaErrorilPortaSmtp
            Me.lRegServizio.Text = .fRiportaErrorilRegServizio
            Me.lServerSmtp.Text = .fRiportaErrorilServerSmtp
            Me.lUtenteSmtp.Text = .fRiportaErrorilUtenteSmtp
        End With
    End Sub

    Private Sub bTest_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bTest.Click
        If _controlloPresenzaCampi() Then
            Try
                ' The file is overwritten on every test and holds the current date and time.
                System.IO.File.WriteAllText(Application.StartupPath & "\test.txt", Now & "   email inviata! OK")

                ' It runs only after the settings were saved, so the ReportMailer is built after
                ' those values are in My.Settings. Its exceptions land in the Catch.
                Dim m As New ReportMailer(True)
            Catch ex As Exception
                Cursor.Current = Cursors.Arrow
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                ' This takes the last frame of the exception's own trace, the method where it was
                ' caught. Without debug symbols, GetFileLineNumber gives 0.
                ApplicationUtilities.AppendLog(Me.Name & ".bTest_Click >> ex.Message: " & ex.Message & ", Line: " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            End Try
        End If
    End Sub

    Private Sub tbPortaSmtp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPortaSmtp.KeyPress
        ' Any other key except Backspace is swallowed.
        If InStr("1234567890", e.KeyChar.ToString) = 0 AndAlso e.KeyChar <> ControlChars.Back Then
            e.Handled = True
        End If
    End Sub

End Class
