' Runs a dialog that polls a helmet reader on a timer until it returns an identifier, then shows
' that identifier in hex form through CodCaschetto and enables OK. Load creates either a serial
' client or a modem session, depending on the connection-type setting. Each tick either sends or
' repeats the read request, or passes the reply bytes to CmdBack, which decodes the code and stops
' or restarts polling. Text comparison mode makes the connection-type and board-name string checks
' case-insensitive.
Option Compare Text
Public Class fAcquisisciCodCaschetto

    ''' <summary>
    ''' Starts empty, so CmdBack treats an empty value as "nothing read yet" and keeps polling.
    ''' </summary>
    Private sCodCaschetto As String = String.Empty
    Public Property CodCaschetto() As String
        Get
            Return sCodCaschetto
        End Get
        Set(ByVal value As String)
            sCodCaschetto = value
        End Set
    End Property

    'Dichiarazione dei classi per la lettura e l'invio dei comandi al caschetto 
    Private LettoreCasch As SerialClient
    ''' <summary>
    ''' Only one of LettoreCasch and EseguiCmdSetting is created in Load; the other stays Nothing,
    ''' so every branch must test the same connection-type setting.
    ''' </summary>
    Private EseguiCmdSetting As ModemSession

    Private Sub fAcquisisciCodCaschetto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Both objects are passed even though one of them is Nothing.
            ApplicationUtilities.ReleaseConnection(LettoreCasch, EseguiCmdSetting)
            Me.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ' The logged number is the source line of the last frame in the exception's stack
            ' trace.
            ApplicationUtilities.AppendLog(Me.Name & ".fAcquisisciCodCaschetto_FormClosed" & ex.Message & " StackTrace: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)
        End Try
    End Sub

    Private Sub fAcquisisciCodCaschetto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Imposto le label 
        SetMsg()

        lStato.Text = String.Empty

        'Genero l'oggetto lettore e l'oggetto invio comandi 
        If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
            LettoreCasch = New SerialClient
        Else
            EseguiCmdSetting = New ModemSession
        End If


        'Faccio partire il timer 
        TimerLettura.Start()
    End Sub
    Private Sub SetMsg()
        Me.Text = SettingsAccessor.GetSettings().fAcquisisciCodCaschetto
    End Sub
    Private Sub TimerLettura_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLettura.Tick
        Try
            If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                With LettoreCasch
                    'Verifico se si è verificato un errore nel caricamento della libreria 
                    If .GetLastCommand() <> String.Empty Then
                        TimerLettura.Stop()
                        MsgBox(.GetLastCommand(), MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
                        Me.Close()
                        .SetLastCommand(String.Empty)
                    End If

                    ' The acknowledged flag is reset before decoding, so one reply is handled only
                    ' once. Without a reply, every tick sends IdReader again.
                    If .IsAcknowledged() Then
                        .SetAcknowledged(False)
                        Call CmdBack(.GetReceivedData())
                    Else
                        'Invio il comando di lettura del caschetto 
                        .SendCommand("IdReader", Nothing)
                    End If
                End With
            Else
                With EseguiCmdSetting
                    'Verifico se si è verificato un errore nel caricamento della libreria 
                    If .GetLastReceivedText() <> String.Empty Then
                        TimerLettura.Stop()
                        MsgBox(.GetLastReceivedText(), MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
                        Me.Close()
                        .SetLastReceivedText(String.Empty)
                    End If

                    ' While busy, the session waits; the failed flag is what signals that a buffer
                    ' is ready. When it is idle, the device is initialised again on the next tick.
                    If .GetIsBusy() Then
                        If .GetIsFailed() Then
                            .SetIsFailed(False)
                            Call CmdBack(.GetReceivedBuffer())
                        End If
                    Else
                        'Invio il comando di lettura del caschetto 
                        .InitializeDevice()
                    End If
                End With
            End If

            ' This is a progress indicator: one dot is added per tick, and it restarts at a single
            ' dot once the text is wider than the label.
            If TextRenderer.MeasureText(lStato.Text, lStato.Font).Width > lStato.Width Then
                lStato.Text = "."
            Else
                lStato.Text &= "."
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & ".TimerLettura_Tick" & ex.Message & " StackTrace: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)
        End Try
    End Sub
    Private Sub CmdBack(ByVal arrCommand() As Byte)
        Dim sScheda As String
        Try
            'Stoppo il timer di ricerca 
            TimerLettura.Stop()

            lStato.Text = "Caschetto connesso.  Premere su OK per proseguire" & SettingsAccessor.GetSettings().fAcquisisciCodCaschettoConnesso

            If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                ' The local reply carries the code in bytes 16 to 19. These are joined in the
                ' order 17, 16, 19, 18, so each byte pair is swapped before conversion.
                CodCaschetto = ApplicationUtilities.ToHexByte(arrCommand(17)) & ApplicationUtilities.ToHexByte(arrCommand(16)) & ApplicationUtilities.ToHexByte(arrCommand(19)) & ApplicationUtilities.ToHexByte(arrCommand(18))
            Else
                'Ho letto il caschetto 
                sScheda = Chr(arrCommand(0)) & Chr(arrCommand(1)) & Chr(arrCommand(2)) & Chr(arrCommand(3))
                'Verifico se è la scheda che ho richiesto 
                If sScheda = "LT" Then
                    ' For the matching board, bytes 5 to 8 are swapped pairwise, in the order 6,
                    ' 5, 8, 7, in the same way as on the local path.
                    CodCaschetto = ApplicationUtilities.ToHexByte(arrCommand(6)) & ApplicationUtilities.ToHexByte(arrCommand(5)) & ApplicationUtilities.ToHexByte(arrCommand(8)) & ApplicationUtilities.ToHexByte(arrCommand(7))
                Else
                    ' With no match, CodCaschetto keeps its earlier value. If that is still empty,
                    ' polling resumes below.
                    lStato.Text = String.Empty
                End If
            End If

            ' If no code has been obtained, the status is cleared and polling restarts. Otherwise
            ' OK becomes available.
            If CodCaschetto <> String.Empty Then
                lStato.Text &= vbCrLf & SettingsAccessor.GetSettings().fAcquisisciCodCaschettoLettCompletata
                bOk.Enabled = True
            Else
                lStato.Text = String.Empty
                TimerLettura.Start()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & ".CmdBack" & ex.Message & " StackTrace: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)
        End Try
    End Sub

    Private Sub bOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bOk.Click
        Try
            'Stoppo il timer 
            TimerLettura.Stop()

            'Chiudo il form 
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & ".bOk_Click" & ex.Message & " StackTrace: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)
        End Try
    End Sub
End Class
