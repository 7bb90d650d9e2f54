<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperationsForm2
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OperationsForm2))
        Me.dgvOperazioni = New System.Windows.Forms.DataGridView()
        Me.ColNumOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataCreazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataInizio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDataFine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNomeOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIDOperazione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OperazioniBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DBARF_DataSet = New ApplicationVALTATROChampionsLeague.DBARF_DataSet()
        Me.bCancella = New System.Windows.Forms.Button()
        Me.bClassifica = New System.Windows.Forms.Button()
        Me.bAzzera = New System.Windows.Forms.Button()
        Me.bApri = New System.Windows.Forms.Button()
        Me.OperazioniTA = New OperationsTableAdapter()
        CType(Me.dgvOperazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperazioniBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvOperazioni
        '
        Me.dgvOperazioni.AllowUserToAddRows = False
        Me.dgvOperazioni.AllowUserToResizeColumns = False
        Me.dgvOperazioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvOperazioni.AutoGenerateColumns = False
        Me.dgvOperazioni.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvOperazioni.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColNumOperazione, Me.ColDataCreazione, Me.ColDataInizio, Me.ColDataFine, Me.ColNomeOperazione, Me.ColNote, Me.ColIDOperazione})
        Me.dgvOperazioni.DataSource = Me.OperazioniBindingSource
        Me.dgvOperazioni.Location = New System.Drawing.Point(12, 12)
        Me.dgvOperazioni.MultiSelect = False
        Me.dgvOperazioni.Name = "dgvOperazioni"
        Me.dgvOperazioni.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvOperazioni.Size = New System.Drawing.Size(622, 285)
        Me.dgvOperazioni.TabIndex = 0
        '
        'ColNumOperazione
        '
        Me.ColNumOperazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.ColNumOperazione.HeaderText = "Num."
        Me.ColNumOperazione.Name = "ColNumOperazione"
        Me.ColNumOperazione.ReadOnly = True
        Me.ColNumOperazione.Width = 98
        '
        'ColDataCreazione
        '
        Me.ColDataCreazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDataCreazione.DataPropertyName = "DataCreazione"
        Me.ColDataCreazione.HeaderText = "Data Creazione"
        Me.ColDataCreazione.Name = "ColDataCreazione"
        Me.ColDataCreazione.ReadOnly = True
        Me.ColDataCreazione.Width = 105
        '
        'ColDataInizio
        '
        Me.ColDataInizio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDataInizio.DataPropertyName = "DataInizio"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.ColDataInizio.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColDataInizio.HeaderText = "Data Inizio Classifica"
        Me.ColDataInizio.Name = "ColDataInizio"
        Me.ColDataInizio.ReadOnly = True
        Me.ColDataInizio.Width = 82
        '
        'ColDataFine
        '
        Me.ColDataFine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColDataFine.DataPropertyName = "DataFine"
        Me.ColDataFine.HeaderText = "Data Fine Classifica"
        Me.ColDataFine.Name = "ColDataFine"
        Me.ColDataFine.ReadOnly = True
        Me.ColDataFine.Width = 78
        '
        'ColNomeOperazione
        '
        Me.ColNomeOperazione.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNomeOperazione.DataPropertyName = "NomeOperazione"
        Me.ColNomeOperazione.HeaderText = "Descrizione"
        Me.ColNomeOperazione.Name = "ColNomeOperazione"
        Me.ColNomeOperazione.Width = 60
        '
        'ColNote
        '
        Me.ColNote.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColNote.DataPropertyName = "Note"
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColNote.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColNote.HeaderText = "Note"
        Me.ColNote.Name = "ColNote"
        Me.ColNote.Width = 55
        '
        'ColIDOperazione
        '
        Me.ColIDOperazione.DataPropertyName = "IDOperazione"
        Me.ColIDOperazione.HeaderText = "IDOperazione"
        Me.ColIDOperazione.Name = "ColIDOperazione"
        Me.ColIDOperazione.Visible = False
        '
        'OperazioniBindingSource
        '
        Me.OperazioniBindingSource.DataMember = "Operazioni"
        Me.OperazioniBindingSource.DataSource = Me.DBARF_DataSet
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
        'bClassifica
        '
        Me.bClassifica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.bClassifica.AutoSize = True
        Me.bClassifica.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bClassifica.ForeColor = System.Drawing.Color.MediumBlue
        Me.bClassifica.Location = New System.Drawing.Point(12, 303)
        Me.bClassifica.Name = "bClassifica"
        Me.bClassifica.Size = New System.Drawing.Size(140, 23)
        Me.bClassifica.TabIndex = 4
        Me.bClassifica.Text = "Dati Ricalcolati"
        Me.bClassifica.UseVisualStyleBackColor = True
        Me.bClassifica.Visible = False
        '
        'bAzzera
        '
        Me.bAzzera.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bAzzera.Location = New System.Drawing.Point(452, 303)
        Me.bAzzera.Name = "bAzzera"
        Me.bAzzera.Size = New System.Drawing.Size(86, 23)
        Me.bAzzera.TabIndex = 2
        Me.bAzzera.Text = "Azzera Dati.."
        Me.bAzzera.UseVisualStyleBackColor = True
        '
        'bApri
        '
        Me.bApri.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bApri.Location = New System.Drawing.Point(350, 303)
        Me.bApri.Name = "bApri"
        Me.bApri.Size = New System.Drawing.Size(75, 23)
        Me.bApri.TabIndex = 1
        Me.bApri.Text = "Apri"
        Me.bApri.UseVisualStyleBackColor = True
        '
        'OperazioniTA
        '
        Me.OperazioniTA.ClearBeforeFill = True
        '
        'OperationsForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(646, 332)
        Me.Controls.Add(Me.bApri)
        Me.Controls.Add(Me.bAzzera)
        Me.Controls.Add(Me.bClassifica)
        Me.Controls.Add(Me.bCancella)
        Me.Controls.Add(Me.dgvOperazioni)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "OperationsForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Operazioni"
        CType(Me.dgvOperazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperazioniBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DBARF_DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvOperazioni As System.Windows.Forms.DataGridView
    Friend WithEvents bCancella As System.Windows.Forms.Button
    Friend WithEvents bClassifica As System.Windows.Forms.Button
    Friend WithEvents bAzzera As System.Windows.Forms.Button
    Friend WithEvents bApri As System.Windows.Forms.Button
    Friend WithEvents OperazioniBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DBARF_DataSet As ApplicationVALTATROChampionsLeague.DBARF_DataSet
    Friend WithEvents ColNumOperazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDataCreazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDataInizio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDataFine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNomeOperazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColNote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIDOperazione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OperazioniTA As OperationsTableAdapter
End Class
