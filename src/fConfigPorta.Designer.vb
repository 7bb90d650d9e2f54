<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fConfigPorta
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fConfigPorta))
        Me.gbPort = New System.Windows.Forms.GroupBox
        Me.cbPorta = New System.Windows.Forms.ComboBox
        Me.bTestConn = New System.Windows.Forms.Button
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.cbConnessoValtatroRadioControl = New System.Windows.Forms.CheckBox
        Me.cbTestOk = New System.Windows.Forms.CheckBox
        Me.cbRicercaValtatro = New System.Windows.Forms.CheckBox
        Me.gbStatoTest = New System.Windows.Forms.GroupBox
        Me.gbPort.SuspendLayout()
        Me.gbStatoTest.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbPort
        '
        Me.gbPort.Controls.Add(Me.cbPorta)
        Me.gbPort.Location = New System.Drawing.Point(45, 11)
        Me.gbPort.Name = "gbPort"
        Me.gbPort.Size = New System.Drawing.Size(123, 65)
        Me.gbPort.TabIndex = 0
        Me.gbPort.TabStop = False
        Me.gbPort.Text = "Porta Valtatro"
        '
        'cbPorta
        '
        Me.cbPorta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPorta.FormattingEnabled = True
        Me.cbPorta.Location = New System.Drawing.Point(10, 27)
        Me.cbPorta.Name = "cbPorta"
        Me.cbPorta.Size = New System.Drawing.Size(101, 21)
        Me.cbPorta.TabIndex = 0
        '
        'bTestConn
        '
        Me.bTestConn.Location = New System.Drawing.Point(56, 82)
        Me.bTestConn.Name = "bTestConn"
        Me.bTestConn.Size = New System.Drawing.Size(100, 21)
        Me.bTestConn.TabIndex = 1
        Me.bTestConn.Text = "Test Connessione"
        Me.bTestConn.UseVisualStyleBackColor = True
        '
        'Timer
        '
        Me.Timer.Interval = 500
        '
        'cbConnessoValtatroRadioControl
        '
        Me.cbConnessoValtatroRadioControl.AutoSize = True
        Me.cbConnessoValtatroRadioControl.Enabled = False
        Me.cbConnessoValtatroRadioControl.ForeColor = System.Drawing.Color.OrangeRed
        Me.cbConnessoValtatroRadioControl.Location = New System.Drawing.Point(6, 18)
        Me.cbConnessoValtatroRadioControl.Name = "cbConnessoValtatroRadioControl"
        Me.cbConnessoValtatroRadioControl.Size = New System.Drawing.Size(179, 17)
        Me.cbConnessoValtatroRadioControl.TabIndex = 0
        Me.cbConnessoValtatroRadioControl.Text = "é connesso con VALTATRO Radio Control"
        Me.cbConnessoValtatroRadioControl.UseVisualStyleBackColor = True
        '
        'cbTestOk
        '
        Me.cbTestOk.AutoSize = True
        Me.cbTestOk.Enabled = False
        Me.cbTestOk.ForeColor = System.Drawing.Color.OrangeRed
        Me.cbTestOk.Location = New System.Drawing.Point(6, 56)
        Me.cbTestOk.Name = "cbTestOk"
        Me.cbTestOk.Size = New System.Drawing.Size(164, 17)
        Me.cbTestOk.TabIndex = 4
        Me.cbTestOk.Text = "La connessione è avvenuta."
        Me.cbTestOk.UseVisualStyleBackColor = True
        '
        'cbRicercaValtatro
        '
        Me.cbRicercaValtatro.AutoSize = True
        Me.cbRicercaValtatro.Enabled = False
        Me.cbRicercaValtatro.ForeColor = System.Drawing.Color.OrangeRed
        Me.cbRicercaValtatro.Location = New System.Drawing.Point(6, 36)
        Me.cbRicercaValtatro.Name = "cbRicercaValtatro"
        Me.cbRicercaValtatro.Size = New System.Drawing.Size(119, 17)
        Me.cbRicercaValtatro.TabIndex = 2
        Me.cbRicercaValtatro.Text = "Ricerca Valtatro in corso"
        Me.cbRicercaValtatro.UseVisualStyleBackColor = True
        '
        'gbStatoTest
        '
        Me.gbStatoTest.Controls.Add(Me.cbTestOk)
        Me.gbStatoTest.Controls.Add(Me.cbConnessoValtatroRadioControl)
        Me.gbStatoTest.Controls.Add(Me.cbRicercaValtatro)
        Me.gbStatoTest.Location = New System.Drawing.Point(10, 109)
        Me.gbStatoTest.Name = "gbStatoTest"
        Me.gbStatoTest.Size = New System.Drawing.Size(193, 79)
        Me.gbStatoTest.TabIndex = 2
        Me.gbStatoTest.TabStop = False
        Me.gbStatoTest.Text = "Stato del Test"
        '
        'fConfigPorta
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(213, 199)
        Me.Controls.Add(Me.gbStatoTest)
        Me.Controls.Add(Me.bTestConn)
        Me.Controls.Add(Me.gbPort)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fConfigPorta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Config VALTATRO Com"
        Me.gbPort.ResumeLayout(False)
        Me.gbStatoTest.ResumeLayout(False)
        Me.gbStatoTest.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbPort As System.Windows.Forms.GroupBox
    Friend WithEvents cbPorta As System.Windows.Forms.ComboBox
    Friend WithEvents bTestConn As System.Windows.Forms.Button
    Private WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents cbConnessoValtatroRadioControl As System.Windows.Forms.CheckBox
    Friend WithEvents cbTestOk As System.Windows.Forms.CheckBox
    Friend WithEvents cbRicercaValtatro As System.Windows.Forms.CheckBox
    Friend WithEvents gbStatoTest As System.Windows.Forms.GroupBox

End Class
