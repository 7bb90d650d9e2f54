Option Compare Text

''' <summary>
''' Finestra "Informazioni su": nome del programma, versione e stato della registrazione che il
''' form principale le passa.
''' </summary>
Public Class AboutBox

    Private sStatusProdotto As String

    Public Sub New(ByVal statusProdotto As String)
        InitializeComponent()
        sStatusProdotto = statusProdotto
    End Sub

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "Informazioni su " & .Title
            Me.lNomeProdotto.Text = .ProductName
            Me.lVersione.Text = "Versione " & .Version.ToString
        End With
        ' The status is shown as given; an empty status leaves the line blank.
        Me.lStatoRegistrazione.Text = sStatusProdotto
    End Sub

    Private Sub bOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOk.Click
        Me.Close()
    End Sub

End Class
