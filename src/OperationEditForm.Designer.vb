<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperationEditForm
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OperationEditForm))
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.LabelNumSquadre = New System.Windows.Forms.Label()
        Me.NumericUpDown_NSq = New System.Windows.Forms.NumericUpDown()
        Me.bOK = New System.Windows.Forms.Button()
        Me.dgvSqOp = New System.Windows.Forms.DataGridView()
        Me.ColSquadra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumOperatori = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNome = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.SquadreValtatroBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBARF_DataSet = New ApplicationVALTATROChampionsLeague.DBARF_DataSet()
        Me.ColIDSquadra = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bCancRigaSquadre = New System.Windows.Forms.Button()
        Me.gbSquadre = New System.Windows.Forms.GroupBox()
        Me.cbSqOccasionali = New System.Windows.Forms.CheckBox()
        Me.bAggMobSqValtatro = New System.Windows.Forms.Button()
        Me.gbOpzioni = New System.Windows.Forms.GroupBox()
        Me.cbDisAutArma = New System.Windows.Forms.CheckBox()
        Me.cbVie = New System.Windows.Forms.ComboBox()
        Me.cbFrazioni = New System.Windows.Forms.ComboBox()
        Me.cbComuni = New System.Windows.Forms.ComboBox()
        Me.cbProvince = New System.Windows.Forms.ComboBox()
        Me.LabelIndirizzo = New System.Windows.Forms.Label()
        Me.LabelFrazionePaese = New System.Windows.Forms.Label()
        Me.LabelComune = New System.Windows.Forms.Label()
        Me.LabelProvincia = New System.Windows.Forms.Label()
        Me.lLocalità = New System.Windows.Forms.Label()
        Me.LabelOre = New System.Windows.Forms.Label()
        Me.LabelMinuti = New System.Windows.Forms.Label()
        Me.LabelGiorni = New System.Windows.Forms.Label()
        Me.NumericUpDownDurataGiorni = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownDurataOre = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownDurataMinuti = New System.Windows.Forms.NumericUpDown()
        Me.LabelDurata = New System.Windows.Forms.Label()
        Me.NumericUpDownNumObiet = New System.Windows.Forms.NumericUpDown()
        Me.lObietBand = New System.Windows.Forms.Label()
        Me.LabelNomeOperazione = New System.Windows.Forms.Label()
        Me.tbNomeOperazione = New System.Windows.Forms.TextBox()
        Me.LabelTipoOperazione = New System.Windows.Forms.Label()
        Me.cbTipoOperazione = New System.Windows.Forms.ComboBox()
        Me.NumericUpDownDisAut = New System.Windows.Forms.NumericUpDown()
        Me.cbDisAut = New System.Windows.Forms.CheckBox()
        Me.gbPunteggi = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbSqCecchini = New System.Windows.Forms.ComboBox()
        Me.bAggMobSqCec = New System.Windows.Forms.Button()
        Me.NumericUpDownAltroPunt = New System.Windows.Forms.NumericUpDown()
        Me.LabelAltroPunteggio = New System.Windows.Forms.Label()
        Me.NumericUpDownPuntPenalty = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownPuntRicon = New System.Windows.Forms.NumericUpDown()
        Me.LabelPenalty = New System.Windows.Forms.Label()
        Me.LabelRiconMezzo = New System.Windows.Forms.Label()
        Me.bCancRigaObiet = New System.Windows.Forms.Button()
        Me.cbTuttiObiettivi = New System.Windows.Forms.CheckBox()
        Me.dgvObiettivi = New System.Windows.Forms.DataGridView()
        Me.ColObiettivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPuntiObiettivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNumCecchini = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColPuntiCecchino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIDObiettivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumericUpDownPuntBa = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NumericUpDownPuntOb = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownPuntCe = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownPuntOp = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelOperColpito = New System.Windows.Forms.Label()
        Me.bAnnulla = New System.Windows.Forms.Button()
        Me.SquadreValtatroTableAdapter = New SquadreValtatroTableAdapter()
        CType(Me.NumericUpDown_NSq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSqOp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SquadreValtatroBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSquadre.SuspendLayout()
        Me.gbOpzioni.SuspendLayout()
        CType(Me.NumericUpDownDurataGiorni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDurataOre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDurataMinuti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownNumObiet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownDisAut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPunteggi.SuspendLayout()
        CType(Me.NumericUpDownAltroPunt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPuntPenalty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPuntRicon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvObiettivi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPuntBa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPuntOb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPuntCe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownPuntOp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelNumSquadre
        '
        resources.ApplyResources(Me.LabelNumSquadre, "LabelNumSquadre")
        Me.LabelNumSquadre.Name = "LabelNumSquadre"
        '
        'NumericUpDown_NSq
        '
        resources.ApplyResources(Me.NumericUpDown_NSq, "NumericUpDown_NSq")
        Me.NumericUpDown_NSq.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDown_NSq.Name = "NumericUpDown_NSq"
        '
        'bOK
        '
        resources.ApplyResources(Me.bOK, "bOK")
        Me.bOK.Name = "bOK"
        Me.bOK.UseVisualStyleBackColor = True
        '
        'dgvSqOp
        '
        Me.dgvSqOp.AllowUserToAddRows = False
        Me.dgvSqOp.AllowUserToDeleteRows = False
        Me.dgvSqOp.AllowUserToResizeColumns = False
        Me.dgvSqOp.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvSqOp, "dgvSqOp")
        Me.dgvSqOp.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvSqOp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSqOp.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColSquadra, Me.ColNumOperatori, Me.ColNome, Me.ColIDSquadra})
        Me.dgvSqOp.MultiSelect = False
        Me.dgvSqOp.Name = "dgvSqOp"
        Me.dgvSqOp.RowHeadersVisible = False
        Me.dgvSqOp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'ColSquadra
        '
        Me.ColSquadra.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ColSquadra.FillWeight = 76.14214!
        resources.ApplyResources(Me.ColSquadra, "ColSquadra")
        Me.ColSquadra.Name = "ColSquadra"
        Me.ColSquadra.ReadOnly = True
        Me.ColSquadra.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColNumOperatori
        '
        Me.ColNumOperatori.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.ColNumOperatori.FillWeight = 111.9289!
        resources.ApplyResources(Me.ColNumOperatori, "ColNumOperatori")
        Me.ColNumOperatori.Name = "ColNumOperatori"
        Me.ColNumOperatori.ReadOnly = True
        '
        'ColNome
        '
        Me.ColNome.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColNome.DataSource = Me.SquadreValtatroBindingSource
        Me.ColNome.DisplayMember = "bss"
        Me.ColNome.FillWeight = 111.9289!
        resources.ApplyResources(Me.ColNome, "ColNome")
        Me.ColNome.Name = "ColNome"
        Me.ColNome.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColNome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColNome.ValueMember = "IDSquadra"
        '
        'SquadreValtatroBindingSource
        '
        Me.SquadreValtatroBindingSource.DataMember = "SquadreValtatro"
        Me.SquadreValtatroBindingSource.DataSource = Me.DBARF_DataSet
        Me.SquadreValtatroBindingSource.Filter = String.Empty
        '
        'DBARF_DataSet
        '
        Me.DBARF_DataSet.DataSetName = "DBARF_DataSet"
        Me.DBARF_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ColIDSquadra
        '
        resources.ApplyResources(Me.ColIDSquadra, "ColIDSquadra")
        Me.ColIDSquadra.Name = "ColIDSquadra"
        '
        'bCancRigaSquadre
        '
        resources.ApplyResources(Me.bCancRigaSquadre, "bCancRigaSquadre")
        Me.bCancRigaSquadre.Name = "bCancRigaSquadre"
        Me.bCancRigaSquadre.UseVisualStyleBackColor = True
        '
        'gbSquadre
        '
        Me.gbSquadre.Controls.Add(Me.cbSqOccasionali)
        Me.gbSquadre.Controls.Add(Me.bAggMobSqValtatro)
        Me.gbSquadre.Controls.Add(Me.LabelNumSquadre)
        Me.gbSquadre.Controls.Add(Me.NumericUpDown_NSq)
        Me.gbSquadre.Controls.Add(Me.bCancRigaSquadre)
        Me.gbSquadre.Controls.Add(Me.dgvSqOp)
        resources.ApplyResources(Me.gbSquadre, "gbSquadre")
        Me.gbSquadre.Name = "gbSquadre"
        Me.gbSquadre.TabStop = False
        '
        'cbSqOccasionali
        '
        resources.ApplyResources(Me.cbSqOccasionali, "cbSqOccasionali")
        Me.cbSqOccasionali.Name = "cbSqOccasionali"
        Me.cbSqOccasionali.UseVisualStyleBackColor = True
        '
        'bAggMobSqValtatro
        '
        resources.ApplyResources(Me.bAggMobSqValtatro, "bAggMobSqValtatro")
        Me.bAggMobSqValtatro.Name = "bAggMobSqValtatro"
        Me.bAggMobSqValtatro.UseVisualStyleBackColor = True
        '
        'gbOpzioni
        '
        resources.ApplyResources(Me.gbOpzioni, "gbOpzioni")
        Me.gbOpzioni.Controls.Add(Me.cbDisAutArma)
        Me.gbOpzioni.Controls.Add(Me.cbVie)
        Me.gbOpzioni.Controls.Add(Me.cbFrazioni)
        Me.gbOpzioni.Controls.Add(Me.cbComuni)
        Me.gbOpzioni.Controls.Add(Me.cbProvince)
        Me.gbOpzioni.Controls.Add(Me.LabelIndirizzo)
        Me.gbOpzioni.Controls.Add(Me.LabelFrazionePaese)
        Me.gbOpzioni.Controls.Add(Me.LabelComune)
        Me.gbOpzioni.Controls.Add(Me.LabelProvincia)
        Me.gbOpzioni.Controls.Add(Me.lLocalità)
        Me.gbOpzioni.Controls.Add(Me.LabelOre)
        Me.gbOpzioni.Controls.Add(Me.LabelMinuti)
        Me.gbOpzioni.Controls.Add(Me.LabelGiorni)
        Me.gbOpzioni.Controls.Add(Me.NumericUpDownDurataGiorni)
        Me.gbOpzioni.Controls.Add(Me.NumericUpDownDurataOre)
        Me.gbOpzioni.Controls.Add(Me.NumericUpDownDurataMinuti)
        Me.gbOpzioni.Controls.Add(Me.LabelDurata)
        Me.gbOpzioni.Controls.Add(Me.NumericUpDownNumObiet)
        Me.gbOpzioni.Controls.Add(Me.lObietBand)
        Me.gbOpzioni.Controls.Add(Me.LabelNomeOperazione)
        Me.gbOpzioni.Controls.Add(Me.tbNomeOperazione)
        Me.gbOpzioni.Controls.Add(Me.LabelTipoOperazione)
        Me.gbOpzioni.Controls.Add(Me.cbTipoOperazione)
        Me.gbOpzioni.Controls.Add(Me.NumericUpDownDisAut)
        Me.gbOpzioni.Controls.Add(Me.cbDisAut)
        Me.gbOpzioni.Name = "gbOpzioni"
        Me.gbOpzioni.TabStop = False
        '
        'cbDisAutArma
        '
        resources.ApplyResources(Me.cbDisAutArma, "cbDisAutArma")
        Me.cbDisAutArma.Checked = True
        Me.cbDisAutArma.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbDisAutArma.Name = "cbDisAutArma"
        Me.cbDisAutArma.UseVisualStyleBackColor = True
        '
        'cbVie
        '
        Me.cbVie.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbVie.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbVie.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbVie, "cbVie")
        Me.cbVie.FormattingEnabled = True
        Me.cbVie.Name = "cbVie"
        Me.cbVie.Sorted = True
        '
        'cbFrazioni
        '
        Me.cbFrazioni.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbFrazioni.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbFrazioni.DisplayMember = "brh"
        Me.cbFrazioni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbFrazioni, "cbFrazioni")
        Me.cbFrazioni.FormattingEnabled = True
        Me.cbFrazioni.Items.AddRange(New Object() {resources.GetString("cbFrazioni.Items")})
        Me.cbFrazioni.Name = "cbFrazioni"
        Me.cbFrazioni.Sorted = True
        Me.cbFrazioni.ValueMember = "brh"
        '
        'cbComuni
        '
        Me.cbComuni.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbComuni.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbComuni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.cbComuni, "cbComuni")
        Me.cbComuni.FormattingEnabled = True
        Me.cbComuni.Name = "cbComuni"
        Me.cbComuni.Sorted = True
        '
        'cbProvince
        '
        Me.cbProvince.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbProvince.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvince.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProvince.FormattingEnabled = True
        resources.ApplyResources(Me.cbProvince, "cbProvince")
        Me.cbProvince.Name = "cbProvince"
        Me.cbProvince.Sorted = True
        '
        'LabelIndirizzo
        '
        resources.ApplyResources(Me.LabelIndirizzo, "LabelIndirizzo")
        Me.LabelIndirizzo.Name = "LabelIndirizzo"
        '
        'LabelFrazionePaese
        '
        resources.ApplyResources(Me.LabelFrazionePaese, "LabelFrazionePaese")
        Me.LabelFrazionePaese.Name = "LabelFrazionePaese"
        '
        'LabelComune
        '
        resources.ApplyResources(Me.LabelComune, "LabelComune")
        Me.LabelComune.Name = "LabelComune"
        '
        'LabelProvincia
        '
        resources.ApplyResources(Me.LabelProvincia, "LabelProvincia")
        Me.LabelProvincia.Name = "LabelProvincia"
        '
        'lLocalità
        '
        resources.ApplyResources(Me.lLocalità, "lLocalità")
        Me.lLocalità.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lLocalità.Name = "lLocalità"
        '
        'LabelOre
        '
        resources.ApplyResources(Me.LabelOre, "LabelOre")
        Me.LabelOre.Name = "LabelOre"
        '
        'LabelMinuti
        '
        resources.ApplyResources(Me.LabelMinuti, "LabelMinuti")
        Me.LabelMinuti.Name = "LabelMinuti"
        '
        'LabelGiorni
        '
        resources.ApplyResources(Me.LabelGiorni, "LabelGiorni")
        Me.LabelGiorni.Name = "LabelGiorni"
        '
        'NumericUpDownDurataGiorni
        '
        resources.ApplyResources(Me.NumericUpDownDurataGiorni, "NumericUpDownDurataGiorni")
        Me.NumericUpDownDurataGiorni.Name = "NumericUpDownDurataGiorni"
        '
        'NumericUpDownDurataOre
        '
        resources.ApplyResources(Me.NumericUpDownDurataOre, "NumericUpDownDurataOre")
        Me.NumericUpDownDurataOre.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.NumericUpDownDurataOre.Name = "NumericUpDownDurataOre"
        '
        'NumericUpDownDurataMinuti
        '
        resources.ApplyResources(Me.NumericUpDownDurataMinuti, "NumericUpDownDurataMinuti")
        Me.NumericUpDownDurataMinuti.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDownDurataMinuti.Name = "NumericUpDownDurataMinuti"
        '
        'LabelDurata
        '
        resources.ApplyResources(Me.LabelDurata, "LabelDurata")
        Me.LabelDurata.Name = "LabelDurata"
        '
        'NumericUpDownNumObiet
        '
        resources.ApplyResources(Me.NumericUpDownNumObiet, "NumericUpDownNumObiet")
        Me.NumericUpDownNumObiet.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownNumObiet.Name = "NumericUpDownNumObiet"
        '
        'lObietBand
        '
        resources.ApplyResources(Me.lObietBand, "lObietBand")
        Me.lObietBand.Name = "lObietBand"
        '
        'LabelNomeOperazione
        '
        resources.ApplyResources(Me.LabelNomeOperazione, "LabelNomeOperazione")
        Me.LabelNomeOperazione.Name = "LabelNomeOperazione"
        '
        'tbNomeOperazione
        '
        resources.ApplyResources(Me.tbNomeOperazione, "tbNomeOperazione")
        Me.tbNomeOperazione.Name = "tbNomeOperazione"
        '
        'LabelTipoOperazione
        '
        resources.ApplyResources(Me.LabelTipoOperazione, "LabelTipoOperazione")
        Me.LabelTipoOperazione.Name = "LabelTipoOperazione"
        '
        'cbTipoOperazione
        '
        Me.cbTipoOperazione.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbTipoOperazione.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbTipoOperazione.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoOperazione.FormattingEnabled = True
        resources.ApplyResources(Me.cbTipoOperazione, "cbTipoOperazione")
        Me.cbTipoOperazione.Name = "cbTipoOperazione"
        Me.cbTipoOperazione.Sorted = True
        '
        'NumericUpDownDisAut
        '
        resources.ApplyResources(Me.NumericUpDownDisAut, "NumericUpDownDisAut")
        Me.NumericUpDownDisAut.Maximum = New Decimal(New Integer() {240, 0, 0, 0})
        Me.NumericUpDownDisAut.Name = "NumericUpDownDisAut"
        '
        'cbDisAut
        '
        resources.ApplyResources(Me.cbDisAut, "cbDisAut")
        Me.cbDisAut.Name = "cbDisAut"
        Me.cbDisAut.UseVisualStyleBackColor = True
        '
        'gbPunteggi
        '
        resources.ApplyResources(Me.gbPunteggi, "gbPunteggi")
        Me.gbPunteggi.Controls.Add(Me.Label2)
        Me.gbPunteggi.Controls.Add(Me.cbSqCecchini)
        Me.gbPunteggi.Controls.Add(Me.bAggMobSqCec)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownAltroPunt)
        Me.gbPunteggi.Controls.Add(Me.LabelAltroPunteggio)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownPuntPenalty)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownPuntRicon)
        Me.gbPunteggi.Controls.Add(Me.LabelPenalty)
        Me.gbPunteggi.Controls.Add(Me.LabelRiconMezzo)
        Me.gbPunteggi.Controls.Add(Me.bCancRigaObiet)
        Me.gbPunteggi.Controls.Add(Me.cbTuttiObiettivi)
        Me.gbPunteggi.Controls.Add(Me.dgvObiettivi)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownPuntBa)
        Me.gbPunteggi.Controls.Add(Me.Label9)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownPuntOb)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownPuntCe)
        Me.gbPunteggi.Controls.Add(Me.NumericUpDownPuntOp)
        Me.gbPunteggi.Controls.Add(Me.Label7)
        Me.gbPunteggi.Controls.Add(Me.Label6)
        Me.gbPunteggi.Controls.Add(Me.LabelOperColpito)
        Me.gbPunteggi.Name = "gbPunteggi"
        Me.gbPunteggi.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cbSqCecchini
        '
        Me.cbSqCecchini.DisplayMember = "bss"
        resources.ApplyResources(Me.cbSqCecchini, "cbSqCecchini")
        Me.cbSqCecchini.FormattingEnabled = True
        Me.cbSqCecchini.Name = "cbSqCecchini"
        Me.cbSqCecchini.ValueMember = "IDSquadra"
        '
        'bAggMobSqCec
        '
        resources.ApplyResources(Me.bAggMobSqCec, "bAggMobSqCec")
        Me.bAggMobSqCec.Name = "bAggMobSqCec"
        Me.bAggMobSqCec.UseVisualStyleBackColor = True
        '
        'NumericUpDownAltroPunt
        '
        resources.ApplyResources(Me.NumericUpDownAltroPunt, "NumericUpDownAltroPunt")
        Me.NumericUpDownAltroPunt.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownAltroPunt.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDownAltroPunt.Name = "NumericUpDownAltroPunt"
        '
        'LabelAltroPunteggio
        '
        resources.ApplyResources(Me.LabelAltroPunteggio, "LabelAltroPunteggio")
        Me.LabelAltroPunteggio.Name = "LabelAltroPunteggio"
        '
        'NumericUpDownPuntPenalty
        '
        resources.ApplyResources(Me.NumericUpDownPuntPenalty, "NumericUpDownPuntPenalty")
        Me.NumericUpDownPuntPenalty.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownPuntPenalty.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDownPuntPenalty.Name = "NumericUpDownPuntPenalty"
        Me.NumericUpDownPuntPenalty.Value = New Decimal(New Integer() {200, 0, 0, -2147483648})
        '
        'NumericUpDownPuntRicon
        '
        resources.ApplyResources(Me.NumericUpDownPuntRicon, "NumericUpDownPuntRicon")
        Me.NumericUpDownPuntRicon.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPuntRicon.Name = "NumericUpDownPuntRicon"
        Me.NumericUpDownPuntRicon.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'LabelPenalty
        '
        resources.ApplyResources(Me.LabelPenalty, "LabelPenalty")
        Me.LabelPenalty.Name = "LabelPenalty"
        '
        'LabelRiconMezzo
        '
        resources.ApplyResources(Me.LabelRiconMezzo, "LabelRiconMezzo")
        Me.LabelRiconMezzo.Name = "LabelRiconMezzo"
        '
        'bCancRigaObiet
        '
        resources.ApplyResources(Me.bCancRigaObiet, "bCancRigaObiet")
        Me.bCancRigaObiet.Name = "bCancRigaObiet"
        Me.bCancRigaObiet.UseVisualStyleBackColor = True
        '
        'cbTuttiObiettivi
        '
        resources.ApplyResources(Me.cbTuttiObiettivi, "cbTuttiObiettivi")
        Me.cbTuttiObiettivi.Name = "cbTuttiObiettivi"
        Me.cbTuttiObiettivi.UseVisualStyleBackColor = True
        '
        'dgvObiettivi
        '
        Me.dgvObiettivi.AllowUserToAddRows = False
        Me.dgvObiettivi.AllowUserToDeleteRows = False
        Me.dgvObiettivi.AllowUserToResizeColumns = False
        Me.dgvObiettivi.AllowUserToResizeRows = False
        Me.dgvObiettivi.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvObiettivi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvObiettivi.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColObiettivo, Me.ColPuntiObiettivo, Me.ColNumCecchini, Me.ColPuntiCecchino, Me.ColIDObiettivo})
        resources.ApplyResources(Me.dgvObiettivi, "dgvObiettivi")
        Me.dgvObiettivi.MultiSelect = False
        Me.dgvObiettivi.Name = "dgvObiettivi"
        Me.dgvObiettivi.RowHeadersVisible = False
        Me.dgvObiettivi.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        '
        'ColObiettivo
        '
        Me.ColObiettivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColObiettivo.Frozen = True
        resources.ApplyResources(Me.ColObiettivo, "ColObiettivo")
        Me.ColObiettivo.Name = "ColObiettivo"
        Me.ColObiettivo.ReadOnly = True
        '
        'ColPuntiObiettivo
        '
        Me.ColPuntiObiettivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ColPuntiObiettivo.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColPuntiObiettivo.Frozen = True
        resources.ApplyResources(Me.ColPuntiObiettivo, "ColPuntiObiettivo")
        Me.ColPuntiObiettivo.Name = "ColPuntiObiettivo"
        '
        'ColNumCecchini
        '
        Me.ColNumCecchini.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        resources.ApplyResources(Me.ColNumCecchini, "ColNumCecchini")
        Me.ColNumCecchini.Name = "ColNumCecchini"
        Me.ColNumCecchini.ReadOnly = True
        '
        'ColPuntiCecchino
        '
        Me.ColPuntiCecchino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.ColPuntiCecchino.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.ColPuntiCecchino, "ColPuntiCecchino")
        Me.ColPuntiCecchino.Name = "ColPuntiCecchino"
        '
        'ColIDObiettivo
        '
        resources.ApplyResources(Me.ColIDObiettivo, "ColIDObiettivo")
        Me.ColIDObiettivo.Name = "ColIDObiettivo"
        '
        'NumericUpDownPuntBa
        '
        resources.ApplyResources(Me.NumericUpDownPuntBa, "NumericUpDownPuntBa")
        Me.NumericUpDownPuntBa.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPuntBa.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownPuntBa.Name = "NumericUpDownPuntBa"
        Me.NumericUpDownPuntBa.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'NumericUpDownPuntOb
        '
        resources.ApplyResources(Me.NumericUpDownPuntOb, "NumericUpDownPuntOb")
        Me.NumericUpDownPuntOb.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPuntOb.Name = "NumericUpDownPuntOb"
        Me.NumericUpDownPuntOb.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericUpDownPuntCe
        '
        resources.ApplyResources(Me.NumericUpDownPuntCe, "NumericUpDownPuntCe")
        Me.NumericUpDownPuntCe.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NumericUpDownPuntCe.Name = "NumericUpDownPuntCe"
        Me.NumericUpDownPuntCe.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericUpDownPuntOp
        '
        resources.ApplyResources(Me.NumericUpDownPuntOp, "NumericUpDownPuntOp")
        Me.NumericUpDownPuntOp.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDownPuntOp.Minimum = New Decimal(New Integer() {1000, 0, 0, -2147483648})
        Me.NumericUpDownPuntOp.Name = "NumericUpDownPuntOp"
        Me.NumericUpDownPuntOp.Value = New Decimal(New Integer() {10, 0, 0, -2147483648})
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'LabelOperColpito
        '
        resources.ApplyResources(Me.LabelOperColpito, "LabelOperColpito")
        Me.LabelOperColpito.Name = "LabelOperColpito"
        '
        'bAnnulla
        '
        resources.ApplyResources(Me.bAnnulla, "bAnnulla")
        Me.bAnnulla.Name = "bAnnulla"
        Me.bAnnulla.UseVisualStyleBackColor = True
        '
        'SquadreValtatroTableAdapter
        '
        Me.SquadreValtatroTableAdapter.ClearBeforeFill = True
        '
        'OperationEditForm
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.bAnnulla)
        Me.Controls.Add(Me.gbPunteggi)
        Me.Controls.Add(Me.gbOpzioni)
        Me.Controls.Add(Me.gbSquadre)
        Me.Controls.Add(Me.bOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OperationEditForm"
        CType(Me.NumericUpDown_NSq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSqOp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SquadreValtatroBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSquadre.ResumeLayout(False)
        Me.gbSquadre.PerformLayout()
        Me.gbOpzioni.ResumeLayout(False)
        Me.gbOpzioni.PerformLayout()
        CType(Me.NumericUpDownDurataGiorni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDurataOre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDurataMinuti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownNumObiet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownDisAut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPunteggi.ResumeLayout(False)
        Me.gbPunteggi.PerformLayout()
        CType(Me.NumericUpDownAltroPunt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPuntPenalty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPuntRicon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvObiettivi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPuntBa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPuntOb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPuntCe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownPuntOp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SquadreValtatroBindingSource.Sort = "bss"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelNumSquadre As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown_NSq As System.Windows.Forms.NumericUpDown
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents dgvSqOp As System.Windows.Forms.DataGridView
    Friend WithEvents bCancRigaSquadre As System.Windows.Forms.Button
    Friend WithEvents gbSquadre As System.Windows.Forms.GroupBox
    Friend WithEvents gbOpzioni As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownDisAut As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbDisAut As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTipoOperazione As System.Windows.Forms.Label
    Friend WithEvents cbTipoOperazione As System.Windows.Forms.ComboBox
    Friend WithEvents LabelNomeOperazione As System.Windows.Forms.Label
    Friend WithEvents tbNomeOperazione As System.Windows.Forms.TextBox
    Friend WithEvents gbPunteggi As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDownNumObiet As System.Windows.Forms.NumericUpDown
    Friend WithEvents lObietBand As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LabelOperColpito As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownPuntOb As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownPuntCe As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownPuntOp As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownPuntBa As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents bAnnulla As System.Windows.Forms.Button
    Friend WithEvents cbTuttiObiettivi As System.Windows.Forms.CheckBox
    Friend WithEvents dgvObiettivi As System.Windows.Forms.DataGridView
    Friend WithEvents bCancRigaObiet As System.Windows.Forms.Button
    Friend WithEvents NumericUpDownPuntPenalty As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownPuntRicon As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPenalty As System.Windows.Forms.Label
    Friend WithEvents LabelRiconMezzo As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownAltroPunt As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAltroPunteggio As System.Windows.Forms.Label
    Friend WithEvents NumericUpDownDurataGiorni As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownDurataOre As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDownDurataMinuti As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelDurata As System.Windows.Forms.Label
    Friend WithEvents LabelOre As System.Windows.Forms.Label
    Friend WithEvents LabelMinuti As System.Windows.Forms.Label
    Friend WithEvents LabelGiorni As System.Windows.Forms.Label
    Friend WithEvents lLocalità As System.Windows.Forms.Label
    Friend WithEvents LabelProvincia As System.Windows.Forms.Label
    Friend WithEvents LabelComune As System.Windows.Forms.Label
    Friend WithEvents LabelIndirizzo As System.Windows.Forms.Label
    Friend WithEvents LabelFrazionePaese As System.Windows.Forms.Label
    Friend WithEvents cbComuni As System.Windows.Forms.ComboBox
    Friend WithEvents cbProvince As System.Windows.Forms.ComboBox
    Friend WithEvents cbVie As System.Windows.Forms.ComboBox
    Friend WithEvents cbFrazioni As System.Windows.Forms.ComboBox
    Friend WithEvents cbDisAutArma As System.Windows.Forms.CheckBox
    Friend WithEvents bAggMobSqValtatro As System.Windows.Forms.Button
    Friend WithEvents bAggMobSqCec As System.Windows.Forms.Button
    Friend WithEvents DBARF_DataSet As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents SquadreValtatroBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SquadreValtatroTableAdapter As SquadreValtatroTableAdapter
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbSqCecchini As System.Windows.Forms.ComboBox
    Friend WithEvents ColObiettivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPuntiObiettivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNumCecchini As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPuntiCecchino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIDObiettivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColSquadra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNumOperatori As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNome As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ColIDSquadra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbSqOccasionali As System.Windows.Forms.CheckBox
End Class
