' Settings form for toggles and a helmet-search timeout, all kept in My.MySettings. Load first
' fills the captions from settings strings, then copies each stored value into its control. After
' that, every check box or numeric change writes its setting back and saves it at once.
' FlagCaricamentoCompletato keeps the numeric handler from saving while Load is still filling the
' controls.
Option Compare Text
Public Class fConfigSoftware
    ''' <summary>
    ''' Stays False until Load has set every control, so value changes raised during loading are not
    ''' saved.
    ''' </summary>
    Private FlagCaricamentoCompletato As Boolean = False

    Private Sub fConfigSoftware_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it closes, so a closed instance is not reused.
        Me.Dispose()
    End Sub

#Region "Caricamento dati form"
    '***************************************************
    '* Caricamento dati form                           *
    '***************************************************
    Private Sub fConfigSoftware_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions are set before values, so the texts come from settings even if a later
        ' assignment fails.
        CaricaNomiCampi()
        ' Assigning Checked raises CheckedChanged when the value differs from the designer
        ' default; that handler then writes back the value just read and saves it.
        cbCancOperazione.Checked = My.MySettings.Default.CancOperazioni
        cbCancCampionati.Checked = My.MySettings.Default.CancCampionati
        cbCancOperatore.Checked = My.MySettings.Default.CancOperatori
        cbCancCaschetti.Checked = My.MySettings.Default.CancCaschetti
        cbCancSquadre.Checked = My.MySettings.Default.CancSquadre
        cbCosaVuoiFare.Checked = My.MySettings.Default.CosaVuoiFare
        ' Raises ValueChanged, but the flag is still False here, so nothing is saved; a stored
        ' value outside the control's Minimum–Maximum range makes this assignment throw.
        NumericUpDownTimeoutCasc.Value = My.MySettings.Default.TimeoutRicercaCaschetti
        FlagCaricamentoCompletato = True
    End Sub
    Private Sub CaricaNomiCampi()
        ' Every caption is read from a settings entry named after the form plus the control name.
        Dim cMys As My.MySettings = My.MySettings.Default
        Me.Text = cMys.fConfigSoftware
        cbCancCampionati.Text = cMys.fConfigSoftwarecbCancCampionati
        cbCancCaschetti.Text = cMys.fConfigSoftwarecbCancCaschetti
        cbCancOperatore.Text = cMys.fConfigSoftwarecbCancOperatore
        cbCancOperazione.Text = cMys.fConfigSoftwarecbCancOperazione
        cbCancSquadre.Text = cMys.fConfigSoftwarecbCancSquadre
        cbCosaVuoiFare.Text = cMys.fConfigSoftwarecbCosaVuoiFare
        lTimeout.Text = cMys.fConfigSoftwarelTimeout
        cMys = Nothing
    End Sub
#End Region

#Region "Eventi dei check box"
    '***************************************************
    '* Eventi dei check box                            *
    '***************************************************
    'Esclusione verifica cha la data operazione sia <> di null
    Private Sub cbCancOperazione_CheckedChanged(sender As Object, e As EventArgs) Handles cbCancOperazione.CheckedChanged
        ' Each toggle is written and persisted immediately, with no separate confirm step.
        My.MySettings.Default.CancOperazioni = cbCancOperazione.Checked
        My.MySettings.Default.Save()
    End Sub

    'Esclusione verifica che il campionato sia già inserito in anagrafica
    Private Sub cbCancCampionati_CheckedChanged(sender As Object, e As EventArgs) Handles cbCancCampionati.CheckedChanged
        My.MySettings.Default.CancCampionati = cbCancCampionati.Checked
        My.MySettings.Default.Save()
    End Sub

    'Esclusione verifica che il tipo di operatore sia <> '' (non stampabile)
    Private Sub cbCancOperatore_CheckedChanged(sender As Object, e As EventArgs) Handles cbCancOperatore.CheckedChanged
        My.MySettings.Default.CancOperatori = cbCancOperatore.Checked
        My.MySettings.Default.Save()
    End Sub

    'Esclusione verifica che il tipo di caschetti sia <> null
    Private Sub cbCancCaschetti_CheckedChanged(sender As Object, e As EventArgs) Handles cbCancCaschetti.CheckedChanged
        My.MySettings.Default.CancCaschetti = cbCancCaschetti.Checked
        My.MySettings.Default.Save()
    End Sub

    'Esclusione verifica se le squadre sono tutte inserite
    Private Sub cbCancSquadre_CheckedChanged(sender As Object, e As EventArgs) Handles cbCancSquadre.CheckedChanged
        My.MySettings.Default.CancSquadre = cbCancSquadre.Checked
        My.MySettings.Default.Save()
    End Sub

    'Esclusione messaggio cosa vuoi fare quando la stampa PDF è chiamata dalla stampa lavorata
    Private Sub cbCosaVuoiFare_CheckedChanged(sender As Object, e As EventArgs) Handles cbCosaVuoiFare.CheckedChanged
        My.MySettings.Default.CosaVuoiFare = cbCosaVuoiFare.Checked
        My.MySettings.Default.Save()
    End Sub
#End Region

#Region "Eventi controlli numerici"
    '***************************************************
    '* Eventi controlli numerici                       *
    '***************************************************
    Private Sub NumericUpDownTimeoutCasc_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDownTimeoutCasc.ValueChanged
        ' Skips saving until Load has finished.
        If FlagCaricamentoCompletato Then
            ' Convert.ToInt32 rounds a Decimal to the nearest even integer, e.g. 2.5 becomes 2 and
            ' 3.5 becomes 4, if the control allows decimals.
            My.MySettings.Default.TimeoutRicercaCaschetti = Convert.ToInt32(NumericUpDownTimeoutCasc.Value)
            My.MySettings.Default.Save()
        End If
    End Sub
#End Region
End Class
