<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OccasionalTeamsForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OccasionalTeamsForm))
        Me.lbSquadre = New System.Windows.Forms.ListBox
        Me.SquadreSempliciBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBARF_DataSet = New ApplicationVALTATROChampionsLeague.DBARF_DataSet
        Me.lSquadreOccasionali = New System.Windows.Forms.Label
        Me.gbDatiSq = New System.Windows.Forms.GroupBox
        Me.dgvOperatoriValtatro = New System.Windows.Forms.DataGridView
        Me.ColSelezionaOp = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColNomeOpOccasionale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCodOpOccasionale = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCodSquadra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCodOpValtatro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCodCaschetto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lTabellaOper = New System.Windows.Forms.Label
        Me.dgvSquadreValtatro = New System.Windows.Forms.DataGridView
        Me.ColSelezionaSq = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.ColNomeSquadreValtatro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCodSquadraValtatro = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SquadreValtatroBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBARF_DataSet_Valtatro = New ApplicationVALTATROChampionsLeague.DBARF_DataSet
        Me.lTabellaSqValtatro = New System.Windows.Forms.Label
        Me.bAnnulla = New System.Windows.Forms.Button
        Me.bSalva = New System.Windows.Forms.Button
        Me.lNoteSq = New System.Windows.Forms.Label
        Me.tbNote = New System.Windows.Forms.TextBox
        Me.lNomeSq = New System.Windows.Forms.Label
        Me.tbNomeSq = New System.Windows.Forms.TextBox
        Me.bNuovaSq = New System.Windows.Forms.Button
        Me.bCancSq = New System.Windows.Forms.Button
        Me.SquadreSempliciTA = New SquadreValtatroTableAdapter
        Me.SquadreValtatroTA = New SquadreValtatroTableAdapter
        CType(Me.SquadreSempliciBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatiSq.SuspendLayout()
        CType(Me.dgvOperatoriValtatro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSquadreValtatro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SquadreValtatroBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBARF_DataSet_Valtatro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbSquadre
        '
        Me.lbSquadre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbSquadre.DataSource = Me.SquadreSempliciBindingSource
        Me.lbSquadre.DisplayMember = "Nome"
        Me.lbSquadre.FormattingEnabled = True
        Me.lbSquadre.Location = New System.Drawing.Point(12, 25)
        Me.lbSquadre.Name = "lbSquadre"
        Me.lbSquadre.Size = New System.Drawing.Size(191, 368)
        Me.lbSquadre.TabIndex = 1
        Me.lbSquadre.ValueMember = "CodSquadra"
        '
        'SquadreSempliciBindingSource
        '
        Me.SquadreSempliciBindingSource.DataMember = "SquadreValtatro"
        Me.SquadreSempliciBindingSource.DataSource = Me.DBARF_DataSet
        '
        'DBARF_DataSet
        '
        Me.DBARF_DataSet.DataSetName = "DBARF_DataSet"
        Me.DBARF_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lSquadreOccasionali
        '
        Me.lSquadreOccasionali.AutoSize = True
        Me.lSquadreOccasionali.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lSquadreOccasionali.Location = New System.Drawing.Point(9, 9)
        Me.lSquadreOccasionali.Name = "lSquadreOccasionali"
        Me.lSquadreOccasionali.Size = New System.Drawing.Size(54, 13)
        Me.lSquadreOccasionali.TabIndex = 0
        Me.lSquadreOccasionali.Text = "Eventuali"
        '
        'gbDatiSq
        '
        Me.gbDatiSq.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbDatiSq.Controls.Add(Me.dgvOperatoriValtatro)
        Me.gbDatiSq.Controls.Add(Me.lTabellaOper)
        Me.gbDatiSq.Controls.Add(Me.dgvSquadreValtatro)
        Me.gbDatiSq.Controls.Add(Me.lTabellaSqValtatro)
        Me.gbDatiSq.Controls.Add(Me.bAnnulla)
        Me.gbDatiSq.Controls.Add(Me.bSalva)
        Me.gbDatiSq.Controls.Add(Me.lNoteSq)
        Me.gbDatiSq.Controls.Add(Me.tbNote)
        Me.gbDatiSq.Controls.Add(Me.lNomeSq)
        Me.gbDatiSq.Controls.Add(Me.tbNomeSq)
        Me.gbDatiSq.Enabled = False
        Me.gbDatiSq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbDatiSq.Location = New System.Drawing.Point(219, 12)
        Me.gbDatiSq.Name = "gbDatiSq"
        Me.gbDatiSq.Size = New System.Drawing.Size(565, 426)
        Me.gbDatiSq.TabIndex = 4
        Me.gbDatiSq.TabStop = False
        Me.gbDatiSq.Text = "Dati Squadra Occasionale"
        '
        'dgvOperatoriValtatro
        '
        Me.dgvOperatoriValtatro.AllowUserToAddRows = False
        Me.dgvOperatoriValtatro.AllowUserToDeleteRows = False
        Me.dgvOperatoriValtatro.AllowUserToResizeRows = False
        Me.dgvOperatoriValtatro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvOperatoriValtatro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOperatoriValtatro.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSelezionaOp, Me.ColNomeOpOccasionale, Me.ColCodOpOccasionale, Me.ColCodSquadra, Me.ColCodOpValtatro, Me.ColCodCaschetto})
        Me.dgvOperatoriValtatro.Location = New System.Drawing.Point(300, 84)
        Me.dgvOperatoriValtatro.Name = "dgvOperatoriValtatro"
        Me.dgvOperatoriValtatro.RowHeadersVisible = False
        Me.dgvOperatoriValtatro.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvOperatoriValtatro.Size = New System.Drawing.Size(257, 239)
        Me.dgvOperatoriValtatro.TabIndex = 17
        '
        'ColSelezionaOp
        '
        Me.ColSelezionaOp.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColSelezionaOp.HeaderText = "Seleziona"
        Me.ColSelezionaOp.Name = "ColSelezionaOp"
        Me.ColSelezionaOp.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSelezionaOp.Width = 59
        '
        'ColNomeOpOccasionale
        '
        Me.ColNomeOpOccasionale.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNomeOpOccasionale.HeaderText = "Operatori"
        Me.ColNomeOpOccasionale.Name = "ColNomeOpOccasionale"
        '
        'ColCodOpOccasionale
        '
        Me.ColCodOpOccasionale.HeaderText = "CodSquadra"
        Me.ColCodOpOccasionale.Name = "ColCodOpOccasionale"
        Me.ColCodOpOccasionale.Visible = False
        '
        'ColCodSquadra
        '
        Me.ColCodSquadra.HeaderText = StringResources.ResolveString(803240169)
        Me.ColCodSquadra.Name = "ColCodSquadra"
        Me.ColCodSquadra.Visible = False
        '
        'ColCodOpValtatro
        '
        Me.ColCodOpValtatro.HeaderText = "CodOpValtatro"
        Me.ColCodOpValtatro.Name = "ColCodOpValtatro"
        Me.ColCodOpValtatro.Visible = False
        '
        'ColCodCaschetto
        '
        Me.ColCodCaschetto.HeaderText = "CodCaschetto"
        Me.ColCodCaschetto.Name = "ColCodCaschetto"
        Me.ColCodCaschetto.Visible = False
        '
        'lTabellaOper
        '
        Me.lTabellaOper.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lTabellaOper.AutoSize = True
        Me.lTabellaOper.Location = New System.Drawing.Point(297, 68)
        Me.lTabellaOper.Name = "lTabellaOper"
        Me.lTabellaOper.Size = New System.Drawing.Size(50, 13)
        Me.lTabellaOper.TabIndex = 16
        Me.lTabellaOper.Text = "Operatori"
        '
        'dgvSquadreValtatro
        '
        Me.dgvSquadreValtatro.AllowUserToAddRows = False
        Me.dgvSquadreValtatro.AllowUserToDeleteRows = False
        Me.dgvSquadreValtatro.AllowUserToResizeRows = False
        Me.dgvSquadreValtatro.AutoGenerateColumns = False
        Me.dgvSquadreValtatro.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSquadreValtatro.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSelezionaSq, Me.ColNomeSquadreValtatro, Me.ColCodSquadraValtatro})
        Me.dgvSquadreValtatro.DataSource = Me.SquadreValtatroBindingSource
        Me.dgvSquadreValtatro.Location = New System.Drawing.Point(9, 84)
        Me.dgvSquadreValtatro.Name = "dgvSquadreValtatro"
        Me.dgvSquadreValtatro.RowHeadersVisible = False
        Me.dgvSquadreValtatro.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvSquadreValtatro.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvSquadreValtatro.Size = New System.Drawing.Size(257, 239)
        Me.dgvSquadreValtatro.TabIndex = 14
        '
        'ColSelezionaSq
        '
        Me.ColSelezionaSq.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColSelezionaSq.HeaderText = "Seleziona"
        Me.ColSelezionaSq.Name = "ColSelezionaSq"
        Me.ColSelezionaSq.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColSelezionaSq.Width = 59
        '
        'ColNomeSquadreValtatro
        '
        Me.ColNomeSquadreValtatro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNomeSquadreValtatro.DataPropertyName = "Nome"
        Me.ColNomeSquadreValtatro.HeaderText = "Nome"
        Me.ColNomeSquadreValtatro.Name = "ColNomeSquadreValtatro"
        Me.ColNomeSquadreValtatro.ReadOnly = True
        '
        'ColCodSquadraValtatro
        '
        Me.ColCodSquadraValtatro.DataPropertyName = "CodSquadra"
        Me.ColCodSquadraValtatro.HeaderText = "CodSquadra"
        Me.ColCodSquadraValtatro.Name = "ColCodSquadraValtatro"
        Me.ColCodSquadraValtatro.Visible = False
        '
        'SquadreValtatroBindingSource
        '
        Me.SquadreValtatroBindingSource.DataMember = "SquadreValtatro"
        Me.SquadreValtatroBindingSource.DataSource = Me.DBARF_DataSet_Valtatro
        '
        'DBARF_DataSet_Valtatro
        '
        Me.DBARF_DataSet_Valtatro.DataSetName = "DBARF_DataSet"
        Me.DBARF_DataSet_Valtatro.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lTabellaSqValtatro
        '
        Me.lTabellaSqValtatro.AutoSize = True
        Me.lTabellaSqValtatro.Location = New System.Drawing.Point(6, 68)
        Me.lTabellaSqValtatro.Name = "lTabellaSqValtatro"
        Me.lTabellaSqValtatro.Size = New System.Drawing.Size(63, 13)
        Me.lTabellaSqValtatro.TabIndex = 13
        Me.lTabellaSqValtatro.Text = "Squadre"
        '
        'bAnnulla
        '
        Me.bAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bAnnulla.Enabled = False
        Me.bAnnulla.Location = New System.Drawing.Point(482, 397)
        Me.bAnnulla.Name = "bAnnulla"
        Me.bAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.bAnnulla.TabIndex = 12
        Me.bAnnulla.Text = "Annulla"
        Me.bAnnulla.UseVisualStyleBackColor = True
        '
        'bSalva
        '
        Me.bSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bSalva.Enabled = False
        Me.bSalva.Location = New System.Drawing.Point(392, 397)
        Me.bSalva.Name = "bSalva"
        Me.bSalva.Size = New System.Drawing.Size(75, 23)
        Me.bSalva.TabIndex = 11
        Me.bSalva.Text = "Ok"
        Me.bSalva.UseVisualStyleBackColor = True
        '
        'lNoteSq
        '
        Me.lNoteSq.AutoSize = True
        Me.lNoteSq.Location = New System.Drawing.Point(6, 341)
        Me.lNoteSq.Name = "lNoteSq"
        Me.lNoteSq.Size = New System.Drawing.Size(30, 13)
        Me.lNoteSq.TabIndex = 9
        Me.lNoteSq.Text = "Note"
        '
        'tbNote
        '
        Me.tbNote.AcceptsReturn = True
        Me.tbNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNote.Location = New System.Drawing.Point(9, 357)
        Me.tbNote.Multiline = True
        Me.tbNote.Name = "tbNote"
        Me.tbNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbNote.Size = New System.Drawing.Size(256, 63)
        Me.tbNote.TabIndex = 10
        '
        'lNomeSq
        '
        Me.lNomeSq.AutoSize = True
        Me.lNomeSq.Location = New System.Drawing.Point(6, 20)
        Me.lNomeSq.Name = "lNomeSq"
        Me.lNomeSq.Size = New System.Drawing.Size(35, 13)
        Me.lNomeSq.TabIndex = 0
        Me.lNomeSq.Text = "Nome"
        '
        'tbNomeSq
        '
        Me.tbNomeSq.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.tbNomeSq.Location = New System.Drawing.Point(9, 36)
        Me.tbNomeSq.Name = "tbNomeSq"
        Me.tbNomeSq.Size = New System.Drawing.Size(257, 20)
        Me.tbNomeSq.TabIndex = 1
        '
        'bNuovaSq
        '
        Me.bNuovaSq.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bNuovaSq.Location = New System.Drawing.Point(12, 419)
        Me.bNuovaSq.Name = "bNuovaSq"
        Me.bNuovaSq.Size = New System.Drawing.Size(75, 23)
        Me.bNuovaSq.TabIndex = 2
        Me.bNuovaSq.Text = "Nuova"
        Me.bNuovaSq.UseVisualStyleBackColor = True
        '
        'bCancSq
        '
        Me.bCancSq.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bCancSq.Location = New System.Drawing.Point(128, 419)
        Me.bCancSq.Name = "bCancSq"
        Me.bCancSq.Size = New System.Drawing.Size(75, 23)
        Me.bCancSq.TabIndex = 3
        Me.bCancSq.Text = "Cancella"
        Me.bCancSq.UseVisualStyleBackColor = True
        '
        'SquadreSempliciTA
        '
        Me.SquadreSempliciTA.ClearBeforeFill = True
        '
        'SquadreValtatroTA
        '
        Me.SquadreValtatroTA.ClearBeforeFill = True
        '
        'OccasionalTeamsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(804, 461)
        Me.Controls.Add(Me.bCancSq)
        Me.Controls.Add(Me.bNuovaSq)
        Me.Controls.Add(Me.gbDatiSq)
        Me.Controls.Add(Me.lSquadreOccasionali)
        Me.Controls.Add(Me.lbSquadre)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ValtatroSquadreOccasionali"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Squadre Occasionali"
        CType(Me.SquadreSempliciBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatiSq.ResumeLayout(False)
        Me.gbDatiSq.PerformLayout()
        CType(Me.dgvOperatoriValtatro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSquadreValtatro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SquadreValtatroBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBARF_DataSet_Valtatro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SquadreSempliciBindingSource.Sort = "Nome"
        Me.SquadreValtatroBindingSource.Sort = "Nome"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSquadre As System.Windows.Forms.ListBox
    Friend WithEvents lSquadreOccasionali As System.Windows.Forms.Label
    Friend WithEvents gbDatiSq As System.Windows.Forms.GroupBox
    Friend WithEvents lNomeSq As System.Windows.Forms.Label
    Friend WithEvents tbNomeSq As System.Windows.Forms.TextBox
    Friend WithEvents lNoteSq As System.Windows.Forms.Label
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents bNuovaSq As System.Windows.Forms.Button
    Friend WithEvents bCancSq As System.Windows.Forms.Button
    Friend WithEvents bAnnulla As System.Windows.Forms.Button
    Friend WithEvents bSalva As System.Windows.Forms.Button
    Friend WithEvents TimerLettura As System.Windows.Forms.Timer
    Friend WithEvents dgvSquadreValtatro As System.Windows.Forms.DataGridView
    Friend WithEvents lTabellaSqValtatro As System.Windows.Forms.Label
    Friend WithEvents lTabellaOper As System.Windows.Forms.Label
    Friend WithEvents dgvOperatoriValtatro As System.Windows.Forms.DataGridView
    Friend WithEvents DBARF_DataSet As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents SquadreSempliciBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SquadreSempliciTA As SquadreValtatroTableAdapter
    Friend WithEvents SquadreValtatroBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SquadreValtatroTA As SquadreValtatroTableAdapter
    Friend WithEvents DBARF_DataSet_Valtatro As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents ColSelezionaOp As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColNomeOpOccasionale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCodOpOccasionale As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCodSquadra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCodOpValtatro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCodCaschetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSelezionaSq As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ColNomeSquadreValtatro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCodSquadraValtatro As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
