''' <summary>
''' The jobs of the program's dialogs that run through the windows' own code with no hidden string
''' on their way (README, "Jobs"): software options, the start-up helper, About, the mail settings
''' of Riporta errori. Each dialog is shown under Xvfb on a thread of its own, where the message
''' boxes the dialog raises are answered by closing them.
''' </summary>
<Collection("Database")>
Public Class WindowJobsTests

    ''' <summary>
    ''' Runs the steps on an STA thread with a message loop; a modal window that opens meanwhile (a
    ''' MsgBox) is closed at once. What the steps throw is thrown here.
    ''' </summary>
    Friend Shared Sub OnUiThread(ByVal steps As Action)
        ' Written on the UI thread and read only after Join, so the value set in the Catch is seen
        ' here.
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 ' A Windows Forms timer ticks only while its thread pumps
                                 ' messages. A modal dialog's own message loop pumps them, so
                                 ' every 100 ms a tick closes whatever modal form the steps
                                 ' opened. The Using disposes the timer once the steps end.
                                 Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
                                     AddHandler closer.Tick, Sub()
                                                                 ' ToList takes a copy first, because closing a form
                                                                 ' changes Application.OpenForms during the loop.
                                                                 For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                                                     f.Close()
                                                                 Next
                                                             End Sub
                                     closer.Start()
                                     Try
                                         steps()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Using
                             End Sub)
        ' The apartment state must be set before Start, and Windows Forms windows need an STA
        ' thread.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        ' An assertion failure on the UI thread would otherwise end only that thread. The failure
        ' is rethrown here with its message, and the original exception is kept as the inner one.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    <Fact>
    Public Sub ConfigureSoftwareShowsTheStoredOptionsAndStoresEachChangeAtOnce()
        ' The settings are read before the changes and restored in the Finally, then saved, so the
        ' stored options end as they began.
        Dim s = SettingsAccessor.GetSettings()
        Dim cancCampionati As Boolean = s.CancCampionati
        Dim timeout As Integer = s.TimeoutRicercaCaschetti
        Try
            s.CancCampionati = False
            s.TimeoutRicercaCaschetti = 10
            OnUiThread(Sub()
                           Using f As New fConfigSoftware
                               f.Show()
                               Assert.False(f.cbCancCampionati.Checked)
                               ' NumericUpDown.Value is a Decimal, so the expected value is
                               ' written as 10D to compare the same type.
                               Assert.Equal(10D, f.NumericUpDownTimeoutCasc.Value)

                               f.cbCancCampionati.Checked = True
                               f.NumericUpDownTimeoutCasc.Value = 25
                               ' No OK button is pressed: the settings already hold the new values
                               ' right after each control changes.
                               Assert.True(s.CancCampionati)
                               Assert.Equal(25, s.TimeoutRicercaCaschetti)
                           End Using
                       End Sub)
        Finally
            s.CancCampionati = cancCampionati
            s.TimeoutRicercaCaschetti = timeout
            s.Save()
        End Try
    End Sub

    ' The main window wires these events to its menu commands (fMDIARF_Load).
    <Fact>
    Public Sub StartupHelperLinksRaiseTheirCommandsAndDontShowAgainIsStored()
        Dim s = SettingsAccessor.GetSettings()
        Dim cosaVuoiFare As Boolean = s.CosaVuoiFare
        Try
            OnUiThread(Sub()
                           Using f As New fCosaVuoiFare
                               f.Show()
                               Dim raised As New List(Of String)
                               AddHandler f.NuovaOperazione, Sub(sender, e) raised.Add("NuovaOperazione")
                               AddHandler f.ApriOperazione, Sub(sender, e) raised.Add("ApriOperazione")
                               AddHandler f.SquadreValtatro, Sub(sender, e) raised.Add("SquadreValtatro")
                               AddHandler f.ConfigSeriale, Sub(sender, e) raised.Add("ConfigSeriale")
                               AddHandler f.ApriGuida, Sub(sender, e) raised.Add("ApriGuida")
                               ' Control.OnClick is protected and a Label has no PerformClick, so
                               ' it is invoked by reflection to raise Click as a user's click
                               ' would.
                               Dim click As Reflection.MethodInfo = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                               For Each link As Label In {f.lNuovaOperazione, f.lApriOperazione, f.lSquadreValtatro, f.lConfigPorta, f.lGuida}
                                   click.Invoke(link, New Object() {EventArgs.Empty})
                               Next
                               ' The order follows the labels. lConfigPorta raises ConfigSeriale,
                               ' and lGuida raises ApriGuida.
                               Assert.Equal({"NuovaOperazione", "ApriOperazione", "SquadreValtatro", "ConfigSeriale", "ApriGuida"}, raised)

                               ' The check box stores the opposite of its state: checked stores
                               ' False in CosaVuoiFare.
                               f.cbNonVisualizzarmi.Checked = True
                               Assert.False(s.CosaVuoiFare)
                               f.cbNonVisualizzarmi.Checked = False
                               Assert.True(s.CosaVuoiFare)
                           End Using
                       End Sub)
        Finally
            s.CosaVuoiFare = cosaVuoiFare
            s.Save()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionAndTheRegistrationStatusItIsGiven()
        OnUiThread(Sub()
                       Using f As New AboutBox("Licenza di prova")
                           f.Show()
                           Assert.Equal("Licenza di prova", f.lStatoRegistrazione.Text)
                           ' EndsWith allows any text before the assembly version in the label.
                           Assert.EndsWith(GetType(AboutBox).Assembly.GetName().Version.ToString(), f.lVersione.Text)
                       End Using
                   End Sub)
    End Sub

    <Fact>
    Public Sub ReportErrorsStoresTheMailSettingsOnlyWhenTheAddressesAreValid()
        Dim s = SettingsAccessor.GetSettings()
        ' The five values are kept in this order and restored by the same indexes in the Finally.
        Dim saved() As String = {s.MittEmail, s.ServerSmtp, s.PwdSmtp, s.UtenteSmtp, s.PortaSmtp}
        Try
            ' A distinct starting server value makes a rejected OK visible: after it, ServerSmtp
            ' must still hold this value.
            s.ServerSmtp = "smtp.prima.example"
            OnUiThread(Sub()
                           Using f As New fRiportaErrori
                               f.Show()
                               f.tbMittEmail.Text = "senza chiocciola"
                               f.tbServerSmtp.Text = "smtp.posta.example"
                               f.tbPwdSmtp.Text = "segreta"
                               f.tbUtenteSmtp.Text = "utente@posta.example"
                               f.tbPortaSmtp.Text = "587"
                               ' The sender has no @, so nothing is stored: even the valid server
                               ' typed in the same form is left out.
                               f.bOk.PerformClick()
                               Assert.Equal("smtp.prima.example", s.ServerSmtp)

                               f.tbMittEmail.Text = "mario.rossi@posta.example"
                               f.bOk.PerformClick()
                               Assert.Equal("mario.rossi@posta.example", s.MittEmail)
                               Assert.Equal("smtp.posta.example", s.ServerSmtp)
                               Assert.Equal("utente@posta.example", s.UtenteSmtp)
                               Assert.Equal("587", s.PortaSmtp)
                               ' The typed password is not stored as typed.
                               Assert.NotEqual("segreta", s.PwdSmtp)
                           End Using
                           ' A two-letter country domain, and no user for a server that needs none.
                           Using f As New fRiportaErrori
                               ' A new form loads what the previous OK stored.
                               f.Show()
                               ' The stored password is encrypted, and reads back as typed.
                               Assert.Equal("segreta", f.tbPwdSmtp.Text)
                               f.tbMittEmail.Text = "mario.rossi@posta.it"
                               ' An empty user is accepted and stored as an empty string.
                               f.tbUtenteSmtp.Text = String.Empty
                               f.bOk.PerformClick()
                               Assert.Equal("mario.rossi@posta.it", s.MittEmail)
                               Assert.Equal(String.Empty, s.UtenteSmtp)
                           End Using
                       End Sub)
        Finally
            s.MittEmail = saved(0) : s.ServerSmtp = saved(1) : s.PwdSmtp = saved(2) : s.UtenteSmtp = saved(3) : s.PortaSmtp = saved(4)
            s.Save()
        End Try
    End Sub

End Class
