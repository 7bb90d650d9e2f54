' A start-up choice form that performs none of the offered actions itself: each link's Click
' handler only raises a matching public event, and the code that owns the form decides what
' happens. The original sender and arguments are passed on unchanged. A checkbox stores the
' inverse of its state in a saved setting. On load, the captions are read from settings through
' ImpostaLinguaForm.
Option Compare Text

Partial Public Class fCosaVuoiFare

    ''' <summary>
    ''' All five delegates have the same signature as a standard EventHandler; each one types one of
    ''' the events below.
    ''' </summary>
    Public Delegate Sub TeamsValtatroHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub NewOperationHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub OpenGuideHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub OpenOperationHandler(ByVal sender As Object, ByVal e As EventArgs)
    Public Delegate Sub ConfigSerialHandler(ByVal sender As Object, ByVal e As EventArgs)

#Region "Eventi"

#Region "Codice"

    ''' <summary>
    ''' Checking the box stores False and unchecking stores True. Save runs at once, so the choice
    ''' persists even if the form is never closed normally.
    ''' </summary>
    Private Sub cbNonVisualizzarmi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbNonVisualizzarmi.CheckedChanged
        If cbNonVisualizzarmi.Checked Then
            My.Settings.CosaVuoiFare = False
        Else
            My.Settings.CosaVuoiFare = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Raised with the clicked link as sender. If no handler is attached, the click does nothing.
    ''' </summary>
    Public Event NuovaOperazione As NewOperationHandler
    Private Sub lNuovaOperazione_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lNuovaOperazione.Click
        RaiseEvent NuovaOperazione(sender, e)
    End Sub

    Public Event ApriOperazione As OpenOperationHandler
    Private Sub lApriOperazione_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lApriOperazione.Click
        RaiseEvent ApriOperazione(sender, e)
    End Sub
    Public Event SquadreValtatro As TeamsValtatroHandler

    Private Sub lSquadreValtatro_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lSquadreValtatro.Click
        RaiseEvent SquadreValtatro(sender, e)
    End Sub

    Public Event ConfigSeriale As ConfigSerialHandler
    Private Sub lConfigPorta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lConfigPorta.Click
        RaiseEvent ConfigSeriale(sender, e)
    End Sub

    Private Sub lGuida_Click(sender As System.Object, e As System.EventArgs) Handles lGuida.Click
        RaiseEvent ApriGuida(sender, e)
    End Sub
    Public Event ApriGuida As OpenGuideHandler

    ''' <summary>
    ''' Disposes the form as soon as it closes, so this instance cannot be shown again.
    ''' </summary>
    Private Sub fCosaVuoiFare_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub fCosaVuoiFare_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.ImpostaLinguaForm()
    End Sub
#End Region

#End Region

#Region "Metodi"

    ''' <summary>
    ''' Each caption is read from the settings entry named after the form and control. Because this
    ''' method is public, it can be called again to refresh the texts.
    ''' </summary>
    Public Sub ImpostaLinguaForm()
        With My.Settings
            Me.Text = .fCosaVuoiFare
            Me.cbNonVisualizzarmi.Text = .fCosaVuoiFarecbNonVisualizzarmi
            Me.lApriOperazione.Text = .fCosaVuoiFarelApriOperazione
            Me.lConfigPorta.Text = .fCosaVuoiFarelConfigPorta
            Me.lGuida.Text = .fCosaVuoiFarelGuida
            Me.lNuovaOperazione.Text = .fCosaVuoiFarelNuovaOperazione
            Me.lSquadreValtatro.Text = .fCosaVuoiFarelSquadreValtatro
        End With
    End Sub

#End Region

End Class
