<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
<Global.System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class fRegistrazione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fRegistrazione))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.bOk = New System.Windows.Forms.Button
        Me.bAnnulla = New System.Windows.Forms.Button
        Me.tbCodAttivazione = New System.Windows.Forms.TextBox
        Me.lCodProdotto = New System.Windows.Forms.Label
        Me.lCodAttivazione = New System.Windows.Forms.Label
        Me.tbCodProdotto = New System.Windows.Forms.TextBox
        Me.lStato = New System.Windows.Forms.Label
        Me.lNotaBene = New System.Windows.Forms.Label
        Me.tbInfoReg = New System.Windows.Forms.TextBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.bOk, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.bAnnulla, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(349, 332)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'bOk
        '
        Me.bOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bOk.Enabled = False
        Me.bOk.Location = New System.Drawing.Point(3, 3)
        Me.bOk.Name = "bOk"
        Me.bOk.Size = New System.Drawing.Size(67, 23)
        Me.bOk.TabIndex = 0
        Me.bOk.Text = "Ok"
        '
        'bAnnulla
        '
        Me.bAnnulla.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.bAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bAnnulla.Location = New System.Drawing.Point(76, 3)
        Me.bAnnulla.Name = "bAnnulla"
        Me.bAnnulla.Size = New System.Drawing.Size(67, 23)
        Me.bAnnulla.TabIndex = 1
        Me.bAnnulla.Text = "Annulla"
        '
        'tbCodAttivazione
        '
        Me.tbCodAttivazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbCodAttivazione.Location = New System.Drawing.Point(24, 212)
        Me.tbCodAttivazione.Name = "tbCodAttivazione"
        Me.tbCodAttivazione.Size = New System.Drawing.Size(399, 20)
        Me.tbCodAttivazione.TabIndex = 5
        '
        'lCodProdotto
        '
        Me.lCodProdotto.AutoSize = True
        Me.lCodProdotto.Location = New System.Drawing.Point(21, 157)
        Me.lCodProdotto.Name = "lCodProdotto"
        Me.lCodProdotto.Size = New System.Drawing.Size(85, 13)
        Me.lCodProdotto.TabIndex = 2
        Me.lCodProdotto.Text = "Codice prodotto"
        '
        'lCodAttivazione
        '
        Me.lCodAttivazione.AutoSize = True
        Me.lCodAttivazione.Location = New System.Drawing.Point(21, 196)
        Me.lCodAttivazione.Name = "lCodAttivazione"
        Me.lCodAttivazione.Size = New System.Drawing.Size(168, 13)
        Me.lCodAttivazione.TabIndex = 4
        Me.lCodAttivazione.Text = "Inserire codice di autorizzazione"
        '
        'tbCodProdotto
        '
        Me.tbCodProdotto.Location = New System.Drawing.Point(24, 173)
        Me.tbCodProdotto.Multiline = True
        Me.tbCodProdotto.Name = "tbCodProdotto"
        Me.tbCodProdotto.ReadOnly = True
        Me.tbCodProdotto.Size = New System.Drawing.Size(399, 20)
        Me.tbCodProdotto.TabIndex = 3
        '
        'lStato
        '
        Me.lStato.AutoSize = True
        Me.lStato.Location = New System.Drawing.Point(21, 244)
        Me.lStato.Name = "lStato"
        Me.lStato.Size = New System.Drawing.Size(22, 13)
        Me.lStato.TabIndex = 6
        Me.lStato.Text = "Aut"
        '
        'lNotaBene
        '
        Me.lNotaBene.AutoSize = True
        Me.lNotaBene.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNotaBene.Location = New System.Drawing.Point(21, 277)
        Me.lNotaBene.Name = "lNotaBene"
        Me.lNotaBene.Size = New System.Drawing.Size(458, 39)
        Me.lNotaBene.TabIndex = 8
        Me.lNotaBene.Text = "Nota Bene: in caso di problemi con l'autorizzazione contattare l'assistenza duran" & _
            "te l'orario di apertura dell'ufficio. La licenza è legata al codice di autorizzaz" & _
            "ione fornito."
        '
        'tbInfoReg
        '
        Me.tbInfoReg.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.tbInfoReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbInfoReg.ForeColor = System.Drawing.Color.Goldenrod
        Me.tbInfoReg.Location = New System.Drawing.Point(24, 12)
        Me.tbInfoReg.Multiline = True
        Me.tbInfoReg.Name = "tbInfoReg"
        Me.tbInfoReg.Size = New System.Drawing.Size(468, 130)
        Me.tbInfoReg.TabIndex = 9
        Me.tbInfoReg.Text = resources.GetString("tbInfoReg.Text")
        '
        'fRegistrazione
        '
        Me.AcceptButton = Me.bOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(507, 373)
        Me.Controls.Add(Me.tbInfoReg)
        Me.Controls.Add(Me.lNotaBene)
        Me.Controls.Add(Me.lStato)
        Me.Controls.Add(Me.tbCodProdotto)
        Me.Controls.Add(Me.lCodAttivazione)
        Me.Controls.Add(Me.lCodProdotto)
        Me.Controls.Add(Me.tbCodAttivazione)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fRegistrazione"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Autorizzazione versione"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents bOk As System.Windows.Forms.Button
    Friend WithEvents bAnnulla As System.Windows.Forms.Button
    Friend WithEvents tbCodAttivazione As TextBox
    Friend WithEvents lCodProdotto As Label
    Friend WithEvents lCodAttivazione As Label
    Friend WithEvents tbCodProdotto As TextBox
    Friend WithEvents lStato As Label
    Friend WithEvents lNotaBene As Label
    Friend WithEvents tbInfoReg As TextBox
End Class
