Option Compare Text

''' <summary>
''' Dialog of "Avvia operazione" (modo 1: configures and starts the helmets of one team of the
''' operation) and "Acquisisci dati" (modo 0: reads them back). It polls the antenna the way
''' fAcquisisciCodCaschetto and TeamsForm do, recognises each helmet by its code and writes the
''' result of its operator into OperatoriOperazione through DataAccess, which the operation window
''' reloads when IsOutputWritten is True.
''' </summary>
Public Class DeviceConfigForm

    Private mIdOperazione As Integer
    Private mIdSquadra As Integer
    Private mTitolo As String
    Private mModo As Integer
    ''' <summary>
    ''' True once a start, end or hit count has been written.
    ''' </summary>
    Private bScritto As Boolean = False
    ''' <summary>
    ''' Ticks since the last helmet was read; the search stops after TimeoutRicercaCaschetti
    ''' seconds without one.
    ''' </summary>
    Private nTickSenzaLettura As Integer = 0
    ''' <summary>
    ''' Radio only: set once the modem reports its set-up finished, so it is not set up again.
    ''' </summary>
    Private bModemPronto As Boolean = False

    'Dichiarazione dei classi per la lettura e l'invio dei comandi al caschetto
    Private LettoreCasch As SerialClient
    Private EseguiCmdSetting As ModemSession

    ''' <summary>
    ''' grid is the team's tab grid: its "Operatore" and "NonAcquire" cells tell which operators
    ''' the user left out. The list of helmets to read is built here, so it exists before the
    ''' dialog is shown.
    ''' </summary>
    Public Sub New(ByVal idOperazione As Integer, ByVal idSquadra As Integer, ByVal titolo As String, ByVal grid As DataGridView, ByVal mode As Integer)
        InitializeComponent()
        mIdOperazione = idOperazione
        mIdSquadra = idSquadra
        mTitolo = titolo
        mModo = mode
        LoadOperators(grid)
    End Sub

    Public Function IsOutputWritten() As Boolean
        Return bScritto
    End Function

    Private Sub DeviceConfigForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetMsg()
        lStato.Text = String.Empty
        'Genero l'oggetto lettore e l'oggetto invio comandi
        If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
            LettoreCasch = New SerialClient
        Else
            EseguiCmdSetting = New ModemSession
        End If
        ' With nothing to read there is nothing to poll for.
        If IsPending() Then TimerLettura.Start()
    End Sub

    Private Sub SetMsg()
        If mModo = 1 Then
            Me.Text = "Avvio operazione - " & mTitolo
            Me.ColData.HeaderText = SettingsAccessor.GetSettings().fOperazioneColDataInizioSq
            Me.ColColpi.Visible = False
        Else
            Me.Text = "Acquisizione dati - " & mTitolo
            Me.ColData.HeaderText = SettingsAccessor.GetSettings().fOperazioneColDataFineSq
            Me.ColColpi.HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumColpiSq
        End If
        Me.ColOperatore.HeaderText = SettingsAccessor.GetSettings().fOperazioneColOperatoreSq
        Me.ColCaschetto.HeaderText = SettingsAccessor.GetSettings().fSquadreValtatroColCodCaschettoHeaderText
    End Sub

    ''' <summary>
    ''' One row per operator of the team that is to be read: not left out in the tab grid and, when
    ''' reading back, already started (LoadTabRows shows an end only for those), in the cached
    ''' table's order. The row keeps the operator's OperatoriOperazione id and all its helmet codes.
    ''' </summary>
    Private Sub LoadOperators(ByVal grid As DataGridView)
        With DataAccess.GetOperatoriOperazioneTable()
            For Each riga As DataRow In .Rows
                If riga.RowState = DataRowState.Deleted OrElse DateFormatHelper.ToSafeInteger(riga(.IDSquadraColumn)) <> mIdSquadra Then Continue For
                Dim codOperatore As Integer = DateFormatHelper.ToSafeInteger(riga(.CodOperatoreColumn))
                Dim nome As String = DataAccess.GetOperatoriValtatroTable().FindById(codOperatore).Nome
                If IsLeftOut(grid, nome) Then Continue For
                If mModo = 0 AndAlso DateFormatHelper.ToSafeDate(riga(.DataInizioColumn)) = DateFormatHelper.GetDefaultDate() Then Continue For
                Dim codici As New List(Of String)
                With DataAccess.GetCodiciCaschettiTable()
                    For Each codice As DataRow In .Rows
                        If codice.RowState <> DataRowState.Deleted AndAlso DateFormatHelper.ToSafeInteger(codice(.GetCodOperatoreColumn)) = codOperatore Then codici.Add(DateFormatHelper.ToSafeString(codice(.GetCodCaschettoColumn)))
                    Next
                End With
                dgvCaschetti.Rows.Add(nome, String.Join(", ", codici.ToArray()), String.Empty, String.Empty, riga(.IDOperatoreColumn))
            Next
        End With
    End Sub

    Private Function IsLeftOut(ByVal grid As DataGridView, ByVal nome As String) As Boolean
        For Each riga As DataGridViewRow In grid.Rows
            If DateFormatHelper.ToSafeString(riga.Cells("Operatore").Value) = nome Then Return CBool(If(riga.Cells("NonAcquire").Value, False))
        Next
        Return False
    End Function

    Private Function IsPending() As Boolean
        For Each riga As DataGridViewRow In dgvCaschetti.Rows
            If riga.Cells(ColData.Name).Value.ToString = String.Empty Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Bytes sent to the helmets when starting: the operation's automatic deactivation (minutes,
    ''' at most 255) and whether it also deactivates the weapon (1 or 0). Reading back sends none.
    ''' </summary>
    Private Function GetConfiguration() As Byte()
        If mModo <> 1 Then Return Nothing
        With DataAccess.GetOperazioniTable().FindById(mIdOperazione)
            Return New Byte() {CByte(Math.Min(Math.Max(.DisattAutomatica, 0), 255)), CByte(If(.DisattAutomaticaArma, 1, 0))}
        End With
    End Function

    Private Sub TimerLettura_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLettura.Tick
        Try
            If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                With LettoreCasch
                    'Verifico se si è verificato un errore nel caricamento della libreria
                    If .GetLastCommand() <> String.Empty Then
                        TimerLettura.Stop()
                        MsgBox(.GetLastCommand(), MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
                        .SetLastCommand(String.Empty)
                        Exit Sub
                    End If
                    ' Same request as TeamsForm's helmet test, carrying the configuration when
                    ' starting; it is sent again on every tick until a helmet answers.
                    If .IsAcknowledged() Then
                        .SetAcknowledged(False)
                        ReadHelmet(.GetReceivedData())
                    Else
                        .SendCommand(StringResources.ResolveString(803253356), GetConfiguration())
                    End If
                End With
            Else
                With EseguiCmdSetting
                    If .GetLastReceivedText() <> String.Empty Then
                        TimerLettura.Stop()
                        MsgBox(.GetLastReceivedText(), MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
                        .SetLastReceivedText(String.Empty)
                        Exit Sub
                    End If
                    ' As in TeamsForm: the modem is set up until it reports busy, then every
                    ' complete reply (GetIsFailed) is a helmet. A configuration sent to a helmet
                    ' ends busy again, which only clears the flag.
                    If .GetIsBusy() Then
                        .SetIsBusy(False)
                        bModemPronto = True
                    ElseIf .GetIsFailed() Then
                        .SetIsFailed(False)
                        ReadHelmet(.GetReceivedBuffer())
                    ElseIf Not bModemPronto Then
                        .InitializeDevice()
                    End If
                End With
            End If

            nTickSenzaLettura += 1
            If nTickSenzaLettura * TimerLettura.Interval >= SettingsAccessor.GetSettings().TimeoutRicercaCaschetti * 1000 Then
                TimerLettura.Stop()
                lStato.Text = "Ricerca caschetti terminata: tempo scaduto."
            ElseIf TextRenderer.MeasureText(lStato.Text, lStato.Font).Width > lStato.Width Then
                lStato.Text = "."
            Else
                lStato.Text &= "."
            End If
        Catch ex As Exception
            TimerLettura.Stop()
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & ".TimerLettura_Tick " & ex.Message & " StackTrace: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A helmet's reply. Infrared (SerialClient.GetReceivedData): code = bytes 17, 16, 19, 18 as
    ''' in TeamsForm.LeggiCod, hits = bytes 20 (low) and 21 (high). Radio
    ''' (ModemSession.GetReceivedBuffer): code = bytes 6, 5, 8, 7, hits = bytes 9 (low) and 10
    ''' (high). Hits are read only when reading back. Starting a helmet over radio then sends it the
    ''' configuration, addressed by its code.
    ''' </summary>
    Friend Sub ReadHelmet(ByVal dati As Byte())
        Dim codice As String
        Dim colpi As Integer = 0
        If SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
            codice = ApplicationUtilities.ToHexByte(dati(17)) & ApplicationUtilities.ToHexByte(dati(16)) & ApplicationUtilities.ToHexByte(dati(19)) & ApplicationUtilities.ToHexByte(dati(18))
            If mModo = 0 Then colpi = dati(20) + 256 * CInt(dati(21))
        Else
            codice = ApplicationUtilities.ToHexByte(dati(6)) & ApplicationUtilities.ToHexByte(dati(5)) & ApplicationUtilities.ToHexByte(dati(8)) & ApplicationUtilities.ToHexByte(dati(7))
            If mModo = 0 Then colpi = dati(9) + 256 * CInt(dati(10))
        End If
        If SaveHelmet(codice, colpi, Now) AndAlso mModo = 1 AndAlso EseguiCmdSetting IsNot Nothing Then
            EseguiCmdSetting.BeginTransfer(String.Empty, codice, GetConfiguration())
        End If
    End Sub

    ''' <summary>
    ''' Writes the result of the operator still to be read who owns this helmet code: the start
    ''' (modo 1), or the end and the hits (modo 0). A code of no such operator is ignored. Returns
    ''' True when something was written; the search stops once every operator is done.
    ''' </summary>
    Private Function SaveHelmet(ByVal codice As String, ByVal colpi As Integer, ByVal momento As Date) As Boolean
        For Each riga As DataGridViewRow In dgvCaschetti.Rows
            If riga.Cells(ColData.Name).Value.ToString = String.Empty AndAlso Array.IndexOf(riga.Cells(ColCaschetto.Name).Value.ToString.Split(New String() {", "}, StringSplitOptions.None), codice) >= 0 Then
                Dim idOperatore As Integer = CInt(riga.Cells(ColIdOperatore.Name).Value)
                With DataAccess.GetOperatoriOperazioneTable()
                    If mModo = 1 Then
                        DataAccess.ckUOperatoreVALTATROSq(idOperatore, .DataInizioColumn.ColumnName, momento.ToString)
                    Else
                        DataAccess.ckUOperatoreVALTATROSq(idOperatore, .DataFineColumn.ColumnName, momento.ToString)
                        DataAccess.ckUOperatoreVALTATROSq(idOperatore, .NumColpiColumn.ColumnName, colpi.ToString)
                        riga.Cells(ColColpi.Name).Value = colpi
                    End If
                End With
                riga.Cells(ColData.Name).Value = momento.ToString
                bScritto = True
                nTickSenzaLettura = 0
                If Not IsPending() Then
                    TimerLettura.Stop()
                    lStato.Text = "Lettura completata. Premere Chiudi per proseguire."
                End If
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub bChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bChiudi.Click
        Me.Close()
    End Sub

    Private Sub DeviceConfigForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            TimerLettura.Stop()
            ApplicationUtilities.ReleaseConnection(LettoreCasch, EseguiCmdSetting)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & ".DeviceConfigForm_FormClosed " & ex.Message & " StackTrace: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)
        End Try
    End Sub

End Class
