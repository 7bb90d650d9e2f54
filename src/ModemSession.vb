' Drives a serial device through scripted command sequences, one step per reply. Each public start
' method builds `commandSequence`, resets `stepIndex` to 0, sets the port's
' `ReceivedBytesThreshold` to 1 and sends the first step. From then on, `HandleSerialEvent`
' advances one step per acknowledged reply until the last step. There it raises the busy flag for
' configuration runs or the ready flag for transfers, so callers poll those getters rather than
' wait on a return value. `Option Compare Text` makes every `=` and `<>` between strings here
' case-insensitive, including the `Select Case` dispatch and the settings checks.
Option Compare Text

Imports System.IO.Ports

Public NotInheritable Class ModemSession
    ''' <summary>
    ''' Command prefixes are resolved once per instance and later joined with values to form the
    ''' steps of each sequence.
    ''' </summary>
    Private commandText01 As String = StringResources.ResolveString(803253706)
    Private networkAddressCommand As String = StringResources.ResolveString(803253696)
    Private deviceAddressCommand As String = StringResources.ResolveString(803253694)
    Private targetAddressCommand As String = StringResources.ResolveString(803253684)
    Private commandText05 As String = StringResources.ResolveString(803253666)
    Private commandText06 As String = StringResources.ResolveString(803253656)
    Private commandText07 As String = StringResources.ResolveString(803253654)
    Private commandText08 As String = StringResources.ResolveString(803253644)
    Private commandText09 As String = StringResources.ResolveString(803253626)
    Private commandText10 As String = StringResources.ResolveString(803253616)
    Private commandText11 As String = StringResources.ResolveString(803253614)
    Private commandText12 As String = StringResources.ResolveString(803253604)
    Private commandText13 As String = StringResources.ResolveString(803253586)
    Private commandText14 As String = StringResources.ResolveString(803253576)
    Private commandText15 As String = StringResources.ResolveString(803253574)
    Private commandText16 As String = StringResources.ResolveString(803253564)
    Private commandText17 As String = StringResources.ResolveString(803253546)
    Private commandText18 As String = StringResources.ResolveString(803253536)
    Private commandText19 As String = StringResources.ResolveString(803253534)
    Private payloadFrameCommand As String = StringResources.ResolveString(803253524)
    Private commandText21 As String = StringResources.ResolveString(803253506)
    Private commandText22 As String = StringResources.ResolveString(803252984)
    Private commandText23 As String = StringResources.ResolveString(803252982)
    Private commandText24 As String = StringResources.ResolveString(803252972)
    Private commandText25 As String = StringResources.ResolveString(803252954)
    Private commandText26 As String = StringResources.ResolveString(803252946)
    Private commandText27 As String = StringResources.ResolveString(803252943)
    Private commandText28 As String = StringResources.ResolveString(803252934)
    Private commandText29 As String = StringResources.ResolveString(803252926)
    Private commandText30 As String = StringResources.ResolveString(803252917)

    ''' <summary>
    ''' Index into `commandSequence` of the step sent most recently; it is only valid after a start
    ''' method has built a sequence.
    ''' </summary>
    Private stepIndex As Integer
    Private link As SerialLink
    Private commandSequence() As String
    ''' <summary>
    ''' Empty for the two configuration sequences and set by `BeginTransfer` otherwise; the handler
    ''' uses it to choose which flag the final acknowledgment sets.
    ''' </summary>
    Private transferMode As String
    Private lastReceivedText As String
    Private isReady As Boolean = False
    Private isBusy As Boolean = False
    Private isFailed As Boolean = False
    ''' <summary>
    ''' Holds the reply that marked the session failed, so a caller can inspect it after
    ''' `GetIsFailed` turns true.
    ''' </summary>
    Private receivedBuffer As Byte()
    ''' <summary>
    ''' Trailing bytes that `BuildPayload` appends after the frame header; `BeginTransfer` replaces
    ''' them on each call.
    ''' </summary>
    Private payloadBytes As Byte()

    ''' <summary>
    ''' Both link events go to one handler, which tells them apart by the event-kind string. If
    ''' construction throws, the error is shown and logged and `link` may stay Nothing, so later
    ''' calls fail inside their own Try blocks.
    ''' </summary>
    Public Sub New()
        Try
            link = New SerialLink()
            AddHandler Me.link.DataReceived, AddressOf HandleSerialEvent
            AddHandler Me.link.StatusChanged, AddressOf HandleSerialEvent
        Catch ex2 As Exception
            MsgBox(ex2.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ' The line number comes from the stack trace's last frame, and it is 0 when no debug
            ' symbols are available.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252909) & ex2.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex2, True).GetFrame(New System.Diagnostics.StackTrace(ex2, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Turns true when a transfer sequence's final step is acknowledged; `BeginTransfer` clears it
    ''' and `InitializeDevice` does not.
    ''' </summary>
    Public Function GetIsReady() As Boolean
        Return isReady
    End Function

    Public Sub SetIsReady(ByVal e As Boolean)
        isReady = e
    End Sub

    ''' <summary>
    ''' Turns true when a configuration sequence completes, or at once when
    ''' `ConfigureNetworkAddress` finds the settings already match.
    ''' </summary>
    Public Function GetIsBusy() As Boolean
        Return isBusy
    End Function

    Public Sub SetIsBusy(ByVal e As Boolean)
        isBusy = e
    End Sub

    ''' <summary>
    ''' Nothing in this class clears the flag except an outside call to `SetIsFailed`, so it
    ''' persists across new sequences.
    ''' </summary>
    Public Function GetIsFailed() As Boolean
        Return isFailed
    End Function

    Public Sub SetIsFailed(ByVal e As Boolean)
        isFailed = e
    End Sub

    Public Function GetReceivedBuffer() As Byte()
        Return receivedBuffer
    End Function

    Public Sub SetReceivedBuffer(ByVal e As Byte())
        receivedBuffer = e
    End Sub

    ''' <summary>
    ''' Stores the port name from the latest status event and is cleared by every start method.
    ''' </summary>
    Public Function GetLastReceivedText() As String
        Return lastReceivedText
    End Function

    Public Sub SetLastReceivedText(ByVal e As String)
        lastReceivedText = e
    End Sub

    ''' <summary>
    ''' The handler is shared by the data and status events; `e` selects the branch and `portName`
    ''' is only meaningful for status events.
    ''' </summary>
    Private Sub HandleSerialEvent(ByVal e As String, ByVal inputData As Byte(), Optional ByVal portName As String = "")
        Try
            Select Case e
                Case StringResources.ResolveString(803254157)
                    ' An empty `inputData` throws here and ends in the Catch below.
                    If Chr(inputData(0)) = StringResources.ResolveString(803252876) Then
                        ' The last step has been acknowledged. With the 15-step `InitializeDevice`
                        ' sequence that happens when `stepIndex` is 14, and with the 4-step
                        ' transfer sequence when it is 3.
                        If stepIndex = (commandSequence.Length - 1) Then
                            If transferMode = String.Empty Then
                                SetIsBusy(True)
                                ' After completion the port raises `DataReceived` only once 21
                                ' bytes are buffered, which the failure check below compares
                                ' against.
                                link.GetSerialPort().ReceivedBytesThreshold = 21
                            Else
                                SetIsReady(True)
                                If transferMode = StringResources.ResolveString(803253356) Then link.GetSerialPort().ReceivedBytesThreshold = 21
                            End If
                        Else
                            stepIndex += 1
                            ' Steps starting with payloadFrameCommand go out as the binary frame from
                            ' BuildPayload instead of as text.
                            If commandSequence(stepIndex).Substring(0, 3) = payloadFrameCommand Then
                                link.SendData(BuildPayload(commandSequence(stepIndex)), String.Empty)
                            Else
                                link.SendData(Nothing, commandSequence(stepIndex))
                            End If
                        End If
                    ElseIf inputData.Length = link.GetSerialPort().ReceivedBytesThreshold Then
                        SetReceivedBuffer(inputData)
                        SetIsFailed(True)
                    End If
                Case StringResources.ResolveString(803254257)
                    SetLastReceivedText(portName)
                    ' Resends the current step unless the reported name is the link's disconnected
                    ' name; this throws, and is caught, if no sequence has been built yet.
                    If portName <> link.GetDisconnectedPortName() Then link.SendData(Nothing, commandSequence(stepIndex))
            End Select
        Catch ex2 As Exception
            MsgBox(ex2.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252868) & ex2.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex2, True).GetFrame(New System.Diagnostics.StackTrace(ex2, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Fills a fixed 20-byte frame. It copies the low byte of each character's `Asc` code, then the
    ''' payload bytes starting right after the text, because the VB For counter ends at `e.Length`.
    ''' For example, 3 characters plus the 16 default bytes fill indices 0 to 18, and index 19 stays
    ''' zero. More than 20 bytes in total throws out of range, and the exception reaches the
    ''' handler's Catch.
    ''' </summary>
    Private Function BuildPayload(ByVal e As String) As Byte()
        Dim inputData(19) As Byte
        Dim i As Integer

        For i = 0 To e.Length - 1
            Dim byteArray() As Byte = BitConverter.GetBytes(Asc(e.Chars(i)))
            inputData(i) = byteArray(0)
        Next

        ' The default applies when no payload has been given or `BeginTransfer` was passed
        ' Nothing.
        If payloadBytes Is Nothing Then
            payloadBytes = New Byte() {&H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41, &H41}
        End If

        For Each b As Byte In payloadBytes
            inputData(i) = b
            i += 1
        Next

        Return inputData
    End Function

    ''' <summary>
    ''' Saves the device address setting only if it changed, then sends the same value as the third
    ''' step.
    ''' </summary>
    Public Sub InitializeDevice()
        Try
            If SettingsAccessor.GetSettings().DevAddr <> StringResources.ResolveString(803252809) Then
                SettingsAccessor.GetSettings().DevAddr = StringResources.ResolveString(803252809)
                SettingsAccessor.GetSettings().Save()
            End If
            Me.commandSequence = New String() {Me.commandText12 & StringResources.ResolveString(803252917), Me.networkAddressCommand & StringResources.ResolveString(803252806), Me.deviceAddressCommand & StringResources.ResolveString(803252809), Me.commandText05 & StringResources.ResolveString(803252787), Me.commandText06 & Me.commandText25, Me.commandText15 & StringResources.ResolveString(803252778), Me.commandText14 & Me.commandText26, Me.commandText13 & StringResources.ResolveString(803252769), Me.commandText01 & Me.commandText27, Me.commandText09 & Me.commandText28, Me.commandText08 & StringResources.ResolveString(803252917), Me.commandText10 & StringResources.ResolveString(803252917), Me.commandText07, Me.commandText11, Me.commandText18 & StringResources.ResolveString(803252934)}
            Me.transferMode = String.Empty
            Me.SetIsBusy(False)
            Me.stepIndex = 0
            SetLastReceivedText(String.Empty)
            ' A threshold of 1 makes every single byte raise the handler, so each short
            ' acknowledgment advances the sequence.
            link.GetSerialPort().ReceivedBytesThreshold = 1
            link.SendData(Nothing, commandSequence(stepIndex))
        Catch ex2 As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803252766) & ex2.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex2, True).GetFrame(New System.Diagnostics.StackTrace(ex2, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing on the link when both stored addresses already match. In that case it only sets
    ''' the busy flag, so callers see the same completion signal as after a full run. Because of
    ''' text comparison, an address differing only in letter case counts as unchanged.
    ''' </summary>
    Public Sub ConfigureNetworkAddress(ByVal e As String)
        Try
            If Not SettingsAccessor.GetSettings().NetAddr = e Or Not SettingsAccessor.GetSettings().DevAddr = StringResources.ResolveString(803253239) Then
                SettingsAccessor.GetSettings().DevAddr = StringResources.ResolveString(803253239)
                SettingsAccessor.GetSettings().NetAddr = e
                SettingsAccessor.GetSettings().Save()
                ' This 14-step sequence differs from the one in `InitializeDevice`. It drops one
                ' step and uses other values for the device address and several steps; it
                ' completes when `stepIndex` reaches 13.
                Me.commandSequence = New String() {Me.commandText12 & StringResources.ResolveString(803252917), Me.networkAddressCommand & e, Me.deviceAddressCommand & StringResources.ResolveString(803253239), Me.commandText05 & StringResources.ResolveString(803252787), Me.commandText06 & Me.commandText25, Me.commandText15 & StringResources.ResolveString(803253228), Me.commandText14 & Me.commandText26, Me.commandText01 & Me.commandText27, Me.commandText09 & Me.commandText28, Me.commandText08 & StringResources.ResolveString(803252934), Me.commandText10 & StringResources.ResolveString(803252934), Me.commandText07, Me.commandText11, Me.commandText18 & StringResources.ResolveString(803252934)}
                Me.transferMode = String.Empty
                Me.SetIsBusy(False)
                Me.stepIndex = 0
                SetLastReceivedText(String.Empty)
                link.GetSerialPort().ReceivedBytesThreshold = 1
                link.SendData(Nothing, commandSequence(stepIndex))
            Else
                Me.SetIsBusy(True)
            End If
        Catch ex2 As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803253211) & ex2.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex2, True).GetFrame(New System.Diagnostics.StackTrace(ex2, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' `e` becomes the transfer mode and is appended to the frame step, `s` follows the target
    ''' address command, and `data` becomes the frame's trailing bytes. The busy and failed flags
    ''' are left as they were.
    ''' </summary>
    Public Sub BeginTransfer(ByVal e As String, ByVal s As String, ByVal data As Byte())
        Try
            Me.transferMode = e
            Me.payloadBytes = data
            ' The third step begins with `payloadFrameCommand`, so the handler sends it as a
            ' binary frame rather than as text.
            Me.commandSequence = New String() {Me.commandText12 & StringResources.ResolveString(803252917), Me.targetAddressCommand & s, Me.payloadFrameCommand & Me.transferMode, Me.commandText21}
            Me.SetIsReady(False)
            Me.stepIndex = 0
            SetLastReceivedText(String.Empty)
            link.GetSerialPort().ReceivedBytesThreshold = 1
            link.SendData(Nothing, commandSequence(stepIndex))
        Catch ex2 As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803253169) & ex2.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex2, True).GetFrame(New System.Diagnostics.StackTrace(ex2, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' After the port is closed the link reference is dropped. Every later call, including a second
    ''' `ClosePort`, then throws inside its Try and is only logged.
    ''' </summary>
    Public Sub ClosePort()
        Try
            If link.GetSerialPort() IsNot Nothing Then
                Dim port As SerialPort = link.GetSerialPort()
                link.ClosePort(port)
                link.SetSerialPort(port)
                link.GetPollTimer().Stop()
                link = Nothing
            End If
        Catch ex2 As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803253121) & ex2.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex2, True).GetFrame(New System.Diagnostics.StackTrace(ex2, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

End Class
