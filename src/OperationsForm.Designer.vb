Partial Public NotInheritable Class OperationsForm
    Inherits System.Windows.Forms.Form

    'Campo di GetSniperCountColumnIndex/SetSniperCountColumnIndex.
    Private _sniperCountColumnIndex As Integer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OperationsForm))
        Me._tabControlTeams = New System.Windows.Forms.TabControl()
        Me._tabPageResults = New System.Windows.Forms.TabPage()
        Me._resultsGrid = New System.Windows.Forms.DataGridView()
        Me._teamRankColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._teamNameColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._teamHitsConcededColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._teamTotalPointsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._teamIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._teamTabPage = New System.Windows.Forms.TabPage()
        Me._startDateLabel = New System.Windows.Forms.Label()
        Me._startDateValueLabel = New System.Windows.Forms.Label()
        Me._endDateLabel = New System.Windows.Forms.Label()
        Me._endDateValueLabel = New System.Windows.Forms.Label()
        Me._durationLabel = New System.Windows.Forms.Label()
        Me._durationValueLabel = New System.Windows.Forms.Label()
        Me._teamNameLabel = New System.Windows.Forms.Label()
        Me._teamNameBox = New System.Windows.Forms.TextBox()
        Me._teamNotesLabel = New System.Windows.Forms.Label()
        Me._teamNotesBox = New System.Windows.Forms.TextBox()
        Me._addOperationButton = New System.Windows.Forms.Button()
        Me._cancelOperationButton = New System.Windows.Forms.Button()
        Me._withdrawnCheckBox = New System.Windows.Forms.CheckBox()
        Me._operatorsGrid = New System.Windows.Forms.DataGridView()
        Me._operatorsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._startTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._doNotAcquireColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._endTimeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._combinedHitsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._combinedPointsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._totalHitsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._totalPointsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._notesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._operatorIdColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me._operationNotesGroup = New System.Windows.Forms.GroupBox()
        Me._operationNotesLabel = New System.Windows.Forms.Label()
        Me._operationNotesBox = New System.Windows.Forms.TextBox()
        Me._optionsContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me._showNotesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._hideNotesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._tabControlTeams.SuspendLayout()
        Me._tabPageResults.SuspendLayout()
        CType(Me._resultsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._teamTabPage.SuspendLayout()
        CType(Me._operatorsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._operationNotesGroup.SuspendLayout()
        Me._optionsContextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        '_tabControlTeams
        '
        Me._tabControlTeams.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._tabControlTeams.ContextMenuStrip = Me._optionsContextMenu
        Me._tabControlTeams.Controls.Add(Me._tabPageResults)
        Me._tabControlTeams.Controls.Add(Me._teamTabPage)
        Me._tabControlTeams.Location = New System.Drawing.Point(6, 25)
        Me._tabControlTeams.Name = "tabControlTeams"
        Me._tabControlTeams.SelectedIndex = 0
        Me._tabControlTeams.Size = New System.Drawing.Size(640, 395)
        Me._tabControlTeams.TabIndex = 1
        '
        '_tabPageResults
        '
        Me._tabPageResults.Controls.Add(Me._resultsGrid)
        Me._tabPageResults.Location = New System.Drawing.Point(4, 22)
        Me._tabPageResults.Name = "tpRisultati"
        Me._tabPageResults.Padding = New System.Windows.Forms.Padding(3)
        Me._tabPageResults.Size = New System.Drawing.Size(632, 369)
        Me._tabPageResults.TabIndex = 0
        Me._tabPageResults.Text = "Risultati"
        Me._tabPageResults.UseVisualStyleBackColor = True
        '
        '_resultsGrid
        '
        Me._resultsGrid.AllowUserToAddRows = False
        Me._resultsGrid.AllowUserToDeleteRows = False
        Me._resultsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me._resultsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._teamRankColumn, Me._teamNameColumn, Me._teamHitsConcededColumn, Me._teamTotalPointsColumn, Me._teamIdColumn})
        Me._resultsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me._resultsGrid.Location = New System.Drawing.Point(3, 3)
        Me._resultsGrid.MultiSelect = False
        Me._resultsGrid.Name = "dgvRisultati"
        Me._resultsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me._resultsGrid.Size = New System.Drawing.Size(626, 363)
        Me._resultsGrid.TabIndex = 0
        '
        '_teamRankColumn
        '
        Me._teamRankColumn.HeaderText = "Pos."
        Me._teamRankColumn.Name = "Column26"
        Me._teamRankColumn.ReadOnly = True
        Me._teamRankColumn.Visible = False
        '
        '_teamNameColumn
        '
        Me._teamNameColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me._teamNameColumn.HeaderText = "Nome Squadra"
        Me._teamNameColumn.Name = "Column27"
        '
        '_teamHitsConcededColumn
        '
        Me._teamHitsConcededColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me._teamHitsConcededColumn.HeaderText = "Colpi Subiti"
        Me._teamHitsConcededColumn.Name = "Column28"
        Me._teamHitsConcededColumn.ReadOnly = True
        '
        '_teamTotalPointsColumn
        '
        Me._teamTotalPointsColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me._teamTotalPointsColumn.HeaderText = "Punti Totali"
        Me._teamTotalPointsColumn.Name = "Column29"
        Me._teamTotalPointsColumn.ReadOnly = True
        '
        '_teamIdColumn
        '
        Me._teamIdColumn.HeaderText = "IDSquadra"
        Me._teamIdColumn.Name = "Column30"
        Me._teamIdColumn.ReadOnly = True
        Me._teamIdColumn.Visible = False
        '
        '_teamTabPage
        '
        Me._teamTabPage.Controls.Add(Me._startDateLabel)
        Me._teamTabPage.Controls.Add(Me._startDateValueLabel)
        Me._teamTabPage.Controls.Add(Me._endDateLabel)
        Me._teamTabPage.Controls.Add(Me._endDateValueLabel)
        Me._teamTabPage.Controls.Add(Me._durationLabel)
        Me._teamTabPage.Controls.Add(Me._durationValueLabel)
        Me._teamTabPage.Controls.Add(Me._teamNameLabel)
        Me._teamTabPage.Controls.Add(Me._teamNameBox)
        Me._teamTabPage.Controls.Add(Me._teamNotesLabel)
        Me._teamTabPage.Controls.Add(Me._teamNotesBox)
        Me._teamTabPage.Controls.Add(Me._addOperationButton)
        Me._teamTabPage.Controls.Add(Me._cancelOperationButton)
        Me._teamTabPage.Controls.Add(Me._operatorsGrid)
        Me._teamTabPage.Controls.Add(Me._withdrawnCheckBox)
        Me._teamTabPage.Location = New System.Drawing.Point(4, 22)
        Me._teamTabPage.Name = "tpSquadra"
        Me._teamTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me._teamTabPage.Size = New System.Drawing.Size(632, 369)
        Me._teamTabPage.TabIndex = 1
        Me._teamTabPage.Text = "Squadra"
        Me._teamTabPage.UseVisualStyleBackColor = True
        '
        '_startDateLabel
        '
        Me._startDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._startDateLabel.Location = New System.Drawing.Point(6, 6)
        Me._startDateLabel.Name = "lDataInizio"
        Me._startDateLabel.Size = New System.Drawing.Size(72, 13)
        Me._startDateLabel.TabIndex = 0
        Me._startDateLabel.Text = "Data inizio:"
        '
        '_startDateValueLabel
        '
        Me._startDateValueLabel.Location = New System.Drawing.Point(84, 6)
        Me._startDateValueLabel.Name = "lDataInizioSq"
        Me._startDateValueLabel.Size = New System.Drawing.Size(129, 18)
        Me._startDateValueLabel.TabIndex = 1
        '
        '_endDateLabel
        '
        Me._endDateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._endDateLabel.Location = New System.Drawing.Point(12, 24)
        Me._endDateLabel.Name = "lDataFine"
        Me._endDateLabel.Size = New System.Drawing.Size(66, 13)
        Me._endDateLabel.TabIndex = 2
        Me._endDateLabel.Text = "Data fine:"
        '
        '_endDateValueLabel
        '
        Me._endDateValueLabel.Location = New System.Drawing.Point(84, 24)
        Me._endDateValueLabel.Name = "lDataFineSq"
        Me._endDateValueLabel.Size = New System.Drawing.Size(142, 18)
        Me._endDateValueLabel.TabIndex = 3
        '
        '_durationLabel
        '
        Me._durationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._durationLabel.Location = New System.Drawing.Point(29, 42)
        Me._durationLabel.Name = "lDurata"
        Me._durationLabel.Size = New System.Drawing.Size(49, 13)
        Me._durationLabel.TabIndex = 4
        Me._durationLabel.Text = "Durata:"
        '
        '_durationValueLabel
        '
        Me._durationValueLabel.Location = New System.Drawing.Point(84, 42)
        Me._durationValueLabel.Name = "lDurataSq"
        Me._durationValueLabel.Size = New System.Drawing.Size(100, 18)
        Me._durationValueLabel.TabIndex = 5
        '
        '_teamNameLabel
        '
        Me._teamNameLabel.Location = New System.Drawing.Point(253, 6)
        Me._teamNameLabel.Name = "lNomeSq"
        Me._teamNameLabel.Size = New System.Drawing.Size(81, 13)
        Me._teamNameLabel.TabIndex = 6
        Me._teamNameLabel.Text = "Nome squadra:"
        '
        '_teamNameBox
        '
        Me._teamNameBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me._teamNameBox.Location = New System.Drawing.Point(256, 20)
        Me._teamNameBox.Name = "tbNomeSq"
        Me._teamNameBox.Size = New System.Drawing.Size(155, 20)
        Me._teamNameBox.TabIndex = 7
        '
        '_teamNotesLabel
        '
        Me._teamNotesLabel.Location = New System.Drawing.Point(426, 6)
        Me._teamNotesLabel.Name = "lNoteSq"
        Me._teamNotesLabel.Size = New System.Drawing.Size(33, 13)
        Me._teamNotesLabel.TabIndex = 8
        Me._teamNotesLabel.Text = "Note:"
        '
        '_teamNotesBox
        '
        Me._teamNotesBox.AcceptsReturn = True
        Me._teamNotesBox.Location = New System.Drawing.Point(429, 20)
        Me._teamNotesBox.Multiline = True
        Me._teamNotesBox.Name = "tbNoteSq"
        Me._teamNotesBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me._teamNotesBox.Size = New System.Drawing.Size(195, 35)
        Me._teamNotesBox.TabIndex = 9
        '
        '_addOperationButton
        '
        Me._addOperationButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._addOperationButton.Location = New System.Drawing.Point(466, 336)
        Me._addOperationButton.Name = "bAggOper"
        Me._addOperationButton.Size = New System.Drawing.Size(71, 21)
        Me._addOperationButton.TabIndex = 10
        Me._addOperationButton.Text = "Aggiungi"
        Me._addOperationButton.UseVisualStyleBackColor = True
        '
        '_cancelOperationButton
        '
        Me._cancelOperationButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._cancelOperationButton.Location = New System.Drawing.Point(553, 336)
        Me._cancelOperationButton.Name = "bCancOper"
        Me._cancelOperationButton.Size = New System.Drawing.Size(71, 21)
        Me._cancelOperationButton.TabIndex = 11
        Me._cancelOperationButton.Text = "Cancella"
        Me._cancelOperationButton.UseVisualStyleBackColor = True
        '
        '_withdrawnCheckBox
        '
        Me._withdrawnCheckBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me._withdrawnCheckBox.ForeColor = System.Drawing.Color.Red
        Me._withdrawnCheckBox.Location = New System.Drawing.Point(9, 343)
        Me._withdrawnCheckBox.Name = "cbSqRitirata"
        Me._withdrawnCheckBox.Size = New System.Drawing.Size(110, 17)
        Me._withdrawnCheckBox.TabIndex = 12
        Me._withdrawnCheckBox.Text = "Squadra ritirata"
        Me._withdrawnCheckBox.UseVisualStyleBackColor = True
        '
        '_operatorsGrid
        '
        Me._operatorsGrid.AllowUserToAddRows = False
        Me._operatorsGrid.AllowUserToDeleteRows = False
        Me._operatorsGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._operatorsGrid.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me._operatorsGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me._operatorsGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me._operatorsColumn, Me._startTimeColumn, Me._doNotAcquireColumn, Me._endTimeColumn, Me._combinedHitsColumn, Me._combinedPointsColumn, Me._totalHitsColumn, Me._totalPointsColumn, Me._notesColumn, Me._operatorIdColumn})
        Me._operatorsGrid.Location = New System.Drawing.Point(9, 68)
        Me._operatorsGrid.Name = "dgvOperatori"
        Me._operatorsGrid.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me._operatorsGrid.Size = New System.Drawing.Size(615, 262)
        Me._operatorsGrid.TabIndex = 14
        '
        '_operatorsColumn
        '
        Me._operatorsColumn.HeaderText = "Operatore"
        Me._operatorsColumn.Name = "Column16"
        '
        '_startTimeColumn
        '
        Me._startTimeColumn.HeaderText = "Data inizio"
        Me._startTimeColumn.Name = "Column17"
        '
        '_doNotAcquireColumn
        '
        Me._doNotAcquireColumn.HeaderText = "Non acquisire"
        Me._doNotAcquireColumn.Name = "Column18"
        '
        '_endTimeColumn
        '
        Me._endTimeColumn.HeaderText = "Data fine"
        Me._endTimeColumn.Name = "Column19"
        '
        '_combinedHitsColumn
        '
        Me._combinedHitsColumn.HeaderText = "Colpi"
        Me._combinedHitsColumn.Name = "Column20"
        '
        '_combinedPointsColumn
        '
        Me._combinedPointsColumn.HeaderText = "Punti"
        Me._combinedPointsColumn.Name = "Column21"
        Me._combinedPointsColumn.ReadOnly = True
        '
        '_totalHitsColumn
        '
        Me._totalHitsColumn.HeaderText = "Colpi totali"
        Me._totalHitsColumn.Name = "Column22"
        Me._totalHitsColumn.ReadOnly = True
        '
        '_totalPointsColumn
        '
        Me._totalPointsColumn.HeaderText = "Punti totali"
        Me._totalPointsColumn.Name = "Column23"
        Me._totalPointsColumn.ReadOnly = True
        '
        '_notesColumn
        '
        Me._notesColumn.HeaderText = "Note"
        Me._notesColumn.Name = "Column24"
        '
        '_operatorIdColumn
        '
        Me._operatorIdColumn.HeaderText = "IDOperatore"
        Me._operatorIdColumn.Name = "Column25"
        Me._operatorIdColumn.Visible = False
        '
        '_operationNotesGroup
        '
        Me._operationNotesGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._operationNotesGroup.Controls.Add(Me._operationNotesLabel)
        Me._operationNotesGroup.Controls.Add(Me._operationNotesBox)
        Me._operationNotesGroup.Location = New System.Drawing.Point(6, 25)
        Me._operationNotesGroup.Name = "gbNoteOperazione"
        Me._operationNotesGroup.Size = New System.Drawing.Size(640, 130)
        Me._operationNotesGroup.TabIndex = 0
        Me._operationNotesGroup.TabStop = False
        Me._operationNotesGroup.Text = "Note operazione"
        Me._operationNotesGroup.Visible = False
        '
        '_operationNotesLabel
        '
        Me._operationNotesLabel.AutoSize = True
        Me._operationNotesLabel.Location = New System.Drawing.Point(6, 16)
        Me._operationNotesLabel.Name = "lNoteOperazione"
        Me._operationNotesLabel.Size = New System.Drawing.Size(30, 13)
        Me._operationNotesLabel.TabIndex = 0
        Me._operationNotesLabel.Text = "Note"
        '
        '_operationNotesBox
        '
        Me._operationNotesBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me._operationNotesBox.Location = New System.Drawing.Point(9, 32)
        Me._operationNotesBox.Multiline = True
        Me._operationNotesBox.Name = "tbNoteOperazione"
        Me._operationNotesBox.ReadOnly = True
        Me._operationNotesBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me._operationNotesBox.Size = New System.Drawing.Size(622, 90)
        Me._operationNotesBox.TabIndex = 1
        '
        '_optionsContextMenu
        '
        Me._optionsContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._showNotesMenuItem, Me._hideNotesMenuItem})
        Me._optionsContextMenu.Name = "cmsOpzioni"
        Me._optionsContextMenu.Size = New System.Drawing.Size(201, 48)
        '
        '_showNotesMenuItem
        '
        Me._showNotesMenuItem.Name = "MostraNoteToolStripMenuItem"
        Me._showNotesMenuItem.Size = New System.Drawing.Size(200, 22)
        Me._showNotesMenuItem.Text = "Mostra note operazione"
        '
        '_hideNotesMenuItem
        '
        Me._hideNotesMenuItem.Name = "NascondiNoteToolStripMenuItem"
        Me._hideNotesMenuItem.Size = New System.Drawing.Size(200, 22)
        Me._hideNotesMenuItem.Text = "Nascondi note operazione"
        '
        'OperationsForm
        '
        'Nessun ridimensionamento automatico: il codice fissa in pixel altezza del form (459/595) e posizione delle schede (25/159).
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(652, 421)
        Me.ContextMenuStrip = Me._optionsContextMenu
        Me.Controls.Add(Me._operationNotesGroup)
        Me.Controls.Add(Me._tabControlTeams)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "OperationsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operazione"
        Me._tabControlTeams.ResumeLayout(False)
        Me._tabPageResults.ResumeLayout(False)
        CType(Me._resultsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me._teamTabPage.ResumeLayout(False)
        Me._teamTabPage.PerformLayout()
        CType(Me._operatorsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me._operationNotesGroup.ResumeLayout(False)
        Me._operationNotesGroup.PerformLayout()
        Me._optionsContextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public Function GetTabContainer() As TabControl
        Return _tabControlTeams
    End Function

    ''' <summary>
    ''' The results tab, index 0 of GetTabContainer.
    ''' </summary>
    Public Function GetResultsTabPage() As TabPage
        Return _tabPageResults
    End Function

    Public Function GetResultsGrid() As DataGridView
        Return _resultsGrid
    End Function

    ''' <summary>
    ''' Rank column of the results grid. It is hidden: with the team id it makes the two hidden
    ''' columns that the PDF print leaves out of its table.
    ''' </summary>
    Public Function GetTeamRankColumn() As DataGridViewTextBoxColumn
        Return _teamRankColumn
    End Function

    Public Function GetTeamNameColumn() As DataGridViewTextBoxColumn
        Return _teamNameColumn
    End Function

    Public Function GetTeamHitsConcededColumn() As DataGridViewTextBoxColumn
        Return _teamHitsConcededColumn
    End Function

    ''' <summary>
    ''' GetTotalPointsColumn and GetScoreColumn are the same column, the last but one.
    ''' </summary>
    Public Function GetTotalPointsColumn() As DataGridViewTextBoxColumn
        Return _teamTotalPointsColumn
    End Function

    Public Function GetScoreColumn() As DataGridViewTextBoxColumn
        Return _teamTotalPointsColumn
    End Function

    ''' <summary>
    ''' Hidden team id, the last column of the results grid.
    ''' </summary>
    Public Function GetTeamIdColumn() As DataGridViewTextBoxColumn
        Return _teamIdColumn
    End Function

    Public Function GetOperationNotesGroupBox() As GroupBox
        Return _operationNotesGroup
    End Function

    Public Function GetOperationNotesLabel() As Label
        Return _operationNotesLabel
    End Function

    Public Function GetOperationNotesTextBox() As TextBox
        Return _operationNotesBox
    End Function

    ''' <summary>
    ''' The name box of the designer's team tab, which LoadOperation removes.
    ''' </summary>
    Public Function GetTeamNameTextBox() As TextBox
        Return _teamNameBox
    End Function

    ''' <summary>
    ''' The context-menu items that show and hide the operation notes.
    ''' </summary>
    Public Function GetShowNotesMenuItem() As ToolStripMenuItem
        Return _showNotesMenuItem
    End Function

    Public Function GetHideNotesMenuItem() As ToolStripMenuItem
        Return _hideNotesMenuItem
    End Function

End Class
