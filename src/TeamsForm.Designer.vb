<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TeamsForm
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
    'Può essere modificata mediante l'utilizzo di Progettazione Windows Form.
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TeamsForm))
        Me.lbSquadreValtatro = New System.Windows.Forms.ListBox()
        Me.SquadreValtatroBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBARF_DataSet = New ApplicationVALTATROChampionsLeague.DBARF_DataSet()
        Me.lSquadreIscritte = New System.Windows.Forms.Label()
        Me.SquadreValtatroTA = New SquadreValtatroTableAdapter()
        Me.gbDatiSq = New System.Windows.Forms.GroupBox()
        Me.bTestaCaschetto = New System.Windows.Forms.Button()
        Me.bCancOper = New System.Windows.Forms.Button()
        Me.bCancCod = New System.Windows.Forms.Button()
        Me.bAggCod = New System.Windows.Forms.Button()
        Me.dgvOperatori = New System.Windows.Forms.DataGridView()
        Me.ColNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPresenzaCod = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColCodCaschetto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCodOperatore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bAnnulla = New System.Windows.Forms.Button()
        Me.bSalva = New System.Windows.Forms.Button()
        Me.lNoteSq = New System.Windows.Forms.Label()
        Me.tbNote = New System.Windows.Forms.TextBox()
        Me.gbDatiRef = New System.Windows.Forms.GroupBox()
        Me.lNomeRefSq = New System.Windows.Forms.Label()
        Me.tbNomeRef = New System.Windows.Forms.TextBox()
        Me.tbEmailRef = New System.Windows.Forms.TextBox()
        Me.tbCellRef = New System.Windows.Forms.TextBox()
        Me.tbTelRef = New System.Windows.Forms.TextBox()
        Me.lEmailRef = New System.Windows.Forms.Label()
        Me.lCellRef = New System.Windows.Forms.Label()
        Me.lTelRef = New System.Windows.Forms.Label()
        Me.lProvinciaSq = New System.Windows.Forms.Label()
        Me.lComuneSq = New System.Windows.Forms.Label()
        Me.lFrazioneSq = New System.Windows.Forms.Label()
        Me.lIndirizzoSq = New System.Windows.Forms.Label()
        Me.cbProvinceRef = New System.Windows.Forms.ComboBox()
        Me.cbComuniRef = New System.Windows.Forms.ComboBox()
        Me.cbFrazioniRef = New System.Windows.Forms.ComboBox()
        Me.cbVieRef = New System.Windows.Forms.ComboBox()
        Me.lNumOperatoriSq = New System.Windows.Forms.Label()
        Me.NumericUpDownNumOper = New System.Windows.Forms.NumericUpDown()
        Me.lNomeSq = New System.Windows.Forms.Label()
        Me.tbNomeSq = New System.Windows.Forms.TextBox()
        Me.bNuovaSq = New System.Windows.Forms.Button()
        Me.bCancSq = New System.Windows.Forms.Button()
        Me.TimerLettura = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SquadreValtatroBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatiSq.SuspendLayout()
        CType(Me.dgvOperatori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatiRef.SuspendLayout()
        CType(Me.NumericUpDownNumOper, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbSquadreValtatro
        '
        Me.lbSquadreValtatro.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbSquadreValtatro.DataSource = Me.SquadreValtatroBindingSource
        Me.lbSquadreValtatro.DisplayMember = "Nome"
        Me.lbSquadreValtatro.FormattingEnabled = True
        Me.lbSquadreValtatro.Location = New System.Drawing.Point(12, 25)
        Me.lbSquadreValtatro.Name = "lbSquadreValtatro"
        Me.lbSquadreValtatro.Size = New System.Drawing.Size(191, 368)
        Me.lbSquadreValtatro.TabIndex = 1
        Me.lbSquadreValtatro.ValueMember = "IDSquadra"
        '
        'SquadreValtatroBindingSource
        '
        Me.SquadreValtatroBindingSource.DataMember = "SquadreValtatro"
        Me.SquadreValtatroBindingSource.DataSource = Me.DBARF_DataSet
        '
        'DBARF_DataSet
        '
        Me.DBARF_DataSet.DataSetName = "DBARF_DataSet"
        Me.DBARF_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'lSquadreIscritte
        '
        Me.lSquadreIscritte.AutoSize = True
        Me.lSquadreIscritte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lSquadreIscritte.Location = New System.Drawing.Point(9, 9)
        Me.lSquadreIscritte.Name = "lSquadreIscritte"
        Me.lSquadreIscritte.Size = New System.Drawing.Size(97, 13)
        Me.lSquadreIscritte.TabIndex = 0
        Me.lSquadreIscritte.Text = "Squadre iscritte:"
        '
        'SquadreValtatroTA
        '
        Me.SquadreValtatroTA.ClearBeforeFill = True
        '
        'gbDatiSq
        '
        Me.gbDatiSq.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gbDatiSq.Controls.Add(Me.bTestaCaschetto)
        Me.gbDatiSq.Controls.Add(Me.bCancOper)
        Me.gbDatiSq.Controls.Add(Me.bCancCod)
        Me.gbDatiSq.Controls.Add(Me.bAggCod)
        Me.gbDatiSq.Controls.Add(Me.dgvOperatori)
        Me.gbDatiSq.Controls.Add(Me.bAnnulla)
        Me.gbDatiSq.Controls.Add(Me.bSalva)
        Me.gbDatiSq.Controls.Add(Me.lNoteSq)
        Me.gbDatiSq.Controls.Add(Me.tbNote)
        Me.gbDatiSq.Controls.Add(Me.gbDatiRef)
        Me.gbDatiSq.Controls.Add(Me.lNumOperatoriSq)
        Me.gbDatiSq.Controls.Add(Me.NumericUpDownNumOper)
        Me.gbDatiSq.Controls.Add(Me.lNomeSq)
        Me.gbDatiSq.Controls.Add(Me.tbNomeSq)
        Me.gbDatiSq.Enabled = False
        Me.gbDatiSq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gbDatiSq.Location = New System.Drawing.Point(219, 12)
        Me.gbDatiSq.Name = "gbDatiSq"
        Me.gbDatiSq.Size = New System.Drawing.Size(702, 426)
        Me.gbDatiSq.TabIndex = 4
        Me.gbDatiSq.TabStop = False
        Me.gbDatiSq.Text = "Dati della squadra"
        '
        'bTestaCaschetto
        '
        Me.bTestaCaschetto.BackColor = System.Drawing.SystemColors.Control
        Me.bTestaCaschetto.Location = New System.Drawing.Point(591, 226)
        Me.bTestaCaschetto.Name = "bTestaCaschetto"
        Me.bTestaCaschetto.Size = New System.Drawing.Size(106, 23)
        Me.bTestaCaschetto.TabIndex = 8
        Me.bTestaCaschetto.Text = "Canc. codice"
        Me.bTestaCaschetto.UseVisualStyleBackColor = False
        '
        'bCancOper
        '
        Me.bCancOper.Location = New System.Drawing.Point(478, 255)
        Me.bCancOper.Name = "bCancOper"
        Me.bCancOper.Size = New System.Drawing.Size(107, 23)
        Me.bCancOper.TabIndex = 5
        Me.bCancOper.Text = "Annulla"
        Me.bCancOper.UseVisualStyleBackColor = True
        '
        'bCancCod
        '
        Me.bCancCod.Location = New System.Drawing.Point(591, 197)
        Me.bCancCod.Name = "bCancCod"
        Me.bCancCod.Size = New System.Drawing.Size(106, 23)
        Me.bCancCod.TabIndex = 7
        Me.bCancCod.Text = "Agg. codice"
        Me.bCancCod.UseVisualStyleBackColor = True
        '
        'bAggCod
        '
        Me.bAggCod.Location = New System.Drawing.Point(591, 168)
        Me.bAggCod.Name = "bAggCod"
        Me.bAggCod.Size = New System.Drawing.Size(106, 23)
        Me.bAggCod.TabIndex = 6
        Me.bAggCod.Text = "Canc. operatore"
        Me.bAggCod.UseVisualStyleBackColor = True
        '
        'dgvOperatori
        '
        Me.dgvOperatori.AllowUserToAddRows = False
        Me.dgvOperatori.AllowUserToDeleteRows = False
        Me.dgvOperatori.AllowUserToResizeColumns = False
        Me.dgvOperatori.AllowUserToResizeRows = False
        Me.dgvOperatori.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOperatori.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNome, Me.ColPresenzaCod, Me.ColCodCaschetto, Me.ColCodOperatore})
        Me.dgvOperatori.Location = New System.Drawing.Point(357, 13)
        Me.dgvOperatori.MultiSelect = False
        Me.dgvOperatori.Name = "dgvOperatori"
        Me.dgvOperatori.RowHeadersVisible = False
        Me.dgvOperatori.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvOperatori.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvOperatori.Size = New System.Drawing.Size(228, 236)
        Me.dgvOperatori.TabIndex = 4
        '
        'ColNome
        '
        Me.ColNome.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNome.HeaderText = "Nome"
        Me.ColNome.Name = "ColNome"
        '
        'ColPresenzaCod
        '
        Me.ColPresenzaCod.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColPresenzaCod.HeaderText = "Cod."
        Me.ColPresenzaCod.Items.AddRange(New Object() {String.Empty, "Si", "No"})
        Me.ColPresenzaCod.Name = "ColPresenzaCod"
        Me.ColPresenzaCod.ReadOnly = True
        Me.ColPresenzaCod.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColPresenzaCod.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColPresenzaCod.Width = 54
        '
        'ColCodCaschetto
        '
        Me.ColCodCaschetto.HeaderText = "CodCaschetto"
        Me.ColCodCaschetto.Name = "ColCodCaschetto"
        Me.ColCodCaschetto.ReadOnly = True
        Me.ColCodCaschetto.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColCodCaschetto.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColCodCaschetto.Visible = False
        Me.ColCodCaschetto.Width = 35
        '
        'ColCodOperatore
        '
        Me.ColCodOperatore.HeaderText = "CodOperatore"
        Me.ColCodOperatore.Name = "ColCodOperatore"
        Me.ColCodOperatore.Visible = False
        '
        'bAnnulla
        '
        Me.bAnnulla.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bAnnulla.Enabled = False
        Me.bAnnulla.Location = New System.Drawing.Point(621, 397)
        Me.bAnnulla.Name = "bAnnulla"
        Me.bAnnulla.Size = New System.Drawing.Size(75, 23)
        Me.bAnnulla.TabIndex = 12
        Me.bAnnulla.Text = "Canc. oper."
        Me.bAnnulla.UseVisualStyleBackColor = True
        '
        'bSalva
        '
        Me.bSalva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bSalva.Enabled = False
        Me.bSalva.Location = New System.Drawing.Point(531, 397)
        Me.bSalva.Name = "bSalva"
        Me.bSalva.Size = New System.Drawing.Size(75, 23)
        Me.bSalva.TabIndex = 11
        Me.bSalva.Text = "Memorizza"
        Me.bSalva.UseVisualStyleBackColor = True
        '
        'lNoteSq
        '
        Me.lNoteSq.AutoSize = True
        Me.lNoteSq.Location = New System.Drawing.Point(354, 303)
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
        Me.tbNote.Location = New System.Drawing.Point(357, 319)
        Me.tbNote.Multiline = True
        Me.tbNote.Name = "tbNote"
        Me.tbNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.tbNote.Size = New System.Drawing.Size(338, 63)
        Me.tbNote.TabIndex = 10
        '
        'gbDatiRef
        '
        Me.gbDatiRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDatiRef.Controls.Add(Me.lNomeRefSq)
        Me.gbDatiRef.Controls.Add(Me.tbNomeRef)
        Me.gbDatiRef.Controls.Add(Me.tbEmailRef)
        Me.gbDatiRef.Controls.Add(Me.tbCellRef)
        Me.gbDatiRef.Controls.Add(Me.tbTelRef)
        Me.gbDatiRef.Controls.Add(Me.lEmailRef)
        Me.gbDatiRef.Controls.Add(Me.lCellRef)
        Me.gbDatiRef.Controls.Add(Me.lTelRef)
        Me.gbDatiRef.Controls.Add(Me.lProvinciaSq)
        Me.gbDatiRef.Controls.Add(Me.lComuneSq)
        Me.gbDatiRef.Controls.Add(Me.lFrazioneSq)
        Me.gbDatiRef.Controls.Add(Me.lIndirizzoSq)
        Me.gbDatiRef.Controls.Add(Me.cbProvinceRef)
        Me.gbDatiRef.Controls.Add(Me.cbComuniRef)
        Me.gbDatiRef.Controls.Add(Me.cbFrazioniRef)
        Me.gbDatiRef.Controls.Add(Me.cbVieRef)
        Me.gbDatiRef.Location = New System.Drawing.Point(9, 76)
        Me.gbDatiRef.Name = "gbDatiRef"
        Me.gbDatiRef.Size = New System.Drawing.Size(278, 153)
        Me.gbDatiRef.TabIndex = 13
        Me.gbDatiRef.TabStop = False
        Me.gbDatiRef.Text = "Dati del referente"
        '
        'lNomeRefSq
        '
        Me.lNomeRefSq.AutoSize = True
        Me.lNomeRefSq.Location = New System.Drawing.Point(7, 19)
        Me.lNomeRefSq.Name = "lNomeRefSq"
        Me.lNomeRefSq.Size = New System.Drawing.Size(92, 13)
        Me.lNomeRefSq.TabIndex = 0
        Me.lNomeRefSq.Text = "Nome e cognome"
        '
        'tbNomeRef
        '
        Me.tbNomeRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbNomeRef.Location = New System.Drawing.Point(10, 35)
        Me.tbNomeRef.Name = "tbNomeRef"
        Me.tbNomeRef.Size = New System.Drawing.Size(257, 20)
        Me.tbNomeRef.TabIndex = 1
        '
        'tbEmailRef
        '
        Me.tbEmailRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbEmailRef.Location = New System.Drawing.Point(10, 124)
        Me.tbEmailRef.Name = "tbEmailRef"
        Me.tbEmailRef.Size = New System.Drawing.Size(257, 20)
        Me.tbEmailRef.TabIndex = 7
        '
        'tbCellRef
        '
        Me.tbCellRef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbCellRef.Location = New System.Drawing.Point(143, 79)
        Me.tbCellRef.Name = "tbCellRef"
        Me.tbCellRef.Size = New System.Drawing.Size(124, 20)
        Me.tbCellRef.TabIndex = 5
        '
        'tbTelRef
        '
        Me.tbTelRef.Location = New System.Drawing.Point(10, 79)
        Me.tbTelRef.Name = "tbTelRef"
        Me.tbTelRef.Size = New System.Drawing.Size(124, 20)
        Me.tbTelRef.TabIndex = 3
        '
        'lEmailRef
        '
        Me.lEmailRef.AutoSize = True
        Me.lEmailRef.Location = New System.Drawing.Point(7, 108)
        Me.lEmailRef.Name = "lEmailRef"
        Me.lEmailRef.Size = New System.Drawing.Size(32, 13)
        Me.lEmailRef.TabIndex = 6
        Me.lEmailRef.Text = "Email"
        '
        'lCellRef
        '
        Me.lCellRef.AutoSize = True
        Me.lCellRef.Location = New System.Drawing.Point(140, 63)
        Me.lCellRef.Name = "lCellRef"
        Me.lCellRef.Size = New System.Drawing.Size(47, 13)
        Me.lCellRef.TabIndex = 4
        Me.lCellRef.Text = "Tel. fisso"
        '
        'lTelRef
        '
        Me.lTelRef.AutoSize = True
        Me.lTelRef.Location = New System.Drawing.Point(7, 63)
        Me.lTelRef.Name = "lTelRef"
        Me.lTelRef.Size = New System.Drawing.Size(49, 13)
        Me.lTelRef.TabIndex = 2
        Me.lTelRef.Text = "Cell. fisso"
        '
        'lProvinciaSq
        '
        Me.lProvinciaSq.AutoSize = True
        Me.lProvinciaSq.Location = New System.Drawing.Point(6, 170)
        Me.lProvinciaSq.Name = "lProvinciaSq"
        Me.lProvinciaSq.Size = New System.Drawing.Size(54, 13)
        Me.lProvinciaSq.TabIndex = 8
        Me.lProvinciaSq.Text = "Comuni *"
        Me.lProvinciaSq.Visible = False
        '
        'lComuneSq
        '
        Me.lComuneSq.AutoSize = True
        Me.lComuneSq.Location = New System.Drawing.Point(6, 196)
        Me.lComuneSq.Name = "lComuneSq"
        Me.lComuneSq.Size = New System.Drawing.Size(49, 13)
        Me.lComuneSq.TabIndex = 10
        Me.lComuneSq.Text = "Frazioni"
        Me.lComuneSq.Visible = False
        '
        'lFrazioneSq
        '
        Me.lFrazioneSq.AutoSize = True
        Me.lFrazioneSq.Location = New System.Drawing.Point(6, 221)
        Me.lFrazioneSq.Name = "lFrazioneSq"
        Me.lFrazioneSq.Size = New System.Drawing.Size(85, 13)
        Me.lFrazioneSq.TabIndex = 12
        Me.lFrazioneSq.Text = "Indir. e frazione*"
        Me.lFrazioneSq.Visible = False
        '
        'lIndirizzoSq
        '
        Me.lIndirizzoSq.AutoSize = True
        Me.lIndirizzoSq.Location = New System.Drawing.Point(6, 247)
        Me.lIndirizzoSq.Name = "lIndirizzoSq"
        Me.lIndirizzoSq.Size = New System.Drawing.Size(48, 13)
        Me.lIndirizzoSq.TabIndex = 14
        Me.lIndirizzoSq.Text = "Provincia"
        Me.lIndirizzoSq.Visible = False
        '
        'cbProvinceRef
        '
        Me.cbProvinceRef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbProvinceRef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvinceRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProvinceRef.FormattingEnabled = True
        Me.cbProvinceRef.Location = New System.Drawing.Point(101, 167)
        Me.cbProvinceRef.Name = "cbProvinceRef"
        Me.cbProvinceRef.Size = New System.Drawing.Size(227, 21)
        Me.cbProvinceRef.Sorted = True
        Me.cbProvinceRef.TabIndex = 9
        Me.cbProvinceRef.Visible = False
        '
        'cbComuniRef
        '
        Me.cbComuniRef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbComuniRef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbComuniRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbComuniRef.Enabled = False
        Me.cbComuniRef.FormattingEnabled = True
        Me.cbComuniRef.Location = New System.Drawing.Point(101, 193)
        Me.cbComuniRef.Name = "cbComuniRef"
        Me.cbComuniRef.Size = New System.Drawing.Size(227, 21)
        Me.cbComuniRef.Sorted = True
        Me.cbComuniRef.TabIndex = 11
        Me.cbComuniRef.Visible = False
        '
        'cbFrazioniRef
        '
        Me.cbFrazioniRef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbFrazioniRef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbFrazioniRef.DisplayMember = "IDComuneRef"
        Me.cbFrazioniRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFrazioniRef.Enabled = False
        Me.cbFrazioniRef.FormattingEnabled = True
        Me.cbFrazioniRef.Items.AddRange(New Object() {"IDComune"})
        Me.cbFrazioniRef.Location = New System.Drawing.Point(101, 218)
        Me.cbFrazioniRef.Name = "cbFrazioniRef"
        Me.cbFrazioniRef.Size = New System.Drawing.Size(227, 21)
        Me.cbFrazioniRef.Sorted = True
        Me.cbFrazioniRef.TabIndex = 13
        Me.cbFrazioniRef.ValueMember = "IDComuneRef"
        Me.cbFrazioniRef.Visible = False
        '
        'cbVieRef
        '
        Me.cbVieRef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbVieRef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbVieRef.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVieRef.Enabled = False
        Me.cbVieRef.FormattingEnabled = True
        Me.cbVieRef.Location = New System.Drawing.Point(101, 244)
        Me.cbVieRef.Name = "cbVieRef"
        Me.cbVieRef.Size = New System.Drawing.Size(227, 21)
        Me.cbVieRef.Sorted = True
        Me.cbVieRef.TabIndex = 15
        Me.cbVieRef.Visible = False
        '
        'lNumOperatoriSq
        '
        Me.lNumOperatoriSq.AutoSize = True
        Me.lNumOperatoriSq.Location = New System.Drawing.Point(272, 20)
        Me.lNumOperatoriSq.Name = "lNumOperatoriSq"
        Me.lNumOperatoriSq.Size = New System.Drawing.Size(65, 13)
        Me.lNumOperatoriSq.TabIndex = 2
        Me.lNumOperatoriSq.Text = "N° operatori"
        '
        'NumericUpDownNumOper
        '
        Me.NumericUpDownNumOper.Location = New System.Drawing.Point(275, 36)
        Me.NumericUpDownNumOper.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownNumOper.Name = "NumericUpDownNumOper"
        Me.NumericUpDownNumOper.Size = New System.Drawing.Size(63, 20)
        Me.NumericUpDownNumOper.TabIndex = 3
        Me.NumericUpDownNumOper.Value = New Decimal(New Integer() {1, 0, 0, 0})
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
        Me.bNuovaSq.Location = New System.Drawing.Point(12, 409)
        Me.bNuovaSq.Name = "bNuovaSq"
        Me.bNuovaSq.Size = New System.Drawing.Size(75, 23)
        Me.bNuovaSq.TabIndex = 2
        Me.bNuovaSq.Text = "Annulla"
        Me.bNuovaSq.UseVisualStyleBackColor = True
        '
        'bCancSq
        '
        Me.bCancSq.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bCancSq.Location = New System.Drawing.Point(128, 409)
        Me.bCancSq.Name = "bCancSq"
        Me.bCancSq.Size = New System.Drawing.Size(75, 23)
        Me.bCancSq.TabIndex = 3
        Me.bCancSq.Text = "Cancella"
        Me.bCancSq.UseVisualStyleBackColor = True
        '
        'TimerLettura
        '
        Me.TimerLettura.Interval = 500
        '
        'TeamsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(932, 451)
        Me.Controls.Add(Me.bCancSq)
        Me.Controls.Add(Me.bNuovaSq)
        Me.Controls.Add(Me.gbDatiSq)
        Me.Controls.Add(Me.lSquadreIscritte)
        Me.Controls.Add(Me.lbSquadreValtatro)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Squadre_Valtatro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Squadre VALTATRO"
        CType(Me.SquadreValtatroBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatiSq.ResumeLayout(False)
        Me.gbDatiSq.PerformLayout()
        CType(Me.dgvOperatori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatiRef.ResumeLayout(False)
        Me.gbDatiRef.PerformLayout()
        CType(Me.NumericUpDownNumOper, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SquadreValtatroBindingSource.Sort = "Nome"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbSquadreValtatro As System.Windows.Forms.ListBox
    Friend WithEvents lSquadreIscritte As System.Windows.Forms.Label
    Friend WithEvents DBARF_DataSet As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents SquadreValtatroBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SquadreValtatroTA As SquadreValtatroTableAdapter
    Friend WithEvents gbDatiSq As System.Windows.Forms.GroupBox
    Friend WithEvents lNomeSq As System.Windows.Forms.Label
    Friend WithEvents tbNomeSq As System.Windows.Forms.TextBox
    Friend WithEvents cbVieRef As System.Windows.Forms.ComboBox
    Friend WithEvents cbFrazioniRef As System.Windows.Forms.ComboBox
    Friend WithEvents cbComuniRef As System.Windows.Forms.ComboBox
    Friend WithEvents cbProvinceRef As System.Windows.Forms.ComboBox
    Friend WithEvents lIndirizzoSq As System.Windows.Forms.Label
    Friend WithEvents lFrazioneSq As System.Windows.Forms.Label
    Friend WithEvents lComuneSq As System.Windows.Forms.Label
    Friend WithEvents lProvinciaSq As System.Windows.Forms.Label
    Friend WithEvents lNumOperatoriSq As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownNumOper As System.Windows.Forms.NumericUpDown
    Friend WithEvents gbDatiRef As System.Windows.Forms.GroupBox
    Friend WithEvents tbEmailRef As System.Windows.Forms.TextBox
    Friend WithEvents tbCellRef As System.Windows.Forms.TextBox
    Friend WithEvents tbTelRef As System.Windows.Forms.TextBox
    Friend WithEvents lEmailRef As System.Windows.Forms.Label
    Friend WithEvents lCellRef As System.Windows.Forms.Label
    Friend WithEvents lTelRef As System.Windows.Forms.Label
    Friend WithEvents lNoteSq As System.Windows.Forms.Label
    Friend WithEvents tbNote As System.Windows.Forms.TextBox
    Friend WithEvents bNuovaSq As System.Windows.Forms.Button
    Friend WithEvents bCancSq As System.Windows.Forms.Button
    Friend WithEvents tbNomeRef As System.Windows.Forms.TextBox
    Friend WithEvents lNomeRefSq As System.Windows.Forms.Label
    Friend WithEvents bAnnulla As System.Windows.Forms.Button
    Friend WithEvents bSalva As System.Windows.Forms.Button
    Friend WithEvents dgvOperatori As System.Windows.Forms.DataGridView
    Friend WithEvents bCancCod As System.Windows.Forms.Button
    Friend WithEvents bAggCod As System.Windows.Forms.Button
    Friend WithEvents bCancOper As System.Windows.Forms.Button
    Friend WithEvents bTestaCaschetto As System.Windows.Forms.Button
    Friend WithEvents TimerLettura As System.Windows.Forms.Timer
    Friend WithEvents ColNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPresenzaCod As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColCodCaschetto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCodOperatore As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
