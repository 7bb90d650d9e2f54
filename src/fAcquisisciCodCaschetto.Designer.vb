<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fAcquisisciCodCaschetto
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fAcquisisciCodCaschetto))
        Me.lStato = New System.Windows.Forms.Label
        Me.bOk = New System.Windows.Forms.Button
        Me.TimerLettura = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lStato
        '
        Me.lStato.Location = New System.Drawing.Point(12, 18)
        Me.lStato.Name = "lStato"
        Me.lStato.Size = New System.Drawing.Size(268, 23)
        Me.lStato.TabIndex = 0
        Me.lStato.Text = "lStato"
        '
        'bOk
        '
        Me.bOk.Enabled = False
        Me.bOk.Location = New System.Drawing.Point(205, 44)
        Me.bOk.Name = "bOk"
        Me.bOk.Size = New System.Drawing.Size(75, 23)
        Me.bOk.TabIndex = 1
        Me.bOk.Text = "OK"
        Me.bOk.UseVisualStyleBackColor = True
        '
        'TimerLettura
        '
        Me.TimerLettura.Interval = 500
        '
        'fAcquisisciCodCaschetto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 75)
        Me.Controls.Add(Me.bOk)
        Me.Controls.Add(Me.lStato)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fAcquisisciCodCaschetto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fAcquisisciCodCaschetto"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lStato As System.Windows.Forms.Label
    Friend WithEvents bOk As System.Windows.Forms.Button
    Friend WithEvents TimerLettura As System.Windows.Forms.Timer
End Class
