<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fSelezionaCampionato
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fSelezionaCampionato))
        Me.dgvCampionati = New System.Windows.Forms.DataGridView()
        Me.ColNumCampionato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataCreazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataInizio = New CalendarColumn()
        Me.ColDataFine = New CalendarColumn()
        Me.ColNomeCampionato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIDCampionato = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CampionatiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBARF_DataSet = New ApplicationVALTATROChampionsLeague.DBARF_DataSet()
        Me.bCancella = New System.Windows.Forms.Button()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CampionatiTA = New CampionatiTableAdapter()
        Me.bApri = New System.Windows.Forms.Button()
        Me.bNuovo = New System.Windows.Forms.Button()
        CType(Me.dgvCampionati, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CampionatiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCampionati
        '
        Me.dgvCampionati.AllowUserToAddRows = False
        Me.dgvCampionati.AllowUserToResizeColumns = False
        Me.dgvCampionati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvCampionati.AutoGenerateColumns = False
        Me.dgvCampionati.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvCampionati.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNumCampionato, Me.ColDataCreazione, Me.ColDataInizio, Me.ColDataFine, Me.ColNomeCampionato, Me.ColNote, Me.ColIDCampionato})
        Me.dgvCampionati.DataSource = Me.CampionatiBindingSource
        Me.dgvCampionati.Location = New System.Drawing.Point(12, 12)
        Me.dgvCampionati.MultiSelect = False
        Me.dgvCampionati.Name = "dgvCampionati"
        Me.dgvCampionati.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvCampionati.Size = New System.Drawing.Size(622, 285)
        Me.dgvCampionati.TabIndex = 0
        '
        'ColNumCampionato
        '
        Me.ColNumCampionato.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColNumCampionato.HeaderText = "ID"
        Me.ColNumCampionato.Name = "ColNumCampionato"
        Me.ColNumCampionato.ReadOnly = True
        '
        'ColDataCreazione
        '
        Me.ColDataCreazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDataCreazione.DataPropertyName = "DataCreazione"
        DataGridViewCellStyle1.Format = "d"
        Me.ColDataCreazione.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColDataCreazione.HeaderText = "Data Creazione"
        Me.ColDataCreazione.Name = "ColDataCreazione"
        Me.ColDataCreazione.ReadOnly = True
        Me.ColDataCreazione.Width = 105
        '
        'ColDataInizio
        '
        Me.ColDataInizio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDataInizio.DataPropertyName = "DataInizio"
        DataGridViewCellStyle2.Format = "d"
        Me.ColDataInizio.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColDataInizio.HeaderText = "Data Inizio"
        Me.ColDataInizio.Name = "ColDataInizio"
        Me.ColDataInizio.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDataInizio.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColDataInizio.Width = 82
        '
        'ColDataFine
        '
        Me.ColDataFine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDataFine.DataPropertyName = "DataFine"
        DataGridViewCellStyle3.Format = "d"
        Me.ColDataFine.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColDataFine.HeaderText = "Data Fine"
        Me.ColDataFine.Name = "ColDataFine"
        Me.ColDataFine.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDataFine.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.ColDataFine.Width = 78
        '
        'ColNomeCampionato
        '
        Me.ColNomeCampionato.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNomeCampionato.DataPropertyName = "Nome"
        Me.ColNomeCampionato.HeaderText = "Nome"
        Me.ColNomeCampionato.Name = "ColNomeCampionato"
        Me.ColNomeCampionato.Width = 119
        '
        'ColNote
        '
        Me.ColNote.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNote.DataPropertyName = "Note"
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColNote.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColNote.HeaderText = "Note"
        Me.ColNote.Name = "ColNote"
        Me.ColNote.Width = 55
        '
        'ColIDCampionato
        '
        Me.ColIDCampionato.DataPropertyName = "IDCampionato"
        Me.ColIDCampionato.HeaderText = "IDCampionato"
        Me.ColIDCampionato.Name = "ColIDCampionato"
        Me.ColIDCampionato.Visible = False
        '
        'CampionatiBindingSource
        '
        Me.CampionatiBindingSource.DataMember = "Campionati"
        Me.CampionatiBindingSource.DataSource = Me.DBARF_DataSet
        '
        'DBARF_DataSet
        '
        Me.DBARF_DataSet.DataSetName = "DBARF_DataSet"
        Me.DBARF_DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'bCancella
        '
        Me.bCancella.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bCancella.Location = New System.Drawing.Point(564, 303)
        Me.bCancella.Name = "bCancella"
        Me.bCancella.Size = New System.Drawing.Size(75, 23)
        Me.bCancella.TabIndex = 3
        Me.bCancella.Text = "Cancella"
        Me.bCancella.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "DataCreazione"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Data Creazione"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "DataInizio"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Data Inizio"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "DataFine"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Data Fine"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Nome"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Nome"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Note"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Note"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "IDCampionato"
        Me.DataGridViewTextBoxColumn7.HeaderText = "IDCampionato"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'CampionatiTA
        '
        Me.CampionatiTA.ClearBeforeFill = True
        '
        'bApri
        '
        Me.bApri.Location = New System.Drawing.Point(465, 303)
        Me.bApri.Name = "bApri"
        Me.bApri.Size = New System.Drawing.Size(75, 23)
        Me.bApri.TabIndex = 2
        Me.bApri.Text = "Apri"
        Me.bApri.UseVisualStyleBackColor = True
        '
        'bNuovo
        '
        Me.bNuovo.Location = New System.Drawing.Point(364, 303)
        Me.bNuovo.Name = "bNuovo"
        Me.bNuovo.Size = New System.Drawing.Size(75, 23)
        Me.bNuovo.TabIndex = 1
        Me.bNuovo.Text = "Nuovo"
        Me.bNuovo.UseVisualStyleBackColor = True
        '
        'fSelezionaCampionato
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(646, 332)
        Me.Controls.Add(Me.bNuovo)
        Me.Controls.Add(Me.bApri)
        Me.Controls.Add(Me.bCancella)
        Me.Controls.Add(Me.dgvCampionati)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "fSelezionaCampionato"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Campionati"
        CType(Me.dgvCampionati, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CampionatiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCampionati As System.Windows.Forms.DataGridView
    Friend WithEvents bCancella As System.Windows.Forms.Button
    Friend WithEvents DBARF_DataSet As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents CampionatiBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CampionatiTA As CampionatiTableAdapter
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents bApri As System.Windows.Forms.Button
    Friend WithEvents bNuovo As System.Windows.Forms.Button
    Friend WithEvents ColNumCampionato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDataCreazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDataInizio As CalendarColumn
    Friend WithEvents ColDataFine As CalendarColumn
    Friend WithEvents ColNomeCampionato As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIDCampionato As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
