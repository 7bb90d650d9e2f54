' Sends framed commands to a chip reader through a SerialLink and interprets its replies.
' SendCommand records the chip type and sets the port's byte threshold for that type. It then
' builds a packet of a lead byte, a type code, the payload and an XOR checksum, keeps the packet
' in DATA and sends it. Both link events arrive in SlotRx. Received data is stored, and the
' acknowledged flag is raised when a checksum or a single zero byte confirms it. A port selection
' resends the kept packet. Nothing here clears the flag again except SetAcknowledged(False).
Option Compare Text
Imports System
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Public Class SerialClient
    ''' <summary>
    ''' Lead byte of every packet: the character code of "a", which is 97.
    ''' </summary>
    Private CARATTERE_UNIVERSALE As Byte = CType(Asc("a"c), Byte)
    Private slot As SerialLink
    Dim DATA, rx As Byte()
    Dim allertaTagRilevato As Boolean = False
    Dim tipoCarta As String
    Dim ultimoComando As String
    Public Sub New()
        Try
            slot = New SerialLink
            ' Both events share one handler, and SlotRx tells them apart by the state string the
            ' link passes.
            AddHandler slot.DataReceived, AddressOf SlotRx
            AddHandler slot.StatusChanged, AddressOf SlotRx
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.GetType.Name & " (" & ex.Message & "|" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

#Region "METODI"
    Public Function IsAcknowledged() As Boolean
        Return allertaTagRilevato
    End Function
    Public Sub SetAcknowledged(ByVal par As Boolean)
        allertaTagRilevato = par
    End Sub
    Public Function GetReceivedData() As Byte()
        Return rx
    End Function
    Public Sub SetReceivedData(ByVal par As Byte())
        rx = par
    End Sub
    Public Function GetLastCommand() As String
        Return ultimoComando
    End Function
    Public Sub SetLastCommand(ByVal par As String)
        ultimoComando = par
    End Sub
    Private Sub SlotRx(ByVal Stato As String, ByVal buffer As Byte(), Optional ByVal porta As String = "")
        Try
            Select Case Stato
                Case "DatiRicevuti"
                    SetReceivedData(buffer)
                    ' The checksum test applies only to chipTyp_rf802, whose replies are expected
                    ' to fill the 33-byte threshold set in SendCommand.
                    If tipoCarta = "chipTyp_rf802" AndAlso ControllaParita(buffer) Then
                        SetAcknowledged(True)
                        Dim nbuffer As Byte() = GetReceivedData()
                        ' ReDim to Length - 2 leaves Length - 1 elements, which drops the trailing
                        ' checksum byte so readers get only the payload.
                        ReDim Preserve nbuffer(GetReceivedData().Length - 2) 'elimino l'ultimo parametro
                        SetReceivedData(nbuffer)
                    ElseIf buffer.Length = 1 And buffer(0) = 0 Then
                        ' Other chip types acknowledge with a single zero byte, matching their
                        ' threshold of 1.
                        SetAcknowledged(True)
                    End If
                Case "PortaUsbSelezionata"
                    SetLastCommand(porta)
                    ' Resends the packet that SendCommand last stored whenever the selected port
                    ' differs from the link's disconnected port name.
                    If porta <> slot.GetDisconnectedPortName Then
                        slot.SendData(DATA, String.Empty)
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.GetType.Name & "." & ex.Message & "(" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub
    Public Sub SendCommand(ByVal cot As String, ByVal dati As Byte())

        Try
            tipoCarta = cot
            With slot.GetSerialPort()
                Select Case tipoCarta
                    Case "chipTyp_rf802"
                        ' This threshold also fixes where ControllaParita reads the received
                        ' checksum.
                        .ReceivedBytesThreshold = 33
                    Case "TIPO_CHIP_2"
                        .ReceivedBytesThreshold = 1
                    Case "TIPO_CHIP_3"
                        .ReceivedBytesThreshold = 1
                End Select
            End With
            ' Cleared here so that a later port selection is what fills it, with the port name.
            SetLastCommand(String.Empty)
            DATA = CostruisciPacchetto(dati)
            slot.SendData(DATA, String.Empty) 'va fatto SEMPRE
        Catch ex As Exception
            ApplicationUtilities.AppendLog(Me.GetType.Name & "." & ex.Message & "(" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Sub
    Private Function CostruisciPacchetto(ByVal dati As Byte()) As Byte()
        Dim pacchetto As Byte()
        Dim codice As Integer
        Dim parita As Byte
        Select Case tipoCarta
            Case "chipTyp_rf802"
                codice = 1
            Case "TIPO_CHIP_2"
                codice = 2
            Case "TIPO_CHIP_3"
                codice = 3
        End Select
        ' Example for chipTyp_rf802 with payload {5}: start from {97, 1}, append 5, then 97 Xor 1
        ' Xor 5 = 101, giving {97, 1, 5, 101}. An unrecognized type leaves the code at 0.
        pacchetto = New Byte() {CARATTERE_UNIVERSALE, CByte(codice)}
        If dati IsNot Nothing Then
            For Each b As Byte In dati
                ' Grows the array by one element per payload byte, so each byte lands at the new
                ' last index.
                ReDim Preserve pacchetto(pacchetto.Length)
                pacchetto(pacchetto.Length - 1) = b
            Next
        End If
        parita = CalcolaParita(pacchetto)
        ReDim Preserve pacchetto(pacchetto.Length)
        pacchetto(pacchetto.Length - 1) = parita
        Return pacchetto
    End Function
    Private Function CalcolaParita(ByVal dati As Byte()) As Byte
        ' Needs at least one byte. CostruisciPacchetto always passes two or more.
        Dim parita As Byte = dati(0)
        For i As Integer = 1 To dati.Length - 1
            parita = parita Xor dati(i)
        Next
        Return parita
    End Function
    'CONTROLLO DELLA PARITA'
    Private Function ControllaParita(ByVal nbuffer As Byte()) As Boolean

        ' The checksum is read at threshold - 1, which is index 32 for a 33-byte reply, while the
        ' XOR covers every byte before the last. The two line up when the buffer length equals the
        ' threshold.
        Dim cheksum As Byte = nbuffer(slot.GetSerialPort().ReceivedBytesThreshold - 1) 'parità ricevuto
        Dim verificaCheksum As Byte = nbuffer(0)
        For i As Integer = 1 To nbuffer.Length - 2
            verificaCheksum = verificaCheksum Xor nbuffer(i)
        Next
        If verificaCheksum = cheksum Then
            Return True
        Else
            Return False
        End If

    End Function
    Public Sub Close()
        Try
            If slot.GetSerialPort() IsNot Nothing Then
                Dim porta As SerialPort = slot.GetSerialPort()
                slot.ClosePort(porta)
                ' After closing, the port object is handed back to the link, the poll timer is
                ' stopped and the link is dropped, so later calls that use slot find Nothing.
                slot.SetSerialPort(porta)
                Me.slot.GetPollTimer.Stop()
                slot = Nothing
            End If
        Catch ex As Exception
            ApplicationUtilities.AppendLog(Me.GetType.Name & "." & ex.Message & "(" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub
#End Region
End Class
