<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StandingsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StandingsForm))
        Me.dgvClassifica = New System.Windows.Forms.DataGridView()
        Me.ColPosizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColSquadra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPunteggio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvClassifica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvClassifica
        '
        Me.dgvClassifica.AllowUserToAddRows = False
        Me.dgvClassifica.AllowUserToDeleteRows = False
        Me.dgvClassifica.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvClassifica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvClassifica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColPosizione, Me.ColSquadra, Me.ColPunteggio})
        Me.dgvClassifica.Location = New System.Drawing.Point(12, 12)
        Me.dgvClassifica.Name = "dgvClassifica"
        Me.dgvClassifica.ReadOnly = True
        Me.dgvClassifica.RowHeadersVisible = False
        Me.dgvClassifica.Size = New System.Drawing.Size(362, 329)
        Me.dgvClassifica.TabIndex = 0
        '
        'ColPosizione
        '
        Me.ColPosizione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColPosizione.HeaderText = "Posizione"
        Me.ColPosizione.Name = "ColPosizione"
        Me.ColPosizione.ReadOnly = True
        Me.ColPosizione.Width = 77
        '
        'ColSquadra
        '
        Me.ColSquadra.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColSquadra.HeaderText = "Squadra"
        Me.ColSquadra.Name = "ColSquadra"
        Me.ColSquadra.ReadOnly = True
        '
        'ColPunteggio
        '
        Me.ColPunteggio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColPunteggio.HeaderText = "Punti"
        Me.ColPunteggio.Name = "ColPunteggio"
        Me.ColPunteggio.ReadOnly = True
        Me.ColPunteggio.Width = 80
        '
        'StandingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(386, 353)
        Me.Controls.Add(Me.dgvClassifica)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Classifica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        CType(Me.dgvClassifica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvClassifica As System.Windows.Forms.DataGridView
    Friend WithEvents ColPosizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSquadra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPunteggio As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
