<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fRiportaErrori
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
    Friend WithEvents bOk As System.Windows.Forms.Button
    Friend WithEvents bAnnulla As System.Windows.Forms.Button
    Friend WithEvents tbMittEmail As System.Windows.Forms.TextBox
    Friend WithEvents tbServerSmtp As System.Windows.Forms.TextBox
    Friend WithEvents tbPwdSmtp As System.Windows.Forms.TextBox
    Friend WithEvents tbUtenteSmtp As System.Windows.Forms.TextBox
    Friend WithEvents lMittenteEmail As System.Windows.Forms.Label
    Friend WithEvents lServerSmtp As System.Windows.Forms.Label
    Friend WithEvents lPasswordSmtp As System.Windows.Forms.Label
    Friend WithEvents lUtenteSmtp As System.Windows.Forms.Label
    Friend WithEvents lRegServizio As System.Windows.Forms.Label
    Friend WithEvents bTest As System.Windows.Forms.Button
    Friend WithEvents lPortaSmtp As System.Windows.Forms.Label
    Friend WithEvents tbPortaSmtp As System.Windows.Forms.TextBox
    Friend WithEvents lPortaPred As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRiportaErrori))
        Me.bOk = New System.Windows.Forms.Button
        Me.bAnnulla = New System.Windows.Forms.Button
        Me.tbMittEmail = New System.Windows.Forms.TextBox
        Me.tbServerSmtp = New System.Windows.Forms.TextBox
        Me.tbPwdSmtp = New System.Windows.Forms.TextBox
        Me.tbUtenteSmtp = New System.Windows.Forms.TextBox
        Me.lMittenteEmail = New System.Windows.Forms.Label
        Me.lServerSmtp = New System.Windows.Forms.Label
        Me.lPasswordSmtp = New System.Windows.Forms.Label
        Me.lUtenteSmtp = New System.Windows.Forms.Label
        Me.lRegServizio = New System.Windows.Forms.Label
        Me.bTest = New System.Windows.Forms.Button
        Me.lPortaSmtp = New System.Windows.Forms.Label
        Me.tbPortaSmtp = New System.Windows.Forms.TextBox
        Me.lPortaPred = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'bOk
        '
        Me.bOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bOk.Location = New System.Drawing.Point(96, 207)
        Me.bOk.Name = "bOk"
        Me.bOk.Size = New System.Drawing.Size(75, 23)
        Me.bOk.TabIndex = 13
        Me.bOk.Text = "ok"
        Me.bOk.UseVisualStyleBackColor = True
        '
        'bAnnulla
        '
        Me.bAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bAnnulla.Location = New System.Drawing.Point(178, 207)
        Me.bAnnulla.Name = "bAnnulla"
        Me.bAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.bAnnulla.TabIndex = 14
        Me.bAnnulla.Text = "cancel"
        Me.bAnnulla.UseVisualStyleBackColor = True
        '
        'tbMittEmail
        '
        Me.tbMittEmail.Location = New System.Drawing.Point(15, 47)
        Me.tbMittEmail.Name = "tbMittEmail"
        Me.tbMittEmail.Size = New System.Drawing.Size(180, 20)
        Me.tbMittEmail.TabIndex = 2
        Me.tbMittEmail.WordWrap = False
        '
        'tbServerSmtp
        '
        Me.tbServerSmtp.Location = New System.Drawing.Point(15, 86)
        Me.tbServerSmtp.Name = "tbServerSmtp"
        Me.tbServerSmtp.Size = New System.Drawing.Size(180, 20)
        Me.tbServerSmtp.TabIndex = 4
        Me.tbServerSmtp.WordWrap = False
        '
        'tbPwdSmtp
        '
        Me.tbPwdSmtp.Location = New System.Drawing.Point(15, 125)
        Me.tbPwdSmtp.Name = "tbPwdSmtp"
        Me.tbPwdSmtp.Size = New System.Drawing.Size(112, 20)
        Me.tbPwdSmtp.TabIndex = 6
        Me.tbPwdSmtp.UseSystemPasswordChar = True
        Me.tbPwdSmtp.WordWrap = False
        '
        'tbUtenteSmtp
        '
        Me.tbUtenteSmtp.Location = New System.Drawing.Point(15, 164)
        Me.tbUtenteSmtp.Name = "tbUtenteSmtp"
        Me.tbUtenteSmtp.Size = New System.Drawing.Size(180, 20)
        Me.tbUtenteSmtp.TabIndex = 11
        Me.tbUtenteSmtp.WordWrap = False
        '
        'lMittenteEmail
        '
        Me.lMittenteEmail.AutoSize = True
        Me.lMittenteEmail.Location = New System.Drawing.Point(12, 31)
        Me.lMittenteEmail.Name = "lMittenteEmail"
        Me.lMittenteEmail.Size = New System.Drawing.Size(72, 13)
        Me.lMittenteEmail.TabIndex = 1
        Me.lMittenteEmail.Text = "mittenteEmail"
        '
        'lServerSmtp
        '
        Me.lServerSmtp.AutoSize = True
        Me.lServerSmtp.Location = New System.Drawing.Point(12, 70)
        Me.lServerSmtp.Name = "lServerSmtp"
        Me.lServerSmtp.Size = New System.Drawing.Size(146, 13)
        Me.lServerSmtp.TabIndex = 3
        Me.lServerSmtp.Text = "mittenteServerEmailSmtp"
        '
        'lPasswordSmtp
        '
        Me.lPasswordSmtp.AutoSize = True
        Me.lPasswordSmtp.Location = New System.Drawing.Point(12, 109)
        Me.lPasswordSmtp.Name = "lPasswordSmtp"
        Me.lPasswordSmtp.Size = New System.Drawing.Size(80, 13)
        Me.lPasswordSmtp.TabIndex = 5
        Me.lPasswordSmtp.Text = "pwdServerSmtp"
        '
        'lUtenteSmtp
        '
        Me.lUtenteSmtp.AutoSize = True
        Me.lUtenteSmtp.Location = New System.Drawing.Point(12, 148)
        Me.lUtenteSmtp.Name = "lUtenteSmtp"
        Me.lUtenteSmtp.Size = New System.Drawing.Size(219, 13)
        Me.lUtenteSmtp.TabIndex = 10
        Me.lUtenteSmtp.Text = "utenteServerSmtp (solo se server lo richiede)"
        '
        'lRegServizio
        '
        Me.lRegServizio.AutoSize = True
        Me.lRegServizio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lRegServizio.Location = New System.Drawing.Point(12, 9)
        Me.lRegServizio.Name = "lRegServizio"
        Me.lRegServizio.Size = New System.Drawing.Size(131, 13)
        Me.lRegServizio.TabIndex = 0
        Me.lRegServizio.Text = "Parametri Servizio Email"
        '
        'bTest
        '
        Me.bTest.Location = New System.Drawing.Point(12, 190)
        Me.bTest.Name = "bTest"
        Me.bTest.Size = New System.Drawing.Size(45, 23)
        Me.bTest.TabIndex = 12
        Me.bTest.Text = "test"
        Me.bTest.UseVisualStyleBackColor = True
        '
        'lPortaSmtp
        '
        Me.lPortaSmtp.AutoSize = True
        Me.lPortaSmtp.Location = New System.Drawing.Point(143, 109)
        Me.lPortaSmtp.Name = "lPortaSmtp"
        Me.lPortaSmtp.Size = New System.Drawing.Size(59, 13)
        Me.lPortaSmtp.TabIndex = 7
        Me.lPortaSmtp.Text = "porta Smtp"
        '
        'tbPortaSmtp
        '
        Me.tbPortaSmtp.Location = New System.Drawing.Point(146, 125)
        Me.tbPortaSmtp.Name = "tbPortaSmtp"
        Me.tbPortaSmtp.Size = New System.Drawing.Size(49, 20)
        Me.tbPortaSmtp.TabIndex = 8
        Me.tbPortaSmtp.Text = "25"
        Me.tbPortaSmtp.WordWrap = False
        '
        'lPortaPred
        '
        Me.lPortaPred.AutoSize = True
        Me.lPortaPred.Location = New System.Drawing.Point(201, 128)
        Me.lPortaPred.Name = "lPortaPred"
        Me.lPortaPred.Size = New System.Drawing.Size(61, 13)
        Me.lPortaPred.TabIndex = 9
        Me.lPortaPred.Text = "(di default)"
        '
        'fRiportaErrori
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(265, 241)
        Me.Controls.Add(Me.lPortaPred)
        Me.Controls.Add(Me.tbPortaSmtp)
        Me.Controls.Add(Me.lPortaSmtp)
        Me.Controls.Add(Me.bTest)
        Me.Controls.Add(Me.lRegServizio)
        Me.Controls.Add(Me.lUtenteSmtp)
        Me.Controls.Add(Me.lPasswordSmtp)
        Me.Controls.Add(Me.lServerSmtp)
        Me.Controls.Add(Me.lMittenteEmail)
        Me.Controls.Add(Me.tbUtenteSmtp)
        Me.Controls.Add(Me.tbPwdSmtp)
        Me.Controls.Add(Me.tbServerSmtp)
        Me.Controls.Add(Me.tbMittEmail)
        Me.Controls.Add(Me.bAnnulla)
        Me.Controls.Add(Me.bOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "fRiportaErrori"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "fRiportaErrori"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
