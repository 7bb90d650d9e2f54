Option Compare Text

Imports System.IO.Ports

#Region "Classe: SerialLink "
''' -----------------------------------------------------------------------------
''' Classe:   SerialLink
''' 
''' <summary>
''' Classe per la gestione della comunicazione in protocollo Valtatro
''' </summary>
''' -----------------------------------------------------------------------------
Public NotInheritable Class SerialLink

#Region "Variables"

    ''' <summary>
    ''' Indica le porte di comunicazione attive
    ''' </summary>
    Private p_ComPortsList() As String

    ''' <summary>
    ''' Dati ricevuti
    ''' </summary>
    Private p_Data() As Byte = New Byte() {}

    ''' <summary>
    ''' Nome della stringa da valorizzare nel Controller in caso di disconnessione
    ''' </summary>
    Private p_stringaControllerDisconnesso As String = SettingsAccessor.GetSettings().cComPortsArcDisconnesso

    ''' <summary>
    ''' Timer di controllo dell'attività di comunicazione
    ''' </summary>
    Private WithEvents _contrTimer As Timer = New Timer()

    ''' <summary>
    ''' Porta seriale di comunicazione
    ''' </summary>
    Private p_serialPort As IO.Ports.SerialPort = New IO.Ports.SerialPort()

    ''' <summary>
    ''' Indica che la stampa del messaggio di errore è in corso
    ''' </summary>
    Private p_inPrintDebug As Boolean = False

#End Region

#Region "Ctor & Dtor"

    ''' <summary>
    ''' Costruttore senza parametri
    ''' </summary>
    Public Sub New()
        ' Configuro il ComPort
        Try
            ' Port settings and polling are applied at construction, whether or not the
            ' configured port exists yet. Any exception is routed to printDebugData.
            If Not IsNothing(GetSerialPort()) Then
                With GetSerialPort()
                    .PortName = SettingsAccessor.GetSettings().ComPort
                    ' Option Compare Text makes this comparison case-insensitive. A local
                    ' connection uses 9600 baud with even parity, any other type uses 19200 baud
                    ' with no parity, and both use 8 data bits and one stop bit.
                    If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString() Then
                        .BaudRate = 9600
                        .Parity = IO.Ports.Parity.Even
                    Else
                        .BaudRate = 19200
                        .Parity = IO.Ports.Parity.None
                    End If
                    .Handshake = IO.Ports.Handshake.None
                    .StopBits = IO.Ports.StopBits.One
                    .DataBits = 8
                    ' Reads wait at most 3000 ms before throwing TimeoutException.
                    .ReadTimeout = 3000
                End With
                ' Avvio il Timer di controllo del ComPort
                GetPollTimer().Interval = 10
                ' Every tick re-enumerates the ports at a 10 ms interval. When the device
                ' disappears, the next tick stops the timer, closes the port and raises
                ' StatusChanged.
                GetPollTimer().Start()
            End If
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254267))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254267))
        Catch exIO As IO.IOException
            printDebugData(exIO, StringResources.ResolveString(803254267))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254267))
        End Try
    End Sub

#End Region

#Region "Events Definition"

    ''' <summary>
    ''' Delegate di ricezione dati su ComPort
    ''' </summary>
    ''' <param name="_title"></param>
    ''' <param name="_Data"></param>
    Public Delegate Sub DataHandler(ByVal _title As String, ByVal _Data As Byte())

    ''' <summary>
    ''' Evento di avvenuta ricezione dati su ComPort
    ''' </summary>
    Public Event DataReceived As DataHandler

    ''' <summary>
    ''' Evento di ricezione errore
    ''' </summary>
    Public Event StatusChanged As StatusHandler

    ''' <summary>
    ''' Delegate evento di ricezione errore
    ''' </summary>
    ''' <param name="_title"></param>
    ''' <param name="_data"></param>
    ''' <param name="_errMess"></param>
    Public Delegate Sub StatusHandler(ByVal _title As String, ByVal _data As Byte(), ByVal _errMess As String)
#End Region

#Region "Properties"

    Public Function GetPortNames() As String()
        Return p_ComPortsList
    End Function

    Public Sub SetPortNames(ByVal value As String())
        p_ComPortsList = value
    End Sub

    Public Function GetPollTimer() As Timer
        Return _contrTimer
    End Function

    ''' <summary>
    ''' _contrTimer is declared WithEvents, so assigning a new timer moves the Tick handler to it.
    ''' </summary>
    Public Sub SetPollTimer(ByVal value As Timer)
        _contrTimer = value
    End Sub

    Public Function GetDisconnectedPortName() As String
        Return p_stringaControllerDisconnesso
    End Function

    Public Sub SetDisconnectedPortName(ByVal value As String)
        p_stringaControllerDisconnesso = value
    End Sub

    Public Function GetSerialPort() As IO.Ports.SerialPort
        Return p_serialPort
    End Function

    ''' <summary>
    ''' A port set here has no DataReceived or ErrorReceived handlers until openSerialPort attaches
    ''' them.
    ''' </summary>
    Public Sub SetSerialPort(ByVal value As IO.Ports.SerialPort)
        p_serialPort = value
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Verifica se la porta com è attiva
    ''' </summary>
    ''' <returns>Vero se la porta COM  è attiva, Falso altrimenti</returns>
    Private Function getComPorts() As Boolean
        ' When an exception is caught, this function falls through and returns False, the default
        ' Boolean value. Callers then treat the port as missing.
        Try
            searchComPorts()
            ' Contains on an array uses the default ordinal comparer, not Option Compare Text. The
            ' configured name must match the listed port name case for case.
            If GetPortNames().Contains(SettingsAccessor.GetSettings().ComPort) Then
                Return True
            Else
                ' When the port is missing, polling stops and the port is closed. The event
                ' carries no data, and its message is the configured disconnection string.
                GetPollTimer().Stop()
                GetSerialPort().Close()
                RaiseEvent StatusChanged(StringResources.ResolveString(803254257), Nothing, GetDisconnectedPortName())
                Return False
            End If
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254252))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254252))
        Catch exIO As IO.IOException
            printDebugData(exIO, StringResources.ResolveString(803254252))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254252))
        End Try
    End Function

    ''' <summary>
    ''' Legge l'elenco delle porte com presenti
    ''' </summary>
    Private Sub searchComPorts()
        Try
            ' GetPortNames returns an empty array, not Nothing, when no ports exist. The names are
            ' sorted in place in ascending order.
            SetPortNames(IO.Ports.SerialPort.GetPortNames())
            If GetPortNames().Length > 0 Then
                Array.Sort(GetPortNames())
            End If
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254226))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254226))
        Catch exIO As IO.IOException
            printDebugData(exIO, StringResources.ResolveString(803254226))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254226))
        End Try
    End Sub

#Region "Events Overrides"

    ''' <summary>
    ''' Verifica se la porta com è attiva
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Panel_Timer_Tick(ByVal sender As [Object], ByVal e As System.EventArgs) Handles _contrTimer.Tick
        getComPorts()
    End Sub

#End Region

#End Region

#Region "Subs"

#Region "Public"

    ''' <summary>
    ''' Gestione invio messaggi/comandi che non hanno risposta
    ''' </summary>
    ''' <param name="_command">Array di byte di comando</param>
    ''' <param name="_text">Stringa di testo</param>
    Public Sub SendData(ByVal _command As Byte(), ByVal _text As String)
        Try
            ' Every send re-reads the system port list. If the configured port is gone, nothing is
            ' written and no exception is raised.
            If getComPorts() Then
                If Not GetSerialPort().IsOpen Then
                    ' Open the Serial Port.
                    openSerialPort()
                End If
                ' Write the message to the Serial Port.
                If GetSerialPort().IsOpen Then
                    ' Bytes already pending in either direction are dropped before each write.
                    GetSerialPort().DiscardInBuffer()
                    GetSerialPort().DiscardOutBuffer()
                    If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString() Then
                        ' A local connection always sends the byte array and ignores _text.
                        ' _command must not be Nothing here, or the exception ends up in
                        ' printDebugData.
                        GetSerialPort().Write(_command, 0, _command.Length)
                    Else
                        ' Under Option Compare Text a Nothing string equals String.Empty, so
                        ' Nothing in _text also sends the byte command.
                        If _text = String.Empty Then
                            GetSerialPort().Write(_command, 0, _command.Length)
                        Else
                            ' The text is encoded with the port's Encoding, which is ASCII unless
                            ' changed. Characters above 127 are sent as question marks.
                            GetSerialPort().Write(_text)
                        End If
                    End If
                End If
            End If
        Catch exTimeOut As TimeoutException
            printDebugData(exTimeOut, StringResources.ResolveString(803254215))
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254215))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254215))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254215))
        End Try
    End Sub

#End Region

#Region "Private"

    ''' <summary>
    ''' Apertura della porta seriale
    ''' </summary>
    Private Sub openSerialPort()
        Try
            If getComPorts() Then
                ' Open throws UnauthorizedAccessException when another process holds the port, and
                ' it is caught below.
                GetSerialPort().Open()
                If GetSerialPort().IsOpen Then
                    ' RemoveHandler does nothing when the handler is not attached. Removing first
                    ' keeps each handler attached only once, even when the port is opened again.
                    RemoveHandler GetSerialPort().DataReceived, AddressOf SerialPort_DataReceived
                    RemoveHandler GetSerialPort().ErrorReceived, AddressOf SerialPort_ErrorReceived
                    ' Attach a method to be called when there is data waiting in the port's buffer
                    AddHandler GetSerialPort().DataReceived, New IO.Ports.SerialDataReceivedEventHandler(AddressOf SerialPort_DataReceived)
                    ' Attach a method to be called when there is an error in the serial communication
                    AddHandler GetSerialPort().ErrorReceived, New IO.Ports.SerialErrorReceivedEventHandler(AddressOf SerialPort_ErrorReceived)
                    ' Riavvio il Timer di controllo del ComPort
                    GetPollTimer().Start()
                End If
            End If
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254186))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254186))
        Catch exIO As IO.IOException
            printDebugData(exIO, StringResources.ResolveString(803254186))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254186))
        End Try
    End Sub

#End Region

#Region "Protected"

    ''' <summary>
    ''' Chiusura della porta seriale
    ''' </summary>
    ''' <param name="socketPort">Porta seriale da chiudere</param>
    Public Sub ClosePort(ByRef socketPort As IO.Ports.SerialPort)
        Try
            ' The port is closed only while the configured port is still listed.
            If getComPorts() Then
                If IsNothing(socketPort) = False Then
                    If socketPort.IsOpen Then
                        ' The discard calls throw on a closed port, which is why IsOpen is checked
                        ' before them.
                        socketPort.DiscardOutBuffer()
                        socketPort.DiscardInBuffer()
                        socketPort.Close()
                    End If
                End If
            End If
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254168))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254168))
        Catch exIO As IO.IOException
            printDebugData(exIO, StringResources.ResolveString(803254168))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254168))
        End Try
    End Sub

    ''' <summary>
    ''' Gestione ricezione messaggi/comandi
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As IO.Ports.SerialDataReceivedEventArgs)
        Try
            If getComPorts() Then
                If GetSerialPort().IsOpen Then
                    ' ReDim without Preserve allocates a new array on every event, so an array
                    ' already handed to a DataReceived subscriber is not overwritten. With the
                    ' default threshold of 1, each event carries a one-byte array.
                    ReDim p_Data(GetSerialPort().ReceivedBytesThreshold - 1)
                    ' Leggi il buffer di ricezione del serial a partire dalla soglia minima definita un'unica chiamata
                    GetSerialPort().Read(p_Data, 0, GetSerialPort().ReceivedBytesThreshold)
                    ' SerialPort raises DataReceived on a secondary thread, not the UI thread.
                    ' Subscribers that touch controls must marshal the call.
                    RaiseEvent DataReceived(StringResources.ResolveString(803254157), p_Data)
                End If
            End If
        Catch exIOp As InvalidOperationException
            printDebugData(exIOp, StringResources.ResolveString(803254138))
        Catch exUAc As UnauthorizedAccessException
            printDebugData(exUAc, StringResources.ResolveString(803254138))
        Catch exIO As IO.IOException
            printDebugData(exIO, StringResources.ResolveString(803254138))
        Catch ex As Exception
            printDebugData(ex, StringResources.ResolveString(803254138))
        End Try
    End Sub

#End Region

#End Region

#Region "Errors"

    ''' <summary>
    ''' Stampa del messaggio di errore
    ''' </summary>
    ''' <param name="_exeption"></param>
    ''' <param name="_titolo"></param>
    Private Sub printDebugData(ByVal _exeption As Exception, ByVal _titolo As String)
        ' Nothing is logged or raised unless the configured port is listed. An error that occurs
        ' while the port is missing leaves no trace.
        If p_inPrintDebug Then Return
        p_inPrintDebug = True
        Try
            If getComPorts() Then
                ' Chiudo il ComPort corrente
                Dim port As IO.Ports.SerialPort = GetSerialPort()
                ' ClosePort takes the port ByRef, and the reference is stored back afterwards.
                ClosePort(port)
                SetSerialPort(port)

                Dim err As String = StringResources.ResolveString(803254127) & _exeption.Message & StringResources.ResolveString(803254109) & _exeption.TargetSite.Name
                ' The line number comes from the outermost frame of the exception's stack trace. It is
                ' 0 when no debug symbols are available.
                Dim errZz As String = StringResources.ResolveString(803254082) & _titolo & StringResources.ResolveString(803254071) & err & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(_exeption, True).GetFrame(New System.Diagnostics.StackTrace(_exeption, True).FrameCount - 1).GetFileLineNumber())
                ApplicationUtilities.AppendLog(errZz)
                ' Invio evento di errore con notifica al chiamante
                RaiseEvent StatusChanged(StringResources.ResolveString(803254257), Nothing, err)
            End If
        Finally
            p_inPrintDebug = False
        End Try
    End Sub

#End Region

#Region "Serial Port Error Received Event Handler"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Gestione degli errori di comunicazione della porta seriale
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' -----------------------------------------------------------------------------
    Private Sub SerialPort_ErrorReceived(ByVal sender As Object, ByVal e As IO.Ports.SerialErrorReceivedEventArgs)
        ' Serial errors close the port and are only written to the log. StatusChanged is not
        ' raised here.
        If getComPorts() Then
            ' Chiudo il ComPort corrente
            Dim port As IO.Ports.SerialPort = GetSerialPort()
            ClosePort(port)
            SetSerialPort(port)

            Dim errorType As IO.Ports.SerialError = e.EventType
            Dim eventType As String = String.Empty
            ' An error type not listed below leaves eventType empty in the log line.
            Select Case errorType
                Case IO.Ports.SerialError.Frame
                    eventType = StringResources.ResolveString(803254061)

                Case IO.Ports.SerialError.Overrun
                    eventType = StringResources.ResolveString(803254032)

                Case IO.Ports.SerialError.RXOver
                    eventType = StringResources.ResolveString(803253488)

                Case IO.Ports.SerialError.RXParity
                    eventType = StringResources.ResolveString(803253459)

                Case IO.Ports.SerialError.TXFull
                    eventType = StringResources.ResolveString(803253447)
            End Select

            ApplicationUtilities.AppendLog(StringResources.ResolveString(803253421) & eventType & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(True).GetFrame(New System.Diagnostics.StackTrace(True).FrameCount - 1).GetFileLineNumber()))
        End If
    End Sub
#End Region

End Class

#End Region
