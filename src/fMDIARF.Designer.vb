<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fMDIARF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pulire le risorse in uso.
    ''' </summary>
    ''' <param name="disposing">true se le risorse gestite devono essere eliminate, false in caso contrario.</param>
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

    ''' <summary>
    ''' Variabile di progettazione necessaria.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    'Richiesto da Progettazione Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fMDIARF))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.CampionatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovoCampionatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApriCampionatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OperazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfiguraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiungiSquadraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellaSquadraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AvviaOperazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcquisisciDatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FineOperazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquadreVALTATROToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SquadreOccasionaliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LocalitàToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LingueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IngleseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ItalianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ModalitàDiFunzionamentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModPersonaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModCampionatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModalitàDiConnessioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RaggiInfrarossiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigSerialeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfiguraSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StrumentiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportaDataBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaDataBaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportaOperazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaOperazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportaCampionatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaCampionatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CampSqToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportaSquadreVALTATROToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaSquadreVALTATROToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportaViarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaViarioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.RipristinaBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuidaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.EsportaLogErroriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RiportaErroriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AssistenzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegistraProdottoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfiguraToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AvviaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.AcquisisciToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.StampaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ConnessioneToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TipoConnToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.AllowMerge = False
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CampionatoToolStripMenuItem, Me.OperazioneToolStripMenuItem, Me.ConfigurazioneToolStripMenuItem, Me.StrumentiToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip.Size = New System.Drawing.Size(698, 24)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip"
        '
        'CampionatoToolStripMenuItem
        '
        Me.CampionatoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuovoCampionatoToolStripMenuItem, Me.ApriCampionatoToolStripMenuItem})
        Me.CampionatoToolStripMenuItem.Name = "CampionatoToolStripMenuItem"
        Me.CampionatoToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.CampionatoToolStripMenuItem.Text = "Campionato"
        Me.CampionatoToolStripMenuItem.Visible = False
        '
        'NuovoCampionatoToolStripMenuItem
        '
        Me.NuovoCampionatoToolStripMenuItem.Image = CType(resources.GetObject("NuovoCampionatoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NuovoCampionatoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NuovoCampionatoToolStripMenuItem.Name = "NuovoCampionatoToolStripMenuItem"
        Me.NuovoCampionatoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NuovoCampionatoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.NuovoCampionatoToolStripMenuItem.Text = "&Nuovo"
        '
        'ApriCampionatoToolStripMenuItem
        '
        Me.ApriCampionatoToolStripMenuItem.Image = CType(resources.GetObject("ApriCampionatoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ApriCampionatoToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.ApriCampionatoToolStripMenuItem.Name = "ApriCampionatoToolStripMenuItem"
        Me.ApriCampionatoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.ApriCampionatoToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ApriCampionatoToolStripMenuItem.Text = "&Apri"
        '
        'OperazioneToolStripMenuItem
        '
        Me.OperazioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator5, Me.ConfiguraToolStripMenuItem, Me.AggiungiSquadraToolStripMenuItem, Me.CancellaSquadraToolStripMenuItem, Me.AvviaOperazioneToolStripMenuItem, Me.AcquisisciDatiToolStripMenuItem, Me.FineOperazioneToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.OperazioneToolStripMenuItem.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.OperazioneToolStripMenuItem.Name = "OperazioneToolStripMenuItem"
        Me.OperazioneToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.OperazioneToolStripMenuItem.Text = "&Operazione"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.NewToolStripMenuItem.Text = "&Nuovo"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenToolStripMenuItem.Text = "&Apri"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(165, 6)
        '
        'ConfiguraToolStripMenuItem
        '
        Me.ConfiguraToolStripMenuItem.Enabled = False
        Me.ConfiguraToolStripMenuItem.Name = "ConfiguraToolStripMenuItem"
        Me.ConfiguraToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ConfiguraToolStripMenuItem.Text = "Configura"
        '
        'AggiungiSquadraToolStripMenuItem
        '
        Me.AggiungiSquadraToolStripMenuItem.Enabled = False
        Me.AggiungiSquadraToolStripMenuItem.Name = "AggiungiSquadraToolStripMenuItem"
        Me.AggiungiSquadraToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AggiungiSquadraToolStripMenuItem.Text = "Aggiungi squadra"
        '
        'CancellaSquadraToolStripMenuItem
        '
        Me.CancellaSquadraToolStripMenuItem.Enabled = False
        Me.CancellaSquadraToolStripMenuItem.Name = "CancellaSquadraToolStripMenuItem"
        Me.CancellaSquadraToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.CancellaSquadraToolStripMenuItem.Text = "Cancella squadra"
        '
        'AvviaOperazioneToolStripMenuItem
        '
        Me.AvviaOperazioneToolStripMenuItem.Enabled = False
        Me.AvviaOperazioneToolStripMenuItem.Name = "AvviaOperazioneToolStripMenuItem"
        Me.AvviaOperazioneToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AvviaOperazioneToolStripMenuItem.Text = "Avvia operazione"
        '
        'AcquisisciDatiToolStripMenuItem
        '
        Me.AcquisisciDatiToolStripMenuItem.Enabled = False
        Me.AcquisisciDatiToolStripMenuItem.Name = "AcquisisciDatiToolStripMenuItem"
        Me.AcquisisciDatiToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.AcquisisciDatiToolStripMenuItem.Text = "Acquisisci dati"
        '
        'FineOperazioneToolStripMenuItem
        '
        Me.FineOperazioneToolStripMenuItem.Enabled = False
        Me.FineOperazioneToolStripMenuItem.Name = "FineOperazioneToolStripMenuItem"
        Me.FineOperazioneToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.FineOperazioneToolStripMenuItem.Text = "Fine operazione"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "&Esci"
        '
        'ConfigurazioneToolStripMenuItem
        '
        Me.ConfigurazioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SquadreVALTATROToolStripMenuItem, Me.SquadreOccasionaliToolStripMenuItem, Me.LocalitàToolStripMenuItem, Me.LingueToolStripMenuItem, Me.ToolStripSeparator6, Me.ModalitàDiFunzionamentoToolStripMenuItem, Me.ModalitàDiConnessioneToolStripMenuItem, Me.ConfigSerialeToolStripMenuItem, Me.ConfiguraSoftwareToolStripMenuItem})
        Me.ConfigurazioneToolStripMenuItem.Name = "ConfigurazioneToolStripMenuItem"
        Me.ConfigurazioneToolStripMenuItem.Size = New System.Drawing.Size(100, 20)
        Me.ConfigurazioneToolStripMenuItem.Text = "Configurazione"
        '
        'SquadreVALTATROToolStripMenuItem
        '
        Me.SquadreVALTATROToolStripMenuItem.Name = "SquadreVALTATROToolStripMenuItem"
        Me.SquadreVALTATROToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SquadreVALTATROToolStripMenuItem.Text = "Squadre VALTATRO"
        '
        'SquadreOccasionaliToolStripMenuItem
        '
        Me.SquadreOccasionaliToolStripMenuItem.Name = "SquadreOccasionaliToolStripMenuItem"
        Me.SquadreOccasionaliToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.SquadreOccasionaliToolStripMenuItem.Text = "Squadre occasionali"
        '
        'LocalitàToolStripMenuItem
        '
        Me.LocalitàToolStripMenuItem.Name = "LocalitàToolStripMenuItem"
        Me.LocalitàToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.LocalitàToolStripMenuItem.Text = "Località"
        Me.LocalitàToolStripMenuItem.Visible = False
        '
        'LingueToolStripMenuItem
        '
        Me.LingueToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IngleseToolStripMenuItem, Me.ItalianoToolStripMenuItem})
        Me.LingueToolStripMenuItem.Name = "LingueToolStripMenuItem"
        Me.LingueToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.LingueToolStripMenuItem.Text = "Lingue"
        '
        'IngleseToolStripMenuItem
        '
        Me.IngleseToolStripMenuItem.Name = "IngleseToolStripMenuItem"
        Me.IngleseToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.IngleseToolStripMenuItem.Tag = ""
        Me.IngleseToolStripMenuItem.Text = "Inglese"
        '
        'ItalianoToolStripMenuItem
        '
        Me.ItalianoToolStripMenuItem.Name = "ItalianoToolStripMenuItem"
        Me.ItalianoToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ItalianoToolStripMenuItem.Tag = ""
        Me.ItalianoToolStripMenuItem.Text = "Italiano"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(217, 6)
        '
        'ModalitàDiFunzionamentoToolStripMenuItem
        '
        Me.ModalitàDiFunzionamentoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ModPersonaleToolStripMenuItem, Me.ModCampionatoToolStripMenuItem})
        Me.ModalitàDiFunzionamentoToolStripMenuItem.Name = "ModalitàDiFunzionamentoToolStripMenuItem"
        Me.ModalitàDiFunzionamentoToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ModalitàDiFunzionamentoToolStripMenuItem.Text = "Modalità di funzionamento"
        '
        'ModPersonaleToolStripMenuItem
        '
        Me.ModPersonaleToolStripMenuItem.Name = "ModPersonaleToolStripMenuItem"
        Me.ModPersonaleToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ModPersonaleToolStripMenuItem.Text = "Personale"
        '
        'ModCampionatoToolStripMenuItem
        '
        Me.ModCampionatoToolStripMenuItem.Name = "ModCampionatoToolStripMenuItem"
        Me.ModCampionatoToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ModCampionatoToolStripMenuItem.Text = "Mod. campionato"
        '
        'ModalitàDiConnessioneToolStripMenuItem
        '
        Me.ModalitàDiConnessioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RaggiInfrarossiToolStripMenuItem, Me.RadioToolStripMenuItem})
        Me.ModalitàDiConnessioneToolStripMenuItem.Name = "ModalitàDiConnessioneToolStripMenuItem"
        Me.ModalitàDiConnessioneToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ModalitàDiConnessioneToolStripMenuItem.Text = "Modalità di connessione"
        '
        'RaggiInfrarossiToolStripMenuItem
        '
        Me.RaggiInfrarossiToolStripMenuItem.Name = "RaggiInfrarossiToolStripMenuItem"
        Me.RaggiInfrarossiToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RaggiInfrarossiToolStripMenuItem.Text = "Raggi infrarossi"
        '
        'RadioToolStripMenuItem
        '
        Me.RadioToolStripMenuItem.Name = "RadioToolStripMenuItem"
        Me.RadioToolStripMenuItem.Size = New System.Drawing.Size(176, 22)
        Me.RadioToolStripMenuItem.Text = "Radio"
        '
        'ConfigSerialeToolStripMenuItem
        '
        Me.ConfigSerialeToolStripMenuItem.Name = "ConfigSerialeToolStripMenuItem"
        Me.ConfigSerialeToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ConfigSerialeToolStripMenuItem.Text = "Configurazione seriale"
        '
        'ConfiguraSoftwareToolStripMenuItem
        '
        Me.ConfiguraSoftwareToolStripMenuItem.Name = "ConfiguraSoftwareToolStripMenuItem"
        Me.ConfiguraSoftwareToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ConfiguraSoftwareToolStripMenuItem.Text = "Configura software"
        '
        'StrumentiToolStripMenuItem
        '
        Me.StrumentiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StampaToolStripMenuItem, Me.ToolStripSeparator12, Me.ImportaDataBaseToolStripMenuItem, Me.EsportaDataBaseToolStripMenuItem, Me.ToolStripSeparator2, Me.ImportaOperazioneToolStripMenuItem, Me.EsportaOperazioneToolStripMenuItem, Me.ToolStripSeparator3, Me.ImportaCampionatoToolStripMenuItem, Me.EsportaCampionatoToolStripMenuItem, Me.CampSqToolStripSeparator, Me.ImportaSquadreVALTATROToolStripMenuItem, Me.EsportaSquadreVALTATROToolStripMenuItem, Me.ToolStripSeparator7, Me.ImportaViarioToolStripMenuItem, Me.EsportaViarioToolStripMenuItem, Me.ToolStripSeparator9, Me.RipristinaBackupToolStripMenuItem})
        Me.StrumentiToolStripMenuItem.Name = "StrumentiToolStripMenuItem"
        Me.StrumentiToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.StrumentiToolStripMenuItem.Text = "&Strumenti"
        '
        'StampaToolStripMenuItem
        '
        Me.StampaToolStripMenuItem.Enabled = False
        Me.StampaToolStripMenuItem.Name = "StampaToolStripMenuItem"
        Me.StampaToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.StampaToolStripMenuItem.Text = "Stampa"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(183, 6)
        '
        'ImportaDataBaseToolStripMenuItem
        '
        Me.ImportaDataBaseToolStripMenuItem.Name = "ImportaDataBaseToolStripMenuItem"
        Me.ImportaDataBaseToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ImportaDataBaseToolStripMenuItem.Text = "Importa database"
        '
        'EsportaDataBaseToolStripMenuItem
        '
        Me.EsportaDataBaseToolStripMenuItem.Name = "EsportaDataBaseToolStripMenuItem"
        Me.EsportaDataBaseToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EsportaDataBaseToolStripMenuItem.Text = "Esporta database"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'ImportaOperazioneToolStripMenuItem
        '
        Me.ImportaOperazioneToolStripMenuItem.Name = "ImportaOperazioneToolStripMenuItem"
        Me.ImportaOperazioneToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ImportaOperazioneToolStripMenuItem.Text = "Importa operazione"
        Me.ImportaOperazioneToolStripMenuItem.Visible = False
        '
        'EsportaOperazioneToolStripMenuItem
        '
        Me.EsportaOperazioneToolStripMenuItem.Name = "EsportaOperazioneToolStripMenuItem"
        Me.EsportaOperazioneToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EsportaOperazioneToolStripMenuItem.Text = "Esporta operazione"
        Me.EsportaOperazioneToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator3.Visible = False
        '
        'ImportaCampionatoToolStripMenuItem
        '
        Me.ImportaCampionatoToolStripMenuItem.Name = "ImportaCampionatoToolStripMenuItem"
        Me.ImportaCampionatoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ImportaCampionatoToolStripMenuItem.Text = "Importa campionato"
        Me.ImportaCampionatoToolStripMenuItem.Visible = False
        '
        'EsportaCampionatoToolStripMenuItem
        '
        Me.EsportaCampionatoToolStripMenuItem.Name = "EsportaCampionatoToolStripMenuItem"
        Me.EsportaCampionatoToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EsportaCampionatoToolStripMenuItem.Text = "Esporta campionato"
        Me.EsportaCampionatoToolStripMenuItem.Visible = False
        '
        'CampSqToolStripSeparator
        '
        Me.CampSqToolStripSeparator.Name = "CampSqToolStripSeparator"
        Me.CampSqToolStripSeparator.Size = New System.Drawing.Size(183, 6)
        Me.CampSqToolStripSeparator.Visible = False
        '
        'ImportaSquadreVALTATROToolStripMenuItem
        '
        Me.ImportaSquadreVALTATROToolStripMenuItem.Name = "ImportaSquadreVALTATROToolStripMenuItem"
        Me.ImportaSquadreVALTATROToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ImportaSquadreVALTATROToolStripMenuItem.Text = "Importa squadre VALTATRO"
        Me.ImportaSquadreVALTATROToolStripMenuItem.Visible = False
        '
        'EsportaSquadreVALTATROToolStripMenuItem
        '
        Me.EsportaSquadreVALTATROToolStripMenuItem.Name = "EsportaSquadreVALTATROToolStripMenuItem"
        Me.EsportaSquadreVALTATROToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EsportaSquadreVALTATROToolStripMenuItem.Text = "Esporta squadre VALTATRO"
        Me.EsportaSquadreVALTATROToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator7.Visible = False
        '
        'ImportaViarioToolStripMenuItem
        '
        Me.ImportaViarioToolStripMenuItem.Name = "ImportaViarioToolStripMenuItem"
        Me.ImportaViarioToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ImportaViarioToolStripMenuItem.Text = "Importa viario"
        Me.ImportaViarioToolStripMenuItem.Visible = False
        '
        'EsportaViarioToolStripMenuItem
        '
        Me.EsportaViarioToolStripMenuItem.Name = "EsportaViarioToolStripMenuItem"
        Me.EsportaViarioToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.EsportaViarioToolStripMenuItem.Text = "Esporta viario"
        Me.EsportaViarioToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator9.Visible = False
        '
        'RipristinaBackupToolStripMenuItem
        '
        Me.RipristinaBackupToolStripMenuItem.Name = "RipristinaBackupToolStripMenuItem"
        Me.RipristinaBackupToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.RipristinaBackupToolStripMenuItem.Text = "Ripristina backup"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GuidaToolStripMenuItem, Me.ToolStripSeparator13, Me.EsportaLogErroriToolStripMenuItem, Me.RiportaErroriToolStripMenuItem, Me.AssistenzaToolStripMenuItem, Me.ToolStripSeparator8, Me.RegistraProdottoToolStripMenuItem, Me.ToolStripSeparator4, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(48, 20)
        Me.HelpMenu.Text = "&Aiuto"
        '
        'GuidaToolStripMenuItem
        '
        Me.GuidaToolStripMenuItem.Name = "GuidaToolStripMenuItem"
        Me.GuidaToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.GuidaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.GuidaToolStripMenuItem.Text = "Guida"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(196, 6)
        '
        'EsportaLogErroriToolStripMenuItem
        '
        Me.EsportaLogErroriToolStripMenuItem.Name = "EsportaLogErroriToolStripMenuItem"
        Me.EsportaLogErroriToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EsportaLogErroriToolStripMenuItem.Text = "Esporta log errori"
        '
        'RiportaErroriToolStripMenuItem
        '
        Me.RiportaErroriToolStripMenuItem.Name = "RiportaErroriToolStripMenuItem"
        Me.RiportaErroriToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.RiportaErroriToolStripMenuItem.Text = "Riporta errori"
        Me.RiportaErroriToolStripMenuItem.Visible = False
        '
        'AssistenzaToolStripMenuItem
        '
        Me.AssistenzaToolStripMenuItem.Name = "AssistenzaToolStripMenuItem"
        Me.AssistenzaToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AssistenzaToolStripMenuItem.Text = "Assistenza"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(196, 6)
        Me.ToolStripSeparator8.Visible = False
        '
        'RegistraProdottoToolStripMenuItem
        '
        Me.RegistraProdottoToolStripMenuItem.Name = "RegistraProdottoToolStripMenuItem"
        Me.RegistraProdottoToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.RegistraProdottoToolStripMenuItem.Text = "Registra prodotto"
        Me.RegistraProdottoToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(196, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AboutToolStripMenuItem.Text = "Informazioni su..."
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.ToolStripSeparator10, Me.ConfiguraToolStripButton, Me.AvviaToolStripButton, Me.AcquisisciToolStripButton, Me.ToolStripSeparator11, Me.StampaToolStripButton})
        Me.ToolStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip.Size = New System.Drawing.Size(698, 25)
        Me.ToolStrip.TabIndex = 1
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "Nuovo"
        Me.NewToolStripButton.ToolTipText = "Nuova operazione"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Black
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "Apri"
        Me.OpenToolStripButton.ToolTipText = "Apri operazione"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 25)
        '
        'ConfiguraToolStripButton
        '
        Me.ConfiguraToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ConfiguraToolStripButton.Enabled = False
        Me.ConfiguraToolStripButton.Image = CType(resources.GetObject("ConfiguraToolStripButton.Image"), System.Drawing.Image)
        Me.ConfiguraToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ConfiguraToolStripButton.Name = "ConfiguraToolStripButton"
        Me.ConfiguraToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ConfiguraToolStripButton.Text = "ToolStripButton"
        Me.ConfiguraToolStripButton.ToolTipText = "Configura"
        '
        'AvviaToolStripButton
        '
        Me.AvviaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AvviaToolStripButton.Enabled = False
        Me.AvviaToolStripButton.Image = CType(resources.GetObject("AvviaToolStripButton.Image"), System.Drawing.Image)
        Me.AvviaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AvviaToolStripButton.Name = "AvviaToolStripButton"
        Me.AvviaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AvviaToolStripButton.Text = "ToolStripButton"
        Me.AvviaToolStripButton.ToolTipText = "Avvia"
        '
        'AcquisisciToolStripButton
        '
        Me.AcquisisciToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AcquisisciToolStripButton.Enabled = False
        Me.AcquisisciToolStripButton.Image = CType(resources.GetObject("AcquisisciToolStripButton.Image"), System.Drawing.Image)
        Me.AcquisisciToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AcquisisciToolStripButton.Name = "AcquisisciToolStripButton"
        Me.AcquisisciToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.AcquisisciToolStripButton.Text = "ToolStripButton"
        Me.AcquisisciToolStripButton.ToolTipText = "Acquisisci"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'StampaToolStripButton
        '
        Me.StampaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.StampaToolStripButton.Enabled = False
        Me.StampaToolStripButton.Image = CType(resources.GetObject("StampaToolStripButton.Image"), System.Drawing.Image)
        Me.StampaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.StampaToolStripButton.Name = "StampaToolStripButton"
        Me.StampaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.StampaToolStripButton.Text = "Stampa"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConnessioneToolStripStatusLabel, Me.TipoConnToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 512)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(698, 22)
        Me.StatusStrip.TabIndex = 2
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ConnessioneToolStripStatusLabel
        '
        Me.ConnessioneToolStripStatusLabel.Name = "ConnessioneToolStripStatusLabel"
        Me.ConnessioneToolStripStatusLabel.Size = New System.Drawing.Size(78, 17)
        Me.ConnessioneToolStripStatusLabel.Text = "Connessione:"
        '
        'TipoConnToolStripStatusLabel
        '
        Me.TipoConnToolStripStatusLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.TipoConnToolStripStatusLabel.Name = "TipoConnToolStripStatusLabel"
        Me.TipoConnToolStripStatusLabel.Size = New System.Drawing.Size(84, 17)
        Me.TipoConnToolStripStatusLabel.Text = "IR"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.CheckFileExists = False
        Me.SaveFileDialog.Filter = "Tutti i file|*.*"
        '
        'fMDIARF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(698, 534)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "fMDIARF"
        Me.Text = "VALTATRO Champions League"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GuidaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OperazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ConfigurazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModalitàDiFunzionamentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModPersonaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModCampionatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigSerialeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiguraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiungiSquadraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaSquadraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvviaOperazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FineOperazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcquisisciDatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StrumentiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaDataBaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents EsportaDataBaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LocalitàToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaOperazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsportaOperazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportaCampionatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsportaCampionatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CampionatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquadreVALTATROToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CampSqToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportaSquadreVALTATROToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsportaSquadreVALTATROToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AvviaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AcquisisciToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConfiguraToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportaViarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsportaViarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StampaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampaToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ModalitàDiConnessioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RaggiInfrarossiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RadioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistraProdottoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RiportaErroriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NuovoCampionatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApriCampionatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RipristinaBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnessioneToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TipoConnToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EsportaLogErroriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiguraSoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SquadreOccasionaliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AssistenzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LingueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IngleseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ItalianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
End Class
