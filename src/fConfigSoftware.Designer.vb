Option Compare Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fConfigSoftware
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fConfigSoftware))
        Me.cbCancOperazione = New System.Windows.Forms.CheckBox()
        Me.cbCancCampionati = New System.Windows.Forms.CheckBox()
        Me.cbCancOperatore = New System.Windows.Forms.CheckBox()
        Me.cbCancCaschetti = New System.Windows.Forms.CheckBox()
        Me.cbCancSquadre = New System.Windows.Forms.CheckBox()
        Me.cbCosaVuoiFare = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownTimeoutCasc = New System.Windows.Forms.NumericUpDown()
        Me.lTimeout = New System.Windows.Forms.Label()
        CType(Me.NumericUpDownTimeoutCasc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbCancOperazione
        '
        Me.cbCancOperazione.AutoSize = True
        Me.cbCancOperazione.Location = New System.Drawing.Point(9, 18)
        Me.cbCancOperazione.Name = "cbCancOperazione"
        Me.cbCancOperazione.Size = New System.Drawing.Size(265, 17)
        Me.cbCancOperazione.TabIndex = 0
        Me.cbCancOperazione.Text = "Verifica tipo di operazione quando cancelli una gara"
        Me.cbCancOperazione.UseVisualStyleBackColor = True
        '
        'cbCancCampionati
        '
        Me.cbCancCampionati.AutoSize = True
        Me.cbCancCampionati.Location = New System.Drawing.Point(9, 41)
        Me.cbCancCampionati.Name = "cbCancCampionati"
        Me.cbCancCampionati.Size = New System.Drawing.Size(256, 17)
        Me.cbCancCampionati.TabIndex = 1
        Me.cbCancCampionati.Text = "Verifica campionati quando cancelli una gara"
        Me.cbCancCampionati.UseVisualStyleBackColor = True
        '
        'cbCancOperatore
        '
        Me.cbCancOperatore.AutoSize = True
        Me.cbCancOperatore.Location = New System.Drawing.Point(9, 64)
        Me.cbCancOperatore.Name = "cbCancOperatore"
        Me.cbCancOperatore.Size = New System.Drawing.Size(274, 17)
        Me.cbCancOperatore.TabIndex = 2
        Me.cbCancOperatore.Text = "Verifica tipo di operatore quando cancelli una gara"
        Me.cbCancOperatore.UseVisualStyleBackColor = True
        '
        'cbCancCaschetti
        '
        Me.cbCancCaschetti.AutoSize = True
        Me.cbCancCaschetti.Location = New System.Drawing.Point(9, 87)
        Me.cbCancCaschetti.Name = "cbCancCaschetti"
        Me.cbCancCaschetti.Size = New System.Drawing.Size(316, 17)
        Me.cbCancCaschetti.TabIndex = 3
        Me.cbCancCaschetti.Text = "Verifica tipo palla che rotola quando cancelli una gara"
        Me.cbCancCaschetti.UseVisualStyleBackColor = True
        '
        'cbCancSquadre
        '
        Me.cbCancSquadre.AutoSize = True
        Me.cbCancSquadre.Location = New System.Drawing.Point(9, 110)
        Me.cbCancSquadre.Name = "cbCancSquadre"
        Me.cbCancSquadre.Size = New System.Drawing.Size(271, 17)
        Me.cbCancSquadre.TabIndex = 4
        Me.cbCancSquadre.Text = "Verifica elenco squadre quando cancelli una gara"
        Me.cbCancSquadre.UseVisualStyleBackColor = True
        '
        'cbCosaVuoiFare
        '
        Me.cbCosaVuoiFare.AutoSize = True
        Me.cbCosaVuoiFare.Location = New System.Drawing.Point(9, 133)
        Me.cbCosaVuoiFare.Name = "cbCosaVuoiFare"
        Me.cbCosaVuoiFare.Size = New System.Drawing.Size(251, 17)
        Me.cbCosaVuoiFare.TabIndex = 5
        Me.cbCosaVuoiFare.Text = "Verifica i prima di effettuare la stampa del PDF"
        Me.cbCosaVuoiFare.UseVisualStyleBackColor = True
        '
        'NumericUpDownTimeoutCasc
        '
        Me.NumericUpDownTimeoutCasc.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownTimeoutCasc.Location = New System.Drawing.Point(9, 156)
        Me.NumericUpDownTimeoutCasc.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.NumericUpDownTimeoutCasc.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDownTimeoutCasc.Name = "NumericUpDownTimeoutCasc"
        Me.NumericUpDownTimeoutCasc.Size = New System.Drawing.Size(37, 20)
        Me.NumericUpDownTimeoutCasc.TabIndex = 6
        Me.NumericUpDownTimeoutCasc.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lTimeout
        '
        Me.lTimeout.AutoSize = True
        Me.lTimeout.Location = New System.Drawing.Point(52, 158)
        Me.lTimeout.Name = "lTimeout"
        Me.lTimeout.Size = New System.Drawing.Size(152, 13)
        Me.lTimeout.TabIndex = 7
        Me.lTimeout.Text = "Timeout ricerca caschetti MIPIM"
        '
        'fConfigSoftware
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(328, 188)
        Me.Controls.Add(Me.lTimeout)
        Me.Controls.Add(Me.NumericUpDownTimeoutCasc)
        Me.Controls.Add(Me.cbCosaVuoiFare)
        Me.Controls.Add(Me.cbCancSquadre)
        Me.Controls.Add(Me.cbCancCaschetti)
        Me.Controls.Add(Me.cbCancOperatore)
        Me.Controls.Add(Me.cbCancCampionati)
        Me.Controls.Add(Me.cbCancOperazione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fConfigSoftware"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configurazione software"
        CType(Me.NumericUpDownTimeoutCasc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbCancOperazione As System.Windows.Forms.CheckBox
    Friend WithEvents cbCancCampionati As System.Windows.Forms.CheckBox
    Friend WithEvents cbCancOperatore As System.Windows.Forms.CheckBox
    Friend WithEvents cbCancCaschetti As System.Windows.Forms.CheckBox
    Friend WithEvents cbCancSquadre As System.Windows.Forms.CheckBox
    Friend WithEvents cbCosaVuoiFare As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDownTimeoutCasc As System.Windows.Forms.NumericUpDown
    Friend WithEvents lTimeout As System.Windows.Forms.Label
End Class
