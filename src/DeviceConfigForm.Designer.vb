<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeviceConfigForm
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
        Me.dgvCaschetti = New System.Windows.Forms.DataGridView
        Me.ColOperatore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCaschetto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColData = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColColpi = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColIdOperatore = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lStato = New System.Windows.Forms.Label
        Me.bChiudi = New System.Windows.Forms.Button
        Me.TimerLettura = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgvCaschetti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCaschetti
        '
        Me.dgvCaschetti.AllowUserToAddRows = False
        Me.dgvCaschetti.AllowUserToDeleteRows = False
        Me.dgvCaschetti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCaschetti.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvCaschetti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCaschetti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColOperatore, Me.ColCaschetto, Me.ColData, Me.ColColpi, Me.ColIdOperatore})
        Me.dgvCaschetti.Location = New System.Drawing.Point(12, 12)
        Me.dgvCaschetti.Name = "dgvCaschetti"
        Me.dgvCaschetti.ReadOnly = True
        Me.dgvCaschetti.RowHeadersVisible = False
        Me.dgvCaschetti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCaschetti.Size = New System.Drawing.Size(420, 200)
        Me.dgvCaschetti.TabIndex = 0
        '
        'ColOperatore
        '
        Me.ColOperatore.HeaderText = "Operatore"
        Me.ColOperatore.Name = "ColOperatore"
        Me.ColOperatore.ReadOnly = True
        '
        'ColCaschetto
        '
        Me.ColCaschetto.HeaderText = "Codice caschetto"
        Me.ColCaschetto.Name = "ColCaschetto"
        Me.ColCaschetto.ReadOnly = True
        '
        'ColData
        '
        Me.ColData.HeaderText = "Data"
        Me.ColData.Name = "ColData"
        Me.ColData.ReadOnly = True
        '
        'ColColpi
        '
        Me.ColColpi.HeaderText = "Colpi"
        Me.ColColpi.Name = "ColColpi"
        Me.ColColpi.ReadOnly = True
        '
        'ColIdOperatore
        '
        Me.ColIdOperatore.HeaderText = "ColIdOperatore"
        Me.ColIdOperatore.Name = "ColIdOperatore"
        Me.ColIdOperatore.ReadOnly = True
        Me.ColIdOperatore.Visible = False
        '
        'lStato
        '
        Me.lStato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lStato.Location = New System.Drawing.Point(12, 222)
        Me.lStato.Name = "lStato"
        Me.lStato.Size = New System.Drawing.Size(333, 23)
        Me.lStato.TabIndex = 1
        Me.lStato.Text = "lStato"
        '
        'bChiudi
        '
        Me.bChiudi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bChiudi.Location = New System.Drawing.Point(357, 222)
        Me.bChiudi.Name = "bChiudi"
        Me.bChiudi.Size = New System.Drawing.Size(75, 23)
        Me.bChiudi.TabIndex = 2
        Me.bChiudi.Text = "Chiudi"
        Me.bChiudi.UseVisualStyleBackColor = True
        '
        'TimerLettura
        '
        Me.TimerLettura.Interval = 500
        '
        'DeviceConfigForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bChiudi
        Me.ClientSize = New System.Drawing.Size(444, 257)
        Me.Controls.Add(Me.bChiudi)
        Me.Controls.Add(Me.lStato)
        Me.Controls.Add(Me.dgvCaschetti)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DeviceConfigForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "DeviceConfigForm"
        CType(Me.dgvCaschetti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCaschetti As System.Windows.Forms.DataGridView
    Friend WithEvents ColOperatore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCaschetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColData As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColColpi As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIdOperatore As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lStato As System.Windows.Forms.Label
    Friend WithEvents bChiudi As System.Windows.Forms.Button
    Friend WithEvents TimerLettura As System.Windows.Forms.Timer
End Class
