' Main MDI window of the program: it hosts the operation windows and the tool windows, restores
' its size, language and mode from My.Settings at start, and saves its layout at close. On load it
' checks the registration, reads the demo flag and sets the menu checks, then can open a start-up
' helper whose events run the same handlers as the menus. Each new or opened operation becomes an
' OperationsForm child kept in fArray; the operation menu and toolbar commands find the focused
' one through SelezionaMdiClass and forward to it. Each Try block shows the exception message and
' appends a log line with a function label and a line number. Option Compare Text makes every
' string = and Select Case here case-insensitive, so a stored "RADIO" still matches radio.
Option Compare Text

Public Class fMDIARF

    Private fOperazioneAttiva As OperationsForm
    ''' <summary>
    ''' Holds the modal edit dialog only while AddCampAperti runs; that method disposes it after
    ''' reading IsModified.
    ''' </summary>
    Private fOperazione As OperationEditForm
    ''' <summary>
    ''' Holds the modal operation picker only while AddCampAperto runs; it is disposed there after
    ''' the chosen id is read.
    ''' </summary>
    Private fCampionato As OperationsForm2
    ''' <summary>
    ''' Reused across clicks; ConfigSerialeToolStripMenuItem_Click builds a new one only after this
    ''' one has been disposed, which closing a modeless form does.
    ''' </summary>
    Private fConfigurazionePorta As fConfigPorta = New fConfigPorta
    ''' <summary>
    ''' Read by InizializeStatusForm for status and demo flag, so whichever instance is here last
    ''' decides them; RegistraProdottoToolStripMenuItem_Click replaces it with a new dialog.
    ''' </summary>
    Private fRegistrazioneProdotto As fRegistrazione = New fRegistrazione
    ''' <summary>
    ''' Shared by the New, Open, NuovoCampionato and ApriCampionato handlers; each assigns a fresh
    ''' selector, shows it modally, reads the grid and disposes it, so nothing outlives one handler
    ''' call.
    ''' </summary>
    Private fSelezionaCampionatoToDelete As fSelezionaCampionato
    ''' <summary>
    ''' Single backup helper used only by RipristinaBackupToolStripMenuItem_Click.
    ''' </summary>
    Private fBackup As BackupWorker = New BackupWorker
    ''' <summary>
    ''' Single transfer helper behind the database import and export menu items.
    ''' </summary>
    Private fTrasferimentoDati As DataTransferManager = New DataTransferManager
    ''' <summary>
    ''' Every OperationsForm opened by AddCampAperti or AddCampAperto is appended here; entries are
    ''' not removed when a window closes, so SelezionaMdiClass has to skip disposed ones.
    ''' </summary>
    Private fArray As List(Of OperationsForm) = New List(Of OperationsForm)
    ''' <summary>
    ''' Created only when My.Settings.CosaVuoiFare is set at load, so it stays Nothing otherwise.
    ''' </summary>
    Private fCosaVuoiFare As ApplicationVALTATROChampionsLeague.fCosaVuoiFare
    Private fErrori As fRiportaErrori = New fRiportaErrori
    Private fConfigCampionatoNew As fConfigCampionato = New fConfigCampionato
    Private fSquadreOccasionali As OccasionalTeamsForm = New OccasionalTeamsForm(VersionDemo)
    Private fConfigSw As fConfigSoftware = New fConfigSoftware
    ''' <summary>
    ''' The False argument is passed to the ReportMailer constructor as it stands.
    ''' </summary>
    Private fInvioReport As ReportMailer = New ReportMailer(False)
    ''' <summary>
    ''' Registration status copied from the registration dialog by InizializeStatusForm and passed
    ''' to the About box.
    ''' </summary>
    Private StatusProdotto As String
    Private IsMdiAcquisizioneChildClass As Boolean = True
    ''' <summary>
    ''' Demo flag read from the registration dialog by InizializeStatusForm; it is passed into the
    ''' constructors of the operation and team windows built after that call.
    ''' </summary>
    Private VersionDemo As Boolean = False
    ''' <summary>
    ''' Reused across clicks and rebuilt only after being disposed.
    ''' </summary>
    Private fLocalita As MunicipalityManagerForm = New MunicipalityManagerForm(VersionDemo)
    ''' <summary>
    ''' Reused across clicks and rebuilt only after being disposed.
    ''' </summary>
    Private fValtatroRegistrati As TeamsForm = New TeamsForm(VersionDemo)
    ''' <summary>
    ''' One exporter serves the operation, championship, team and Viario export items.
    ''' </summary>
    Private fEsportazione As DatabaseBackupExporter = New DatabaseBackupExporter
    ''' <summary>
    ''' One importer serves the operation, championship, team and Viario import items.
    ''' </summary>
    Private fImportazione As ImportDatabase = New ImportDatabase

    ''' <summary>
    ''' Start-up order matters: language first so later messages use it, then registration, then the
    ''' demo flag and menu state, then the saved layout, and finally the table reload before any
    ''' child can read data.
    ''' </summary>
    Private Sub fMDIARF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Sets the UI culture, language checks and menu texts before any dialog below is
            ' shown.
            PreConfig()
            ' The registration dialog is shown only when the authorization check fails; an empty
            ' statusReg after it means no registration was obtained and the window is asked to
            ' close.
            If Not fRegistrazioneProdotto.ControlloAutorizzazione Then
                fRegistrazioneProdotto.ShowDialog()
                If fRegistrazioneProdotto.statusReg = String.Empty Then
                    Me.Close()
                End If
            End If
            'Inizializzo Controlli
            InizializeStatusForm()
            ' Any TipoDb value other than personale checks the championship item, including an
            ' empty setting.
            If My.Settings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString Then
                ModPersonaleToolStripMenuItem.Checked = True
            Else
                ModCampionatoToolStripMenuItem.Checked = True
            End If
            ' Any value other than radio, compared without case, is shown as the infrared mode
            ' with the Local label.
            If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.radio.ToString Then
                RadioToolStripMenuItem.Checked = True
                TipoConnToolStripStatusLabel.Text = ApplicationUtilities.ConnectionType.radio.ToString.ToUpper
            Else
                RaggiInfrarossiToolStripMenuItem.Checked = True
                TipoConnToolStripStatusLabel.Text = ApplicationUtilities.ConnectionType.Local.ToString.ToUpper
            End If

            'Controllo visualizzazione form
            If My.Settings.MDIHeight < 0 Then
                ' A negative MDIHeight is the marker written at close for a maximized window.
                Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            End If
            ' Zero means no layout was ever saved, so the designer size and position are kept;
            ' otherwise the absolute height is used, e.g. a stored -768 maximizes the window and
            ' applies 768 with the saved left, top and width.
            If My.Settings.MDIHeight <> 0 Then
                Me.Height = Math.Abs(My.Settings.MDIHeight)
                Me.Left = My.Settings.MDILeft
                Me.Top = My.Settings.MDITop
                Me.Width = My.Settings.MDIWidth
            End If

            ' Reloads the data tables before any child window, including the start-up helper, is
            ' opened.
            DataAccess.RefreshAllTables()
            ' The helper's events are wired to the menu handlers, so choosing an action in it
            ' behaves exactly like the matching menu click.
            If My.Settings.CosaVuoiFare Then
                fCosaVuoiFare = New ApplicationVALTATROChampionsLeague.fCosaVuoiFare
                AddHandler fCosaVuoiFare.ApriGuida, AddressOf GuidaToolStripMenuItem_Click
                AddHandler fCosaVuoiFare.NuovaOperazione, AddressOf NewToolStripMenuItem_Click
                AddHandler fCosaVuoiFare.ApriOperazione, AddressOf OpenToolStripMenuItem_Click
                AddHandler fCosaVuoiFare.SquadreValtatro, AddressOf SquadreVALTATROToolStripMenuItem_Click
                AddHandler fCosaVuoiFare.ConfigSeriale, AddressOf ConfigSerialeToolStripMenuItem_Click
                fCosaVuoiFare.MdiParent = Me
                fCosaVuoiFare.Show()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ' The line number is taken from the last frame of the exception's stack trace, which
            ' is the frame of the method that caught it; without a symbol file GetFileLineNumber
            ' gives 0, so the log then reads Riga:0.
            ApplicationUtilities.AppendLog(Me.Name + " - Function:Main_Load - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try


    End Sub

    ''' <summary>
    ''' Picks the UI culture from the Lingua setting, ticks the matching language item and hides the
    ''' Località item for English, then loads the menu texts and date format.
    ''' </summary>
    Private Sub PreConfig()
        Select Case My.Settings.Lingua
            Case enLingua.it.ToString
                ItalianoToolStripMenuItem.Checked = True
                ' CreateSpecificCulture on the neutral name gives a specific culture, e.g. "it"
                ' becomes it-IT.
                System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(My.Settings.Lingua)
            Case enLingua.en.ToString
                IngleseToolStripMenuItem.Checked = True
                System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(My.Settings.Lingua)
                LocalitàToolStripMenuItem.Visible = False
            Case Else
                ' With no stored language the thread culture name is compared instead; a name such
                ' as it-IT or en-US matches neither "it" nor "en", so no item is ticked and the
                ' culture is left unchanged. Only a culture named exactly it or en matches here.
                Dim UnderCulture As String = System.Threading.Thread.CurrentThread.CurrentUICulture.ToString
                Select Case UnderCulture
                    Case enLingua.it.ToString
                        ItalianoToolStripMenuItem.Checked = True
                    Case enLingua.en.ToString
                        IngleseToolStripMenuItem.Checked = True
                        LocalitàToolStripMenuItem.Visible = False
                End Select
        End Select
        ' Runs after the culture is set on both paths so texts and the date format follow the
        ' chosen language.
        ImpostaLingua()
        DateFormatHelper.ApplyCultureDateFormat()

    End Sub

    ''' <summary>
    ''' Sets every menu, toolbar and status label text from string values held in My.Settings rather
    ''' than from resources; SetConfigAndChangeLingua calls it again after a language switch so the
    ''' same labels are refreshed in place.
    ''' </summary>
    Private Sub ImpostaLingua()
        Try
            With My.Settings
                AboutToolStripMenuItem.Text = .fMDIARFAboutToolStripMenuItem
                AcquisisciDatiToolStripMenuItem.Text = .fMDIARFAcquisisciDatiToolStripMenuItem
                AcquisisciToolStripButton.ToolTipText = .fMDIARFAcquisisciToolStripButton_ToolTipText
                AggiungiSquadraToolStripMenuItem.Text = .fMDIARFAggiungiSquadraToolStripMenuItem
                ApriCampionatoToolStripMenuItem.Text = .fMDIARFApriCampionatoToolStripMenuItem
                AssistenzaToolStripMenuItem.Text = .fMDIARFAssistenzaToolStripMenuItem
                AvviaOperazioneToolStripMenuItem.Text = .fMDIARFAvviaOperazioneToolStripMenuItem
                AvviaToolStripButton.ToolTipText = .fMDIARFAvviaToolStripButton_ToolTipText
                CampionatoToolStripMenuItem.Text = .fMDIARFCampionatoToolStripMenuItem
                CancellaSquadraToolStripMenuItem.Text = .fMDIARFCancellaSquadraToolStripMenuItem
                ConfigSerialeToolStripMenuItem.Text = .fMDIARFConfigSerialeToolStripMenuItem
                ConfiguraSoftwareToolStripMenuItem.Text = .fMDIARFConfiguraSoftwareToolStripMenuItem
                ConfiguraToolStripButton.ToolTipText = .fMDIARFConfiguraToolStripButton_ToolTipText
                ConfiguraToolStripMenuItem.Text = .fMDIARFConfiguraToolStripMenuItem
                ConfigurazioneToolStripMenuItem.Text = .fMDIARFConfigurazioneToolStripMenuItem
                ConnessioneToolStripStatusLabel.Text = .fMDIARFConnessioneToolStripStatusLabel
                EsportaCampionatoToolStripMenuItem.Text = .fMDIARFEsportaCampionatoToolStripMenuItem
                EsportaDataBaseToolStripMenuItem.Text = .fMDIARFEsportaDataBaseToolStripMenuItem
                EsportaLogErroriToolStripMenuItem.Text = .fMDIARFEsportaLogErroriToolStripMenuItem
                EsportaOperazioneToolStripMenuItem.Text = .fMDIARFEsportaOperazioneToolStripMenuItem
                EsportaSquadreVALTATROToolStripMenuItem.Text = .fMDIARFEsportaSquadreVALTATROToolStripMenuItem
                EsportaViarioToolStripMenuItem.Text = .fMDIARFEsportaViarioToolStripMenuItem
                ExitToolStripMenuItem.Text = .fMDIARFExitToolStripMenuItem
                FineOperazioneToolStripMenuItem.Text = .fMDIARFFineOperazioneToolStripMenuItem
                GuidaToolStripMenuItem.Text = .fMDIARFGuidaToolStripMenuItem
                HelpMenu.Text = .fMDIARFHelpMenu
                ImportaCampionatoToolStripMenuItem.Text = .fMDIARFImportaCampionatoToolStripMenuItem
                ImportaDataBaseToolStripMenuItem.Text = .fMDIARFImportaDataBaseToolStripMenuItem
                ImportaOperazioneToolStripMenuItem.Text = .fMDIARFImportaOperazioneToolStripMenuItem
                ImportaSquadreVALTATROToolStripMenuItem.Text = .fMDIARFImportaSquadreVALTATROToolStripMenuItem
                ImportaViarioToolStripMenuItem.Text = .fMDIARFImportaViarioToolStripMenuItem
                IngleseToolStripMenuItem.Text = .fMDIARFIngleseToolStripMenuItem
                ItalianoToolStripMenuItem.Text = .fMDIARFItalianoToolStripMenuItem
                LingueToolStripMenuItem.Text = .fMDIARFLingueToolStripMenuItem
                LocalitàToolStripMenuItem.Text = .fMDIARFLocalitaToolStripMenuItem
                ModalitàDiConnessioneToolStripMenuItem.Text = .fMDIARFModalitaDiConnessioneToolStripMenuItem
                ModalitàDiFunzionamentoToolStripMenuItem.Text = .fMDIARFModalitaDiFunzionamentoToolStripMenuItem
                ModCampionatoToolStripMenuItem.Text = .fMDIARFModCampionatoToolStripMenuItem
                ModPersonaleToolStripMenuItem.Text = .fMDIARFModPersonaleToolStripMenuItem
                NewToolStripButton.ToolTipText = .fMDIARFNewToolStripButton_ToolTipText
                NewToolStripMenuItem.Text = .fMDIARFNewToolStripMenuItem
                NuovoCampionatoToolStripMenuItem.Text = .fMDIARFNuovoCampionatoToolStripMenuItem
                OpenToolStripButton.ToolTipText = .fMDIARFOpenToolStripButton_ToolTipText
                OpenToolStripMenuItem.Text = .fMDIARFOpenToolStripMenuItem
                OperazioneToolStripMenuItem.Text = .fMDIARFOperazioneToolStripMenuItem
                RadioToolStripMenuItem.Text = .fMDIARFRadioToolStripMenuItem
                RaggiInfrarossiToolStripMenuItem.Text = .fMDIARFRaggiInfrarossiToolStripMenuItem
                RegistraProdottoToolStripMenuItem.Text = .fMDIARFRegistraProdottoToolStripMenuItem
                RiportaErroriToolStripMenuItem.Text = .fMDIARFRiportaErroriToolStripMenuItem
                RipristinaBackupToolStripMenuItem.Text = .fMDIARFRipristinaBackupToolStripMenuItem
                SquadreVALTATROToolStripMenuItem.Text = .fMDIARFSquadreVALTATROToolStripMenuItem
                SquadreOccasionaliToolStripMenuItem.Text = .fMDIARFSquadreOccasionaliToolStripMenuItem
                StampaToolStripButton.Text = .fMDIARFStampaToolStripButton
                StampaToolStripMenuItem.Text = .fMDIARFStampaToolStripMenuItem
                StrumentiToolStripMenuItem.Text = .fMDIARFStrumentiToolStripMenuItem
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ImpostaLingua - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Copies the registration status and demo flag from the current registration dialog and turns
    ''' the championship mode and tools menus off for the demo; it is called at load and again after
    ''' a new registration.
    ''' </summary>
    Private Sub InizializeStatusForm()
        StatusProdotto = fRegistrazioneProdotto.statusReg

        VersionDemo = fRegistrazioneProdotto.VersioneDemo
        VersionDemo = fRegistrazioneProdotto.VersioneDemo

        ' In demo mode the championship mode item cannot be chosen, so a demo user can only switch
        ' into personal mode from this menu.
        ModCampionatoToolStripMenuItem.Enabled = Not VersionDemo ' Disabled for demo version
        StrumentiToolStripMenuItem.Enabled = Not VersionDemo
    End Sub

    ''' <summary>
    ''' Starts a new operation; the mode is read from My.Settings.TipoDb at each click, so a mode
    ''' change applies to the next click even before the restart the mode handlers ask for. A TipoDb
    ''' matching neither mode does nothing.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click, NewToolStripButton.Click
        Try
            If My.Settings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString Then
                ' Personal mode has no championship, so 0 is passed as the championship id.
                AddCampAperti(0)
            ElseIf My.Settings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString Then
                fSelezionaCampionatoToDelete = New fSelezionaCampionato
                With fSelezionaCampionatoToDelete
                    ' Set before showing so the selector knows it was opened to start an
                    ' operation.
                    .NuovaOperazione = True
                    .ShowDialog()
                    If .ApriCampionato Then
                        ' The id is read from the selector's current grid row; a missing current
                        ' row throws and ends in the Catch below.
                        AddCampAperti(CInt(.GetCampionatiGrid.Item(.GetIdColumn.Name, .GetCampionatiGrid.CurrentRow.Index).Value))
                    End If
                    ' Disposed here because ShowDialog does not dispose a modal form on close.
                    .Dispose()
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:NewToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Shows the operation edit dialog for championship idCamp and, when IsModified reports False
    ''' afterwards, opens the operation with the highest id as a new child.
    ''' </summary>
    Private Sub AddCampAperti(ByVal idCamp As Integer)
        Try
            fOperazione = New OperationEditForm(0, idCamp, VersionDemo)
            fOperazione.ShowDialog()
            If Not fOperazione.IsModified() Then
                ' Selects the row whose id equals the column maximum, taking the newest operation
                ' as the one just created: with ids 3, 7 and 12 it opens operation 12. An empty
                ' table leaves dRow empty, and dRow(0) then throws into the Catch below.
                Dim dRow As DataRow() = DataAccess.GetOperazioniTable().Select(DataAccess.GetOperazioniTable().IDOperazioneColumn.ColumnName + "=MAX(" + DataAccess.GetOperazioniTable().IDOperazioneColumn.ColumnName + ")")
                fArray.Add(New OperationsForm(CInt(dRow(0).Item(DataAccess.GetOperazioniTable().IDOperazioneColumn.ColumnName)), VersionDemo))
                ' The new form is always the last list entry, so Count - 1 addresses it.
                fArray(fArray.Count - 1).MdiParent = Me
                fArray(fArray.Count - 1).Show()
            End If
            fOperazione.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:AddCampAperti - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Opens an existing operation; in personal mode the picker is opened with championship 0, in
    ''' championship mode a championship is chosen first.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Try
            If My.Settings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString Then
                AddCampAperto(0)
            ElseIf My.Settings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString Then
                fSelezionaCampionatoToDelete = New fSelezionaCampionato
                With fSelezionaCampionatoToDelete
                    .ShowDialog()
                    If .ApriCampionato Then
                        AddCampAperto(CInt(.GetCampionatiGrid.Item(.GetIdColumn.Name, .GetCampionatiGrid.CurrentRow.Index).Value))
                    End If
                    .Dispose()
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:OpenToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Shows the operation picker for championship idCamp and, when a selection is confirmed, opens
    ''' that operation's id from the current grid row as a new child kept in fArray.
    ''' </summary>
    Private Sub AddCampAperto(ByVal idCamp As Integer)
        Try
            fCampionato = New OperationsForm2(idCamp)
            With fCampionato
                .ShowDialog()
                If .IsSelectionConfirmed() Then
                    ' Reads the id from the picker's grid through the column name it exposes, so
                    ' the grid must still have a current row at this point.
                    fArray.Add(New OperationsForm(CInt(.GetOperationsGrid.Item(.GetColOperationId.Name, .GetOperationsGrid.CurrentRow.Index).Value), VersionDemo))
                    fArray(fArray.Count - 1).MdiParent = Me
                    fArray(fArray.Count - 1).Show()
                End If
                ' The picker is disposed only after the id has been read from its grid.
                .Dispose()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:AddCampAperto - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Compacts the database first, then stores the layout that the load handler reads back, and
    ''' saves the settings.
    ''' </summary>
    Private Sub fMDIARF_FormClosing(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.FormClosing
        DataAccess.CompactDatabase()
        ' The height is stored negated for a maximized window, e.g. 768 is saved as -768, which
        ' the load handler reads as the signal to maximize again.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Maximized Then
            My.Settings.MDIHeight = -Me.Height
        Else
            My.Settings.MDIHeight = Me.Height
        End If
        My.Settings.MDILeft = Me.Left
        My.Settings.MDITop = Me.Top
        My.Settings.MDIWidth = Me.Width
        My.Settings.Save()
        Me.Dispose()
    End Sub

    Private Sub GuidaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuidaToolStripMenuItem.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Opens the PDF guide in the startup folder with whatever program the system
            ' associates with it; a missing file raises an exception handled below.
            System.Diagnostics.Process.Start(Application.StartupPath + "\docs\\GuidaOperazioniBase.pdf")
            ' The wait cursor is reset on both the success and the failure path.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:GuidaToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Try
            ' Receives the registration status read at load or after the last registration.
            Dim AuxAbout As AboutBox = New AboutBox(StatusProdotto)
            AuxAbout.ShowDialog()
            AuxAbout.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:AboutToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the port window while it is alive; Show on a form already shown brings it forward
    ''' rather than opening a second copy.
    ''' </summary>
    Private Sub ConfigSerialeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfigSerialeToolStripMenuItem.Click
        Try
            ' Closing a modeless form disposes it, so a new instance is needed after the user has
            ' closed it once.
            If fConfigurazionePorta.IsDisposed Then
                fConfigurazionePorta = New fConfigPorta
            End If
            fConfigurazionePorta.MdiParent = Me
            fConfigurazionePorta.Show()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ConfigSerialeToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when personal mode is not ticked yet; it persists the choice at once and asks for
    ''' a restart, while the New and Open handlers already read the new value.
    ''' </summary>
    Private Sub ModPersonaleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModPersonaleToolStripMenuItem.Click
        If Not ModPersonaleToolStripMenuItem.Checked Then
            My.Settings.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString
            My.Settings.Save()
            ModPersonaleToolStripMenuItem.Checked = True
            ModCampionatoToolStripMenuItem.Checked = False
            MsgBox(My.Settings.fMDIARFRiavvia, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If
    End Sub

    ''' <summary>
    ''' Same as the personal mode handler for championship mode; this item is disabled in the demo
    ''' version.
    ''' </summary>
    Private Sub ModCampionatoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModCampionatoToolStripMenuItem.Click
        If Not ModCampionatoToolStripMenuItem.Checked Then
            My.Settings.TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString
            My.Settings.Save()
            ModCampionatoToolStripMenuItem.Checked = True
            ModPersonaleToolStripMenuItem.Checked = False
            MsgBox(My.Settings.fMDIARFRiavvia, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If
    End Sub

    ''' <summary>
    ''' Returns the fArray index of the operation window that has focus, or -1 when no
    ''' OperationsForm child has focus. Matching is by GetOperationId, not by form reference. If
    ''' two windows report the same value, the earliest live entry in fArray is returned.
    ''' </summary>
    Private Function SelezionaMdiClass() As Integer
        Try
            Dim Ret As Integer = -1
            ' At most one child contains focus, so only the first focused OperationsForm is looked
            ' up; ContainsFocus is also true when focus sits on a control inside it.
            For Each ChildForm As System.Windows.Forms.Form In Me.MdiChildren
                If TypeOf ChildForm Is OperationsForm And ChildForm.ContainsFocus Then
                    ' Ret doubles as the loop counter, so the matching index is returned directly.
                    For Ret = 0 To fArray.Count - 1
                        If fArray(Ret).GetOperationId() = DirectCast(ChildForm, OperationsForm).GetOperationId() And Not fArray(Ret).IsDisposed Then
                            Return Ret
                        End If
                    Next
                    ' A focused operation window that is not in fArray gives -1, and the caller
                    ' then does nothing.
                    Return -1
                End If
            Next
            Return -1

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:SelezionaMdiClass - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Function

    ''' <summary>
    ''' The configure item, the add-team item and the configure button all open the entry dialog of
    ''' the focused operation window, passing the demo flag.
    ''' </summary>
    Private Sub ConfiguraToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfiguraToolStripMenuItem.Click, AggiungiSquadraToolStripMenuItem.Click, ConfiguraToolStripButton.Click
        Try
            Dim ifArray As Integer = SelezionaMdiClass()
            If ifArray > -1 Then
                fArray(ifArray).OpenEntryDialog(VersionDemo)
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:SelezionaMdiClass - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected team tab of the focused operation window; without a focused one nothing
    ''' happens.
    ''' </summary>
    Private Sub CancellaSquadraToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancellaSquadraToolStripMenuItem.Click
        Try
            Dim ifArray As Integer = SelezionaMdiClass()
            If ifArray > -1 Then
                fArray(ifArray).DeleteSelectedTab()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:CancellaSquadraToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Runs ConfigureSelected on the focused operation window, shared by the start menu item and
    ''' toolbar button.
    ''' </summary>
    Private Sub AvviaOperazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AvviaOperazioneToolStripMenuItem.Click, AvviaToolStripButton.Click
        Try
            Dim ifArray As Integer = SelezionaMdiClass()
            If ifArray > -1 Then
                fArray(ifArray).ConfigureSelected()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:AvviaOperazioneToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Asks the focused operation window to confirm and close.
    ''' </summary>
    Private Sub FineOperazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FineOperazioneToolStripMenuItem.Click
        Try
            Dim ifArray As Integer = SelezionaMdiClass()
            If ifArray > -1 Then
                fArray(ifArray).ConfirmAndClose()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:FineOperazioneToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Starts data acquisition for the focused operation window through EditSquad, shared by menu
    ''' item and toolbar button.
    ''' </summary>
    Private Sub AcquisisciDatiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AcquisisciDatiToolStripMenuItem.Click, AcquisisciToolStripButton.Click
        Try
            Dim ifArray As Integer = SelezionaMdiClass()
            If ifArray > -1 Then
                fArray(ifArray).EditSquad()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:AcquisisciDatiToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Database import runs through the shared transfer helper, with no Try block in this handler.
    ''' </summary>
    Private Sub ImportaDataBaseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportaDataBaseToolStripMenuItem.Click
        fTrasferimentoDati.ImportData()
    End Sub

    ''' <summary>
    ''' Database export runs through the same shared transfer helper.
    ''' </summary>
    Private Sub EsportaDataBaseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsportaDataBaseToolStripMenuItem.Click
        fTrasferimentoDati.ExportData()
    End Sub

    ''' <summary>
    ''' Reuses the municipality window while alive and builds a new one, with the current demo flag,
    ''' after it was closed.
    ''' </summary>
    Private Sub LocalitàToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LocalitàToolStripMenuItem.Click
        Try
            If fLocalita.IsDisposed Then
                fLocalita = New MunicipalityManagerForm(VersionDemo)
            End If
            fLocalita.MdiParent = Me
            fLocalita.Show()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:LocalitàToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The operation import item calls ImportStandardFile on the shared importer.
    ''' </summary>
    Private Sub ImportaOperazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportaOperazioneToolStripMenuItem.Click
        Try
            fImportazione.ImportStandardFile()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ImportaOperazioneToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The operation export item calls ExportSelection on the shared exporter.
    ''' </summary>
    Private Sub EsportaOperazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsportaOperazioneToolStripMenuItem.Click
        Try
            fEsportazione.ExportSelection()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:EsportaOperazioneToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The championship import item calls ImportChampionshipFile.
    ''' </summary>
    Private Sub ImportaCampionatoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportaCampionatoToolStripMenuItem.Click
        Try
            fImportazione.ImportChampionshipFile()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ImportaCampionatoToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The championship export item calls ExportCurrentChampionship.
    ''' </summary>
    Private Sub EsportaCampionatoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsportaCampionatoToolStripMenuItem.Click
        Try
            fEsportazione.ExportCurrentChampionship()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:EsportaCampionatoToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Reuses the registered teams window while alive and builds a new one after it was closed, as
    ''' the start-up helper's SquadreValtatro event does through this handler.
    ''' </summary>
    Private Sub SquadreVALTATROToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SquadreVALTATROToolStripMenuItem.Click
        Try
            If fValtatroRegistrati.IsDisposed Then
                fValtatroRegistrati = New TeamsForm(VersionDemo)
            End If
            fValtatroRegistrati.MdiParent = Me
            fValtatroRegistrati.Show()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:SquadreVALTATROToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The team export item calls ExportAllRecords.
    ''' </summary>
    Private Sub EsportaSquadreVALTATROToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsportaSquadreVALTATROToolStripMenuItem.Click
        Try
            fEsportazione.ExportAllRecords()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:EsportaSquadreVALTATROToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The team import item calls ImportFixturesFile.
    ''' </summary>
    Private Sub ImportaSquadreVALTATROToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportaSquadreVALTATROToolStripMenuItem.Click
        Try
            fImportazione.ImportFixturesFile()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ImportaSquadreVALTATROToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The Viario import item calls ImportResultsFile.
    ''' </summary>
    Private Sub ImportaViarioToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImportaViarioToolStripMenuItem.Click
        Try
            fImportazione.ImportResultsFile()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ImportaViarioToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The Viario export item calls ExportAllSettings.
    ''' </summary>
    Private Sub EsportaViarioToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsportaViarioToolStripMenuItem.Click
        Try
            fEsportazione.ExportAllSettings()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:EsportaViarioToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Prints the focused operation window to PDF; which grid is printed depends on the selected
    ''' tab, where tab 0 holds the results and later tabs hold teams.
    ''' </summary>
    Private Sub StampaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StampaToolStripMenuItem.Click, StampaToolStripButton.Click
        Try
            Dim fPdfExportTab As PdfReportWriter = New PdfReportWriter
            Dim ifArray As Integer = SelezionaMdiClass()
            If ifArray > -1 Then
                With fArray(ifArray)
                    ' The operation row supplies the name used in the PDF; an id not found in the
                    ' table leaves auxOp as Nothing and the name read below throws into the Catch.
                    Dim auxOp As DBARF_DataSet.OperazioniRow = DataAccess.GetOperazioniTable().FindByID(.GetOperationId())
                    ' A team tab is selected, so the user chooses between all teams, this team
                    ' only, or cancel; Chr(13) puts the two prompts on separate lines.
                    If .GetTabContainer.SelectedIndex > 0 Then
                        Select Case ApplicationUtilities.ShowQuestion(My.Settings.fMDIARFStampaTutteSq + Chr(13) + My.Settings.fMDIARFStampaSq, True)
                            Case MsgBoxResult.Yes
                                ' Yes hands over every operator grid together with the tab
                                ' container for one document.
                                fPdfExportTab.CreaPdf(.GetOperatorGrids(), .GetTabContainer, auxOp.NomeOperazione)
                            Case MsgBoxResult.No
                                Dim i As Integer
                                For i = 0 To .GetOperatorGrids().Count - 1
                                    ' The current team's grid is found by matching grid Name to
                                    ' tab Name, so each grid must share its tab's name: with tabs
                                    ' Risultati, A and B and tab B selected, only the grid named
                                    ' like tab B is printed, titled with the team prefix, "-" and
                                    ' B's text.
                                    If .GetOperatorGrids()(i).Name = .GetTabContainer.SelectedTab.Name Then
                                        fPdfExportTab.CreaPdf(.GetOperatorGrids()(i), My.Settings.fMDIARFPdfNomeSq + "-" + .GetTabContainer.SelectedTab.Text, auxOp.NomeOperazione)
                                    End If
                                Next
                            ' Cancel leaves without printing anything.
                            Case MsgBoxResult.Cancel
                                Exit Sub
                        End Select

                    ElseIf ApplicationUtilities.ShowQuestion(My.Settings.fMDIARFStampaRisultati, False) = MsgBoxResult.Yes Then
                        ' On the results tab only a yes/no question is asked and the results grid
                        ' is printed under the results title.
                        fPdfExportTab.CreaPdf(.GetResultsGrid, My.Settings.fMDIARFPdfTabRisultati, auxOp.NomeOperazione)
                    End If
                End With
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:StampaToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Switches to radio only when not already ticked, persists it, updates the status label and
    ''' asks the user to redo the connection test.
    ''' </summary>
    Private Sub RadioToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioToolStripMenuItem.Click
        If Not RadioToolStripMenuItem.Checked Then
            RadioToolStripMenuItem.Checked = True
            My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.radio.ToString
            My.Settings.Save()
            RaggiInfrarossiToolStripMenuItem.Checked = False
            TipoConnToolStripStatusLabel.Text = ApplicationUtilities.ConnectionType.radio.ToString.ToUpper
            MsgBox(My.Settings.fMDIARFRifareTestConn, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If
    End Sub

    ''' <summary>
    ''' The infrared item stores the Local connection type, which is also what the load handler
    ''' shows for any non-radio setting.
    ''' </summary>
    Private Sub RaggiInfrarossiToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RaggiInfrarossiToolStripMenuItem.Click
        If Not RaggiInfrarossiToolStripMenuItem.Checked Then
            RaggiInfrarossiToolStripMenuItem.Checked = True
            My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString
            My.Settings.Save()
            RadioToolStripMenuItem.Checked = False
            TipoConnToolStripStatusLabel.Text = ApplicationUtilities.ConnectionType.Local.ToString.ToUpper
            MsgBox(My.Settings.fMDIARFRifareTestConn, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If
    End Sub

    ''' <summary>
    ''' A new registration dialog replaces the field so that InizializeStatusForm reads the fresh
    ''' status and demo flag; a cancelled dialog changes nothing shown.
    ''' </summary>
    Private Sub RegistraProdottoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RegistraProdottoToolStripMenuItem.Click
        Try
            fRegistrazioneProdotto = New fRegistrazione
            fRegistrazioneProdotto.ShowDialog()
            ' Anything but Cancel counts as a registration attempt, triggering the restart message
            ' and a reload of the status and menus.
            If fRegistrazioneProdotto.DialogResult <> System.Windows.Forms.DialogResult.Cancel Then
                MsgBox(My.Settings.fMDIARFRiavvia, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                'Ricarico situazione Radio e software
                InizializeStatusForm()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:RegistraProdottoToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' A new error report window is built on each click, so several can be open at once.
    ''' </summary>
    Private Sub RiportaErroriToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RiportaErroriToolStripMenuItem.Click
        Try
            fErrori = New fRiportaErrori
            fErrori.MdiParent = Me
            fErrori.Show()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:RiportaErroriToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Configures a new championship and, if confirmed with OK, lets the user pick a championship
    ''' to either start a new operation in or open.
    ''' </summary>
    Private Sub NuovoCampionatoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NuovoCampionatoToolStripMenuItem.Click
        Try
            fConfigCampionatoNew = New fConfigCampionato
            fConfigCampionatoNew.ShowDialog()
            ' Only an OK result continues to the selector; the configuration dialog is disposed in
            ' both cases.
            If fConfigCampionatoNew.DialogResult = System.Windows.Forms.DialogResult.OK Then
                fSelezionaCampionatoToDelete = New fSelezionaCampionato
                With fSelezionaCampionatoToDelete
                    .ShowDialog()
                    ' NuovaOperazione is tested first, so it wins if the selector reports both
                    ' flags.
                    If .NuovaOperazione Then
                        AddCampAperti(CInt(.GetCampionatiGrid.Item(.GetIdColumn.Name, .GetCampionatiGrid.CurrentRow.Index).Value))
                    ElseIf .ApriCampionato Then
                        AddCampAperto(CInt(.GetCampionatiGrid.Item(.GetIdColumn.Name, .GetCampionatiGrid.CurrentRow.Index).Value))
                    End If
                    .Dispose()
                End With
            End If
            fConfigCampionatoNew.Dispose()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:NuovoCampionatoToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    Private Sub ApriCampionatoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ApriCampionatoToolStripMenuItem.Click
        Try
            ' A new selector each time, as in the other handlers, which dispose theirs.
            fSelezionaCampionatoToDelete = New fSelezionaCampionato
            With fSelezionaCampionatoToDelete
                .ShowDialog()
                ' Same branching as after creating a championship: a new operation takes
                ' precedence over opening one.
                If .NuovaOperazione Then
                    AddCampAperti(CInt(.GetCampionatiGrid.Item(.GetIdColumn.Name, .GetCampionatiGrid.CurrentRow.Index).Value))
                ElseIf .ApriCampionato Then
                    AddCampAperto(CInt(.GetCampionatiGrid.Item(.GetIdColumn.Name, .GetCampionatiGrid.CurrentRow.Index).Value))
                End If
                .Dispose()
            End With
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ApriCampionatoToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' The success message appears only when RestoreBackup returns True; a False result shows
    ''' nothing, and an exception shows the failure text ahead of its message.
    ''' </summary>
    Private Sub RipristinaBackupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RipristinaBackupToolStripMenuItem.Click
        Try
            If fBackup.RestoreBackup() Then
                MsgBox(My.Settings.fMDIARFRipristinoRiuscito + Chr(13) + My.Settings.fMDIARFRiavvia, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            End If
        Catch ex As Exception
            MsgBox(My.Settings.fMDIARFRipristinoNonRiuscito + Chr(13) + ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:RipristinaBackupToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Log export is delegated entirely to ApplicationUtilities, without a Try block in this
    ''' handler.
    ''' </summary>
    Private Sub EsportaLogErroriToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EsportaLogErroriToolStripMenuItem.Click
        ApplicationUtilities.ExportArchive()
    End Sub

    ''' <summary>
    ''' A new software configuration dialog is built and shown modally on each click.
    ''' </summary>
    Private Sub ConfiguraSoftwareToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConfiguraSoftwareToolStripMenuItem.Click
        Try
            fConfigSw = New fConfigSoftware
            fConfigSw.ShowDialog()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ConfiguraSoftwareToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' A new occasional teams window is built on each click with the current demo flag.
    ''' </summary>
    Private Sub SquadreOccasionaliToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SquadreOccasionaliToolStripMenuItem.Click
        Try
            fSquadreOccasionali = New OccasionalTeamsForm(VersionDemo)
            fSquadreOccasionali.MdiParent = Me
            fSquadreOccasionali.Show()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:SquadreOccasionaliToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Opens the Italian guide only when Lingua is "it", compared without case; any other value,
    ''' including an empty one, opens the English guide.
    ''' </summary>
    Private Sub AssistenzaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AssistenzaToolStripMenuItem.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            If My.Settings.Lingua = enLingua.it.ToString Then
                System.Diagnostics.Process.Start(Application.StartupPath + "\docs\docitalian\Guida_utente.mht")
            Else
                System.Diagnostics.Process.Start(Application.StartupPath + "\docs\docenglish\Users_guide.mht")
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:AssistenzaToolStripMenuItem_Click - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Switches to English and updates the ticks after the texts have been reloaded.
    ''' </summary>
    Private Sub IngleseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IngleseToolStripMenuItem.Click
        SetConfigAndChangeLingua(enLingua.en.ToString)
        IngleseToolStripMenuItem.Checked = True
        ItalianoToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Switches to Italian and updates the ticks after the texts have been reloaded.
    ''' </summary>
    Private Sub ItalianoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ItalianoToolStripMenuItem.Click
        SetConfigAndChangeLingua(enLingua.it.ToString)
        ItalianoToolStripMenuItem.Checked = True
        IngleseToolStripMenuItem.Checked = False
    End Sub

    ''' <summary>
    ''' Persists the language, sets the thread UI culture from it, then refreshes this window's
    ''' texts and those of the open children, in that order, so the children read the new culture.
    ''' </summary>
    Private Sub SetConfigAndChangeLingua(ByVal NewLingua As String)
        My.Settings.Lingua = NewLingua
        My.Settings.Save()
        ' The stored neutral name becomes a specific culture, e.g. "en" gives en-US.
        System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.CreateSpecificCulture(My.Settings.Lingua)
        ImpostaLingua()
        ReloadOpenFormLingue()
    End Sub

    ''' <summary>
    ''' Refreshes the texts of open child windows by type, with the first matching branch taking
    ''' each form; children of types not listed keep their old text until reopened.
    ''' </summary>
    Private Sub ReloadOpenFormLingue()
        Try
            For Each ChildForm As System.Windows.Forms.Form In Me.MdiChildren
                If TypeOf ChildForm Is OperationsForm Then
                    DirectCast(ChildForm, OperationsForm).ApplyLocalizedText()
                ElseIf TypeOf ChildForm Is fConfigPorta Then
                    DirectCast(ChildForm, fConfigPorta).ImpostaLinguaForm()
                ElseIf TypeOf ChildForm Is ApplicationVALTATROChampionsLeague.fCosaVuoiFare Then
                    DirectCast(ChildForm, ApplicationVALTATROChampionsLeague.fCosaVuoiFare).ImpostaLinguaForm()
                ElseIf TypeOf ChildForm Is OperationsForm Then
                    DirectCast(ChildForm, OperationsForm).ApplyLocalizedText()
                    MsgBox(My.Settings.fOperazioneRiaprireCambioLingua, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                ElseIf TypeOf ChildForm Is TeamsForm Then
                    DirectCast(ChildForm, TeamsForm).LoadFormText()
                ElseIf TypeOf ChildForm Is OccasionalTeamsForm Then
                    DirectCast(ChildForm, OccasionalTeamsForm).RefreshLabels()
                End If
            Next
            ' Reapplied after the loop so date display follows the newly chosen culture.
            DateFormatHelper.ApplyCultureDateFormat()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name + " - Function:ImpostaLingua - " + ex.Message + " Riga:" + CStr(New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Settings store the member names through ToString ("it", "en"); the numeric values are not
    ''' used by this class.
    ''' </summary>
    Public Enum enLingua As Integer
        it = 0
        en = 1
    End Enum

End Class
