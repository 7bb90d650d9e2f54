<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lNomeProdotto = New System.Windows.Forms.Label()
        Me.lVersione = New System.Windows.Forms.Label()
        Me.lStatoRegistrazione = New System.Windows.Forms.Label()
        Me.bOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lNomeProdotto
        '
        Me.lNomeProdotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lNomeProdotto.Location = New System.Drawing.Point(12, 12)
        Me.lNomeProdotto.Name = "lNomeProdotto"
        Me.lNomeProdotto.Size = New System.Drawing.Size(320, 20)
        Me.lNomeProdotto.TabIndex = 0
        Me.lNomeProdotto.Text = "Nome prodotto"
        '
        'lVersione
        '
        Me.lVersione.Location = New System.Drawing.Point(12, 38)
        Me.lVersione.Name = "lVersione"
        Me.lVersione.Size = New System.Drawing.Size(320, 17)
        Me.lVersione.TabIndex = 1
        Me.lVersione.Text = "Versione"
        '
        'lStatoRegistrazione
        '
        Me.lStatoRegistrazione.Location = New System.Drawing.Point(12, 61)
        Me.lStatoRegistrazione.Name = "lStatoRegistrazione"
        Me.lStatoRegistrazione.Size = New System.Drawing.Size(320, 34)
        Me.lStatoRegistrazione.TabIndex = 2
        Me.lStatoRegistrazione.Text = "Stato registrazione"
        '
        'bOk
        '
        Me.bOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bOk.Location = New System.Drawing.Point(257, 104)
        Me.bOk.Name = "bOk"
        Me.bOk.Size = New System.Drawing.Size(75, 23)
        Me.bOk.TabIndex = 3
        Me.bOk.Text = "OK"
        Me.bOk.UseVisualStyleBackColor = True
        '
        'AboutBox
        '
        Me.AcceptButton = Me.bOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bOk
        Me.ClientSize = New System.Drawing.Size(344, 139)
        Me.Controls.Add(Me.bOk)
        Me.Controls.Add(Me.lStatoRegistrazione)
        Me.Controls.Add(Me.lVersione)
        Me.Controls.Add(Me.lNomeProdotto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Informazioni su"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lNomeProdotto As System.Windows.Forms.Label
    Friend WithEvents lVersione As System.Windows.Forms.Label
    Friend WithEvents lStatoRegistrazione As System.Windows.Forms.Label
    Friend WithEvents bOk As System.Windows.Forms.Button
End Class
