Public Class ModemSessionTests

    ' No antenna here: a port name that the system does not list is a disconnected antenna.
    <Fact>
    Public Sub ClosingWithTheAntennaUnpluggedReportsTheDisconnectedPortThroughSerialLink()
        Dim settings = SettingsAccessor.GetSettings()
        Dim oldPort As String = settings.ComPort
        settings.ComPort = "COM_ASSENTE"
        Try
            Dim session As New ModemSession()
            Assert.Equal(String.Empty, session.GetLastReceivedText() & String.Empty)
            session.ClosePort()
            ' SerialLink raised StatusChanged with its disconnected-port name; ModemSession's
            ' handler, joined to that event, stored it.
            Assert.Equal(settings.cComPortsArcDisconnesso, session.GetLastReceivedText())
        Finally
            settings.ComPort = oldPort
        End Try
    End Sub

    ' An antenna plugged in after start is opened with the configured name and parity.
    <Fact>
    Public Sub ThePortIsSetUpFromTheSettingsWhileTheAntennaIsStillUnplugged()
        Dim settings = SettingsAccessor.GetSettings()
        Dim oldPort As String = settings.ComPort
        Dim oldType As String = settings.TipoConnessione
        settings.ComPort = "COM_ASSENTE"
        settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString()
        Try
            Dim link As New SerialLink()
            Assert.Equal("COM_ASSENTE", link.GetSerialPort().PortName)
            Assert.Equal(IO.Ports.Parity.Even, link.GetSerialPort().Parity)
        Finally
            settings.ComPort = oldPort
            settings.TipoConnessione = oldType
        End Try
    End Sub

End Class
