<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fCosaVuoiFare
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fCosaVuoiFare))
        Me.cbNonVisualizzarmi = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lGuida = New System.Windows.Forms.Label()
        Me.lConfigPorta = New System.Windows.Forms.Label()
        Me.lSquadreValtatro = New System.Windows.Forms.Label()
        Me.lApriOperazione = New System.Windows.Forms.Label()
        Me.lNuovaOperazione = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbNonVisualizzarmi
        '
        Me.cbNonVisualizzarmi.AutoSize = True
        Me.cbNonVisualizzarmi.Location = New System.Drawing.Point(12, 247)
        Me.cbNonVisualizzarmi.Name = "cbNonVisualizzarmi"
        Me.cbNonVisualizzarmi.Size = New System.Drawing.Size(214, 17)
        Me.cbNonVisualizzarmi.TabIndex = 0
        Me.cbNonVisualizzarmi.Text = "Non chiedermelo più all'avvio del programma"
        Me.cbNonVisualizzarmi.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lGuida)
        Me.GroupBox1.Controls.Add(Me.lConfigPorta)
        Me.GroupBox1.Controls.Add(Me.lSquadreValtatro)
        Me.GroupBox1.Controls.Add(Me.lApriOperazione)
        Me.GroupBox1.Controls.Add(Me.lNuovaOperazione)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 204)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'lGuida
        '
        Me.lGuida.AutoSize = True
        Me.lGuida.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lGuida.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lGuida.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lGuida.Location = New System.Drawing.Point(205, 181)
        Me.lGuida.Name = "lGuida"
        Me.lGuida.Size = New System.Drawing.Size(57, 20)
        Me.lGuida.TabIndex = 4
        Me.lGuida.Text = "Guida"
        '
        'lConfigPorta
        '
        Me.lConfigPorta.AutoSize = True
        Me.lConfigPorta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lConfigPorta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lConfigPorta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lConfigPorta.Location = New System.Drawing.Point(17, 109)
        Me.lConfigPorta.Name = "lConfigPorta"
        Me.lConfigPorta.Size = New System.Drawing.Size(135, 20)
        Me.lConfigPorta.TabIndex = 3
        Me.lConfigPorta.Text = "Config Porta Com"
        '
        'lSquadreValtatro
        '
        Me.lSquadreValtatro.AutoSize = True
        Me.lSquadreValtatro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lSquadreValtatro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSquadreValtatro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lSquadreValtatro.Location = New System.Drawing.Point(17, 77)
        Me.lSquadreValtatro.Name = "lSquadreValtatro"
        Me.lSquadreValtatro.Size = New System.Drawing.Size(118, 20)
        Me.lSquadreValtatro.TabIndex = 2
        Me.lSquadreValtatro.Text = "Squadre Valtatro"
        '
        'lApriOperazione
        '
        Me.lApriOperazione.AutoSize = True
        Me.lApriOperazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lApriOperazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lApriOperazione.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lApriOperazione.Location = New System.Drawing.Point(17, 45)
        Me.lApriOperazione.Name = "lApriOperazione"
        Me.lApriOperazione.Size = New System.Drawing.Size(138, 20)
        Me.lApriOperazione.TabIndex = 1
        Me.lApriOperazione.Text = "Apri Operazione"
        '
        'lNuovaOperazione
        '
        Me.lNuovaOperazione.AutoSize = True
        Me.lNuovaOperazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lNuovaOperazione.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lNuovaOperazione.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lNuovaOperazione.Location = New System.Drawing.Point(17, 16)
        Me.lNuovaOperazione.Name = "lNuovaOperazione"
        Me.lNuovaOperazione.Size = New System.Drawing.Size(156, 20)
        Me.lNuovaOperazione.TabIndex = 0
        Me.lNuovaOperazione.Text = "Nuova Operazione"
        '
        'fCosaVuoiFare
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cbNonVisualizzarmi)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fCosaVuoiFare"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cosa vuoi fare?"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbNonVisualizzarmi As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lApriOperazione As System.Windows.Forms.Label
    Friend WithEvents lNuovaOperazione As System.Windows.Forms.Label
    Friend WithEvents lSquadreValtatro As System.Windows.Forms.Label
    Friend WithEvents lConfigPorta As System.Windows.Forms.Label
    Friend WithEvents lGuida As System.Windows.Forms.Label
End Class
