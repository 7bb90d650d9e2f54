' Lets the user pick a serial port and test the connection to a device. Load fills the port list
' from ListaPortData and restores the saved ComPort, and later selection changes write it back to
' settings. The test button toggles: starting creates a SerialClient (Local connection type) or a
' ModemSession (otherwise) and starts Timer, whose ticks poll that object until TestCompletato or
' StopScan stops the timer and restores the GUI. Option Compare Text makes the TipoConnessione
' string comparisons ignore case.
Option Compare Text

Public Class fConfigPorta

    ''' <summary>
    ''' True from the start of a test until TestCompletato or StopScan runs; it decides whether the
    ''' test button starts or stops a test.
    ''' </summary>
    Private DeviceOperativo As Boolean = False
    Private StandBy As Boolean

    Private RadioCtrlPort As Boolean = False

    Private ListaPortData As New SerialLink
    Private valtatro As SerialClient
    Private radioRX As ModemSession

    ''' <summary>
    ''' True only while Load binds and selects the port list, so that cbPorta_SelectedValueChanged
    ''' does not overwrite ComPort with the selections that binding produces.
    ''' </summary>
    Private InizializzazioneCombo As Boolean

#Region "Inizializzazione"

#Region "Sub New"

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

#End Region

#Region "Form Load"

    Private Sub fConfigPorta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ImpostaLinguaForm()

            'popola le porte disponibili e seleziona automaticamente l'ultima porta utilizzata
            InizializzazioneCombo = True
            ' Setting DataSource raises SelectedValueChanged, which the flag set just above keeps
            ' from saving.
            cbPorta.DataSource = ListaPortData.GetPortNames()
            If cbPorta.Items.Contains(My.Settings.ComPort) Then
                cbPorta.SelectedItem = My.Settings.ComPort
            Else
                ' When the saved port is not in the list, the first port is selected and saved
                ' here by hand, because the change handler is suppressed; with no ports at all,
                ' nothing is selected and ComPort keeps its old value.
                If cbPorta.Items.Count > 0 Then
                    cbPorta.SelectedIndex = 0
                    My.Settings.ComPort = cbPorta.SelectedItem.ToString
                End If
            End If
            InizializzazioneCombo = False

            ' In Local mode these two checkboxes are hidden; the Local branch of Timer_Tick never
            ' sets cbConnessoValtatroRadioControl.
            If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                cbConnessoValtatroRadioControl.Visible = False
                cbRicercaValtatro.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ' The logged line number comes from the last frame of the exception's stack trace and
            ' is 0 when no line information is available.
            ApplicationUtilities.AppendLog(Me.Name & " - Error: " & ex.Message & " (line: " & New Diagnostics.StackTrace(ex, True).GetFrame(New Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

#End Region

#Region "Form Closed"

    Private Sub fConfigPorta_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Both fields are passed, and either may still be Nothing if no test of that kind was
        ' started.
        ApplicationUtilities.ReleaseConnection(valtatro, radioRX)
        Me.Dispose()
    End Sub

#End Region

    Public Sub ImpostaLinguaForm()
        Dim s As My.MySettings = My.Settings
        Me.Text = s.fConfigPorta
        bTestConn.Text = s.fConfigPortabTestConn
        cbConnessoValtatroRadioControl.Text = s.fConfigPortacbConnessoValtatroRadioControl
        cbRicercaValtatro.Text = s.fConfigPortacbRicercaValtatro
        cbTestOk.Text = s.fConfigPortacbTestOk
        gbStatoTest.Text = s.fConfigPortagbStatoTest
        gbPort.Text = s.fConfigPortagbPort
        s = Nothing
    End Sub

#End Region

#Region "Test Connessione"

    Private Sub bTestConn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bTestConn.Click
        ' While a test is running, the same button stops it through StopScan with the user-stop
        ' message.
        If Not DeviceOperativo Then

            'inizializzo la GUI per il test
            cbConnessoValtatroRadioControl.Checked = False
            cbRicercaValtatro.Checked = False
            cbTestOk.Checked = False
            bTestConn.Text = My.Settings.fConfigPortaFermaTest
            ' The port list is locked for the whole test so ComPort cannot change while the device
            ' is being polled.
            cbPorta.Enabled = False
            DeviceOperativo = True
            StandBy = False

            If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                ' Only one of valtatro and radioRX is created per test, chosen by TipoConnessione;
                ' Timer_Tick reads the same setting, so it must not change while a test runs.
                valtatro = New SerialClient
            Else
                radioRX = New ModemSession
            End If

            'avvio test connessione
            Timer.Start()
        Else
            StopScan(My.Settings.fConfigPortaFermaTestUtente)
        End If
    End Sub

#Region "Timer"

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Try
            If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                ' On each tick, pending error text ends the test and is then cleared so it is not
                ' reported twice; otherwise an acknowledgement completes the test, and without one
                ' the query is sent again, so polling repeats every tick.
                With valtatro

                    'eventuale gestione degli errori non critici !!
                    If .GetLastCommand() <> String.Empty Then
                        StopScan(.GetLastCommand())
                        .SetLastCommand(String.Empty)
                        Exit Sub
                    End If

                    If .IsAcknowledged() Then

                        'ferma la verifica dello Stato del Dispositivo
                        .SetAcknowledged(False)
                        ' Settings are saved only once the device acknowledges, which persists the
                        ' port that was tested.
                        My.Settings.Save()

                        'test completato
                        TestCompletato()
                    Else
                        'riavvia la verifica dello Stato del Dispositivo
                        .SendCommand("LEGGIAMO I PORT DEL VALTATRO DallaConfiguration", Nothing)
                    End If

                End With

            Else

                ' Busy marks the connection as established, but the test completes only when the
                ' failed flag is also set, and that flag is cleared so the next test starts fresh;
                ' when not busy, the device is initialized again on each tick.
                With radioRX

                    'eventuale gestione degli errori non critici !!
                    If .GetLastReceivedText() <> String.Empty Then
                        StopScan(.GetLastReceivedText())
                        .SetLastReceivedText(String.Empty)
                        Exit Sub
                    End If

                    If .GetIsBusy() Then

                        cbConnessoValtatroRadioControl.Checked = True

                        ' This save runs on every tick while the session is busy, not only when
                        ' the test completes.
                        My.Settings.Save()

                        If .GetIsFailed() Then
                            .SetIsFailed(False)

                            'test completato
                            TestCompletato()
                        End If
                    Else
                        'riavvia la verifica dello Stato del Dispositivo
                        .InitializeDevice()
                    End If

                End With


            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - Error: " & ex.Message & " (line: " & New Diagnostics.StackTrace(ex, True).GetFrame(New Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The timer is stopped first so no further tick can act on the cleared GUI; the connection
    ''' objects are not released here, only when the form closes.
    ''' </summary>
    Private Sub StopScan(ByVal err As String)

        'vado in stop del test
        Timer.Stop()

        'reimposto la GUI 
        bTestConn.Text = My.Settings.fConfigPortabTestConn
        MsgBox(My.Settings.fConfigPortaTestFallito & vbCrLf & vbCrLf & err, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        cbConnessoValtatroRadioControl.Checked = False
        cbRicercaValtatro.Checked = False
        cbTestOk.Checked = False

        DeviceOperativo = False
        cbPorta.Enabled = True

    End Sub

    ''' <summary>
    ''' cbConnessoValtatroRadioControl is left as the tick set it; only the search and result
    ''' checkboxes are ticked here.
    ''' </summary>
    Private Sub TestCompletato()

        'vado in stop del test
        Timer.Stop()

        'ho finito correttamente
        bTestConn.Text = My.Settings.fConfigPortabTestConn
        cbRicercaValtatro.Checked = True
        cbTestOk.Checked = True

        DeviceOperativo = False
        cbPorta.Enabled = True
    End Sub

#End Region

#Region "Porta"

    Private Sub cbPorta_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPorta.SelectedValueChanged
        If Not InizializzazioneCombo Then
            'salvo in configurazioni la porta
            My.Settings.ComPort = cbPorta.SelectedItem.ToString
        End If
    End Sub

#End Region

End Class
