<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MunicipalityManagerForm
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

    'NOTA: la procedura che segue è richiesta da Windows Form Designer
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MunicipalityManagerForm))
        Me.MunicipalitiesGrid = New System.Windows.Forms.DataGridView()
        Me.MunicipalityNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MunicipalityIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvincesGrid = New System.Windows.Forms.DataGridView()
        Me.ProvinceIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvinceNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvinceBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSet = New ApplicationVALTATROChampionsLeague.DBARF_DataSet()
        Me.HamletsGrid = New System.Windows.Forms.DataGridView()
        Me.HamletNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HamletIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvincesLabel = New System.Windows.Forms.Label()
        Me.MunicipalitiesLabel = New System.Windows.Forms.Label()
        Me.HamletsLabel = New System.Windows.Forms.Label()
        Me.StreetsLabel = New System.Windows.Forms.Label()
        Me.StreetsGrid = New System.Windows.Forms.DataGridView()
        Me.StreetColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DescriptionColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HamletColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.StreetIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProvinceAdapter = New ProvinceTableAdapter()
        CType(Me.MunicipalitiesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvincesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProvinceBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HamletsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StreetsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MunicipalitiesGrid
        '
        Me.MunicipalitiesGrid.AllowUserToAddRows = False
        Me.MunicipalitiesGrid.AllowUserToDeleteRows = False
        Me.MunicipalitiesGrid.AllowUserToResizeColumns = False
        Me.MunicipalitiesGrid.AllowUserToResizeRows = False
        Me.MunicipalitiesGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MunicipalitiesGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MunicipalitiesGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MunicipalityNameColumn, Me.MunicipalityIdColumn})
        Me.MunicipalitiesGrid.Location = New System.Drawing.Point(423, 34)
        Me.MunicipalitiesGrid.MultiSelect = False
        Me.MunicipalitiesGrid.Name = "dgvComuni"
        Me.MunicipalitiesGrid.ReadOnly = True
        Me.MunicipalitiesGrid.Size = New System.Drawing.Size(439, 230)
        Me.MunicipalitiesGrid.TabIndex = 3
        '
        'MunicipalityNameColumn
        '
        Me.MunicipalityNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MunicipalityNameColumn.HeaderText = "Denominazione"
        Me.MunicipalityNameColumn.Name = "ColDenominazioneComune"
        Me.MunicipalityNameColumn.ReadOnly = True
        '
        'MunicipalityIdColumn
        '
        Me.MunicipalityIdColumn.HeaderText = "Frazione/Comune"
        Me.MunicipalityIdColumn.Name = "ColIDComune"
        Me.MunicipalityIdColumn.ReadOnly = True
        Me.MunicipalityIdColumn.Visible = False
        '
        'ProvincesGrid
        '
        Me.ProvincesGrid.AllowUserToAddRows = False
        Me.ProvincesGrid.AllowUserToDeleteRows = False
        Me.ProvincesGrid.AllowUserToResizeColumns = False
        Me.ProvincesGrid.AllowUserToResizeRows = False
        Me.ProvincesGrid.AutoGenerateColumns = False
        Me.ProvincesGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ProvincesGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ProvinceIdColumn, Me.ProvinceNameColumn})
        Me.ProvincesGrid.DataSource = Me.ProvinceBindingSource
        Me.ProvincesGrid.Location = New System.Drawing.Point(28, 34)
        Me.ProvincesGrid.MultiSelect = False
        Me.ProvincesGrid.Name = "dgvProvince"
        Me.ProvincesGrid.ReadOnly = True
        Me.ProvincesGrid.Size = New System.Drawing.Size(374, 230)
        Me.ProvincesGrid.TabIndex = 1
        '
        'ProvinceIdColumn
        '
        Me.ProvinceIdColumn.DataPropertyName = "ID_Provincia"
        Me.ProvinceIdColumn.HeaderText = "ID_Provincia"
        Me.ProvinceIdColumn.Name = "ColIDProvincia"
        Me.ProvinceIdColumn.ReadOnly = True
        Me.ProvinceIdColumn.Visible = False
        '
        'ProvinceNameColumn
        '
        Me.ProvinceNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ProvinceNameColumn.DataPropertyName = "Denominazione"
        Me.ProvinceNameColumn.HeaderText = "Denominazione"
        Me.ProvinceNameColumn.Name = "ColDenominazione"
        Me.ProvinceNameColumn.ReadOnly = True
        '
        'ProvinceBindingSource
        '
        Me.ProvinceBindingSource.DataMember = "province"
        Me.ProvinceBindingSource.DataSource = Me.DataSet
        Me.ProvinceBindingSource.Filter = "sigla IN ('FC', 'RA')"
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "DBARF_DataSet"
        Me.DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'HamletsGrid
        '
        Me.HamletsGrid.AllowUserToResizeColumns = False
        Me.HamletsGrid.AllowUserToResizeRows = False
        Me.HamletsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.HamletsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HamletNameColumn, Me.HamletIdColumn})
        Me.HamletsGrid.Enabled = False
        Me.HamletsGrid.Location = New System.Drawing.Point(28, 295)
        Me.HamletsGrid.MultiSelect = False
        Me.HamletsGrid.Name = "dgvFrazioni"
        Me.HamletsGrid.Size = New System.Drawing.Size(240, 230)
        Me.HamletsGrid.TabIndex = 5
        '
        'HamletNameColumn
        '
        Me.HamletNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HamletNameColumn.HeaderText = "Denominazione"
        Me.HamletNameColumn.Name = "ColDenominazioneFP"
        '
        'HamletIdColumn
        '
        Me.HamletIdColumn.HeaderText = "Frazione/Comune"
        Me.HamletIdColumn.Name = "ColIDFrazione"
        Me.HamletIdColumn.Visible = False
        '
        'ProvincesLabel
        '
        Me.ProvincesLabel.AutoSize = True
        Me.ProvincesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProvincesLabel.Location = New System.Drawing.Point(25, 15)
        Me.ProvincesLabel.Name = "Label1"
        Me.ProvincesLabel.Size = New System.Drawing.Size(69, 16)
        Me.ProvincesLabel.TabIndex = 0
        Me.ProvincesLabel.Text = "Province"
        '
        'MunicipalitiesLabel
        '
        Me.MunicipalitiesLabel.AutoSize = True
        Me.MunicipalitiesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MunicipalitiesLabel.Location = New System.Drawing.Point(420, 15)
        Me.MunicipalitiesLabel.Name = "Label2"
        Me.MunicipalitiesLabel.Size = New System.Drawing.Size(59, 16)
        Me.MunicipalitiesLabel.TabIndex = 2
        Me.MunicipalitiesLabel.Text = "Comuni"
        '
        'HamletsLabel
        '
        Me.HamletsLabel.AutoSize = True
        Me.HamletsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HamletsLabel.Location = New System.Drawing.Point(25, 276)
        Me.HamletsLabel.Name = "Label3"
        Me.HamletsLabel.Size = New System.Drawing.Size(108, 16)
        Me.HamletsLabel.TabIndex = 4
        Me.HamletsLabel.Text = "Unità geografiche"
        '
        'StreetsLabel
        '
        Me.StreetsLabel.AutoSize = True
        Me.StreetsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StreetsLabel.Location = New System.Drawing.Point(289, 276)
        Me.StreetsLabel.Name = "Label4"
        Me.StreetsLabel.Size = New System.Drawing.Size(31, 16)
        Me.StreetsLabel.TabIndex = 6
        Me.StreetsLabel.Text = "Vie"
        '
        'StreetsGrid
        '
        Me.StreetsGrid.AllowUserToResizeColumns = False
        Me.StreetsGrid.AllowUserToResizeRows = False
        Me.StreetsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StreetsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.StreetsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.StreetColumn, Me.DescriptionColumn, Me.HamletColumn, Me.StreetIdColumn})
        Me.StreetsGrid.Enabled = False
        Me.StreetsGrid.Location = New System.Drawing.Point(292, 295)
        Me.StreetsGrid.MultiSelect = False
        Me.StreetsGrid.Name = "dgvVie"
        Me.StreetsGrid.Size = New System.Drawing.Size(570, 230)
        Me.StreetsGrid.TabIndex = 7
        '
        'StreetColumn
        '
        Me.StreetColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.StreetColumn.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.ComboBox
        Me.StreetColumn.HeaderText = "Toponimo"
        Me.StreetColumn.Items.AddRange(New Object() {"", "Acciaiolo", "Accademia", "Aeroporto", "Agrello", "Ai Confini", "Aia", "Alsa", "Alzaia", "Amendola", "Angusciola", "Ara", "Area", "Argine", "Baggio", "Bagni", "Bastioni", "Battaglia", "Biagione", "Borgo", "Campo", "Canale", "Cantone", "Capolinea", "Carraia", "Castello", "Cavalcavia"})
        Me.StreetColumn.Name = "ColToponimo"
        Me.StreetColumn.Sorted = True
        Me.StreetColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.StreetColumn.Width = 79
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DescriptionColumn.HeaderText = "Descrizione"
        Me.DescriptionColumn.Name = "ColDescrizione"
        Me.DescriptionColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DescriptionColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HamletColumn
        '
        Me.HamletColumn.HeaderText = "Frazione"
        Me.HamletColumn.Name = "ColFrazione"
        '
        'StreetIdColumn
        '
        Me.StreetIdColumn.HeaderText = "IDVia"
        Me.StreetIdColumn.Name = "ColIDVia"
        Me.StreetIdColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.StreetIdColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.StreetIdColumn.Visible = False
        '
        'ProvinceAdapter
        '
        Me.ProvinceAdapter.ClearBeforeFill = True
        '
        'MunicipalityManagerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(892, 546)
        Me.Controls.Add(Me.StreetsLabel)
        Me.Controls.Add(Me.StreetsGrid)
        Me.Controls.Add(Me.HamletsLabel)
        Me.Controls.Add(Me.MunicipalitiesLabel)
        Me.Controls.Add(Me.ProvincesLabel)
        Me.Controls.Add(Me.HamletsGrid)
        Me.Controls.Add(Me.ProvincesGrid)
        Me.Controls.Add(Me.MunicipalitiesGrid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MunicipalityManagerForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inserimento Province, Comuni, Frazioni, Vie"
        CType(Me.MunicipalitiesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvincesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProvinceBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HamletsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StreetsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProvinceBindingSource.Sort = "Denominazione"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MunicipalitiesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ProvincesGrid As System.Windows.Forms.DataGridView
    Friend WithEvents HamletsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents ProvincesLabel As System.Windows.Forms.Label
    Friend WithEvents MunicipalitiesLabel As System.Windows.Forms.Label
    Friend WithEvents HamletsLabel As System.Windows.Forms.Label
    Friend WithEvents StreetsLabel As System.Windows.Forms.Label
    Friend WithEvents StreetsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents DataSet As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents ProvinceBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ProvinceAdapter As ProvinceTableAdapter
    Friend WithEvents MunicipalityNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MunicipalityIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProvinceIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProvinceNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HamletNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HamletIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StreetColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DescriptionColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HamletColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents StreetIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
