Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property


        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CancCampionati() As Boolean
            Get
                Return CType(Me("CancCampionati"),Boolean)
            End Get
            Set
                Me("CancCampionati") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CancCaschetti() As Boolean
            Get
                Return CType(Me("CancCaschetti"),Boolean)
            End Get
            Set
                Me("CancCaschetti") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CancOperatori() As Boolean
            Get
                Return CType(Me("CancOperatori"),Boolean)
            End Get
            Set
                Me("CancOperatori") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CancOperazioni() As Boolean
            Get
                Return CType(Me("CancOperazioni"),Boolean)
            End Get
            Set
                Me("CancOperazioni") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property CancSquadre() As Boolean
            Get
                Return CType(Me("CancSquadre"),Boolean)
            End Get
            Set
                Me("CancSquadre") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ddMMyyyy_HHmmss")>  _
        Public Property cBackupDb_formatoData() As String
            Get
                Return CType(Me("cBackupDb_formatoData"),String)
            End Get
            Set
                Me("cBackupDb_formatoData") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Controller disconnesso")>  _
        Public ReadOnly Property cComPortsArcDisconnesso() As String
            Get
                Return CType(Me("cComPortsArcDisconnesso"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operazione")>  _
        Public ReadOnly Property cCreaPdfNomeOperaz() As String
            Get
                Return CType(Me("cCreaPdfNomeOperaz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra")>  _
        Public ReadOnly Property cCreaPdfNomeSq() As String
            Get
                Return CType(Me("cCreaPdfNomeSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Segnalazione errori")>  _
        Public ReadOnly Property cInviaEmailErrori() As String
            Get
                Return CType(Me("cInviaEmailErrori"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Email di prova")>  _
        Public ReadOnly Property cInviaEmailProva() As String
            Get
                Return CType(Me("cInviaEmailProva"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("COM1")>  _
        Public Property ComPort() As String
            Get
                Return CType(Me("ComPort"),String)
            End Get
            Set
                Me("ComPort") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CosaVuoiFare() As Boolean
            Get
                Return CType(Me("CosaVuoiFare"),Boolean)
            End Get
            Set
                Me("CosaVuoiFare") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Campionato.mdb")>  _
        Public ReadOnly Property DBARFConnectionString_campionato() As String
            Get
                Return CType(Me("DBARFConnectionString_campionato"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\Personale.mdb")>  _
        Public ReadOnly Property DBARFConnectionString_personale() As String
            Get
                Return CType(Me("DBARFConnectionString_personale"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property DevAddr() As String
            Get
                Return CType(Me("DevAddr"),String)
            End Get
            Set
                Me("DevAddr") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Acquisizione codice caschetto")>  _
        Public ReadOnly Property fAcquisisciCodCaschetto() As String
            Get
                Return CType(Me("fAcquisisciCodCaschetto"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(".")>  _
        Public ReadOnly Property fAcquisisciCodCaschettoConnesso() As String
            Get
                Return CType(Me("fAcquisisciCodCaschettoConnesso"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lettura completata.")>  _
        Public ReadOnly Property fAcquisisciCodCaschettoLettCompletata() As String
            Get
                Return CType(Me("fAcquisisciCodCaschettoLettCompletata"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Classifica")>  _
        Public ReadOnly Property fClassifica() As String
            Get
                Return CType(Me("fClassifica"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Posizione")>  _
        Public ReadOnly Property fClassificaColPosizione() As String
            Get
                Return CType(Me("fClassificaColPosizione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Punti")>  _
        Public ReadOnly Property fClassificaColPunteggio() As String
            Get
                Return CType(Me("fClassificaColPunteggio"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra")>  _
        Public ReadOnly Property fClassificaColSquadra() As String
            Get
                Return CType(Me("fClassificaColSquadra"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nuovo campionato")>  _
        Public ReadOnly Property fConfigCampionato() As String
            Get
                Return CType(Me("fConfigCampionato"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Annulla")>  _
        Public ReadOnly Property fConfigCampionatobAnnulla() As String
            Get
                Return CType(Me("fConfigCampionatobAnnulla"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("dd/MM/yyyy")>  _
        Public ReadOnly Property fConfigCampionatoDataInizioDateTimePicker() As String
            Get
                Return CType(Me("fConfigCampionatoDataInizioDateTimePicker"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data inizio")>  _
        Public ReadOnly Property fConfigCampionatoLabelDataInizio() As String
            Get
                Return CType(Me("fConfigCampionatoLabelDataInizio"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome campionato")>  _
        Public ReadOnly Property fConfigCampionatoLabelNomeCampionato() As String
            Get
                Return CType(Me("fConfigCampionatoLabelNomeCampionato"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note")>  _
        Public ReadOnly Property fConfigCampionatoLabelNote() As String
            Get
                Return CType(Me("fConfigCampionatoLabelNote"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configurazione operazione")>  _
        Public ReadOnly Property fConfigOperazione() As String
            Get
                Return CType(Me("fConfigOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Agg./mod. squadre cecchini")>  _
        Public ReadOnly Property fConfigOperazionebAggMobSqCec() As String
            Get
                Return CType(Me("fConfigOperazionebAggMobSqCec"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Agg./mod. squadre VALTATRO")>  _
        Public ReadOnly Property fConfigOperazionebAggMobSqValtatro() As String
            Get
                Return CType(Me("fConfigOperazionebAggMobSqValtatro"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Annulla")>  _
        Public ReadOnly Property fConfigOperazionebAnnulla() As String
            Get
                Return CType(Me("fConfigOperazionebAnnulla"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Canc. obiettivo")>  _
        Public ReadOnly Property fConfigOperazionebCancRigaObiet() As String
            Get
                Return CType(Me("fConfigOperazionebCancRigaObiet"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Canc. squadra")>  _
        Public ReadOnly Property fConfigOperazionebCancRigaSquadre() As String
            Get
                Return CType(Me("fConfigOperazionebCancRigaSquadre"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Disattivazione automatica")>  _
        Public ReadOnly Property fConfigOperazionecbDisAut() As String
            Get
                Return CType(Me("fConfigOperazionecbDisAut"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Disattivazione automatica arma")>  _
        Public ReadOnly Property fConfigOperazionecbDisAutArma() As String
            Get
                Return CType(Me("fConfigOperazionecbDisAutArma"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Frazioni")>  _
        Public ReadOnly Property fConfigOperazionecbFrazioni() As String
            Get
                Return CType(Me("fConfigOperazionecbFrazioni"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre occasionali")>  _
        Public ReadOnly Property fConfigOperazionecbSqOccasionali() As String
            Get
                Return CType(Me("fConfigOperazionecbSqOccasionali"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Combat")>  _
        Public ReadOnly Property fConfigOperazionecbTipoOperazioneItem() As String
            Get
                Return CType(Me("fConfigOperazionecbTipoOperazioneItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tutti gli obiettivi")>  _
        Public ReadOnly Property fConfigOperazionecbTuttiObiettivi() As String
            Get
                Return CType(Me("fConfigOperazionecbTuttiObiettivi"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome")>  _
        Public ReadOnly Property fConfigOperazioneColNomeHeaderText() As String
            Get
                Return CType(Me("fConfigOperazioneColNomeHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° operatori")>  _
        Public ReadOnly Property fConfigOperazioneColNumOperatoriHeaderText() As String
            Get
                Return CType(Me("fConfigOperazioneColNumOperatoriHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra")>  _
        Public ReadOnly Property fConfigOperazioneColSquadraHeaderText() As String
            Get
                Return CType(Me("fConfigOperazioneColSquadraHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nella versione demo il numero di obiettivi è limitato.")>  _
        Public ReadOnly Property fConfigOperazioneDemoObiettivi() As String
            Get
                Return CType(Me("fConfigOperazioneDemoObiettivi"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nella versione demo il numero di squadre è limitato.")>  _
        Public ReadOnly Property fConfigOperazioneDemoSquadre() As String
            Get
                Return CType(Me("fConfigOperazioneDemoSquadre"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire la durata dell'operazione.")>  _
        Public ReadOnly Property fConfigOperazioneDurataOperaz() As String
            Get
                Return CType(Me("fConfigOperazioneDurataOperaz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Opzioni")>  _
        Public ReadOnly Property fConfigOperazionegbOpzioni() As String
            Get
                Return CType(Me("fConfigOperazionegbOpzioni"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Punteggi")>  _
        Public ReadOnly Property fConfigOperazionegbPunteggi() As String
            Get
                Return CType(Me("fConfigOperazionegbPunteggi"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre")>  _
        Public ReadOnly Property fConfigOperazionegbSquadre() As String
            Get
                Return CType(Me("fConfigOperazionegbSquadre"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Altro punteggio")>  _
        Public ReadOnly Property fConfigOperazioneLabelAltroPunteggio() As String
            Get
                Return CType(Me("fConfigOperazioneLabelAltroPunteggio"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Comune")>  _
        Public ReadOnly Property fConfigOperazioneLabelComune() As String
            Get
                Return CType(Me("fConfigOperazioneLabelComune"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Durata")>  _
        Public ReadOnly Property fConfigOperazioneLabelDurata() As String
            Get
                Return CType(Me("fConfigOperazioneLabelDurata"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Frazione")>  _
        Public ReadOnly Property fConfigOperazioneLabelFrazionePaese() As String
            Get
                Return CType(Me("fConfigOperazioneLabelFrazionePaese"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Giorni")>  _
        Public ReadOnly Property fConfigOperazioneLabelGiorni() As String
            Get
                Return CType(Me("fConfigOperazioneLabelGiorni"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Indirizzo")>  _
        Public ReadOnly Property fConfigOperazioneLabelIndirizzo() As String
            Get
                Return CType(Me("fConfigOperazioneLabelIndirizzo"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Minuti")>  _
        Public ReadOnly Property fConfigOperazioneLabelMinuti() As String
            Get
                Return CType(Me("fConfigOperazioneLabelMinuti"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome operazione")>  _
        Public ReadOnly Property fConfigOperazioneLabelNomeOperazione() As String
            Get
                Return CType(Me("fConfigOperazioneLabelNomeOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° squadre")>  _
        Public ReadOnly Property fConfigOperazioneLabelNumSquadre() As String
            Get
                Return CType(Me("fConfigOperazioneLabelNumSquadre"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operatore colpito")>  _
        Public ReadOnly Property fConfigOperazioneLabelOperColpito() As String
            Get
                Return CType(Me("fConfigOperazioneLabelOperColpito"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ore")>  _
        Public ReadOnly Property fConfigOperazioneLabelOre() As String
            Get
                Return CType(Me("fConfigOperazioneLabelOre"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Penalità")>  _
        Public ReadOnly Property fConfigOperazioneLabelPenalty() As String
            Get
                Return CType(Me("fConfigOperazioneLabelPenalty"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provincia")>  _
        Public ReadOnly Property fConfigOperazioneLabelProvincia() As String
            Get
                Return CType(Me("fConfigOperazioneLabelProvincia"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Riconoscimento mezzo")>  _
        Public ReadOnly Property fConfigOperazioneLabelRiconMezzo() As String
            Get
                Return CType(Me("fConfigOperazioneLabelRiconMezzo"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tipo operazione")>  _
        Public ReadOnly Property fConfigOperazioneLabelTipoOperazione() As String
            Get
                Return CType(Me("fConfigOperazioneLabelTipoOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Località")>  _
        Public ReadOnly Property fConfigOperazionelLocalita() As String
            Get
                Return CType(Me("fConfigOperazionelLocalita"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Obiettivi / bandiere")>  _
        Public ReadOnly Property fConfigOperazionelObietBand() As String
            Get
                Return CType(Me("fConfigOperazionelObietBand"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire il nome.")>  _
        Public ReadOnly Property fConfigOperazioneNomeSq() As String
            Get
                Return CType(Me("fConfigOperazioneNomeSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il numero di cecchini deve essere maggiore di zero.")>  _
        Public ReadOnly Property fConfigOperazioneNumMinCecch() As String
            Get
                Return CType(Me("fConfigOperazioneNumMinCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il numero di operatori deve essere maggiore di zero.")>  _
        Public ReadOnly Property fConfigOperazioneNumMinOper() As String
            Get
                Return CType(Me("fConfigOperazioneNumMinOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare almeno una squadra.")>  _
        Public ReadOnly Property fConfigOperazioneNumMinSq() As String
            Get
                Return CType(Me("fConfigOperazioneNumMinSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Numero di obiettivi minimo raggiunto per un'operazione Pattuglia.")>  _
        Public ReadOnly Property fConfigOperazioneNumObietPattuglia() As String
            Get
                Return CType(Me("fConfigOperazioneNumObietPattuglia"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il punteggio dei cecchini deve essere compreso tra")>  _
        Public ReadOnly Property fConfigOperazionePuntCecchini() As String
            Get
                Return CType(Me("fConfigOperazionePuntCecchini"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il punteggio dell'obiettivo deve essere compreso tra")>  _
        Public ReadOnly Property fConfigOperazionePuntObiet() As String
            Get
                Return CType(Me("fConfigOperazionePuntObiet"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Seleziona")>  _
        Public ReadOnly Property fConfigOperazioneSelezionare() As String
            Get
                Return CType(Me("fConfigOperazioneSelezionare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare una riga.")>  _
        Public ReadOnly Property fConfigOperazioneSelezionareRiga() As String
            Get
                Return CType(Me("fConfigOperazioneSelezionareRiga"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare la squadra dei cecchini.")>  _
        Public ReadOnly Property fConfigOperazioneSelSqCecchini() As String
            Get
                Return CType(Me("fConfigOperazioneSelSqCecchini"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare il tipo di operazione.")>  _
        Public ReadOnly Property fConfigOperazioneSelTipoOperaz() As String
            Get
                Return CType(Me("fConfigOperazioneSelTipoOperaz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La squadra è già selezionata.")>  _
        Public ReadOnly Property fConfigOperazioneSqSelezionata() As String
            Get
                Return CType(Me("fConfigOperazioneSqSelezionata"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La stessa squadra è inserita più volte.")>  _
        Public ReadOnly Property fConfigOperazioneSqUguali() As String
            Get
                Return CType(Me("fConfigOperazioneSqUguali"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Config VALTATRO Com")>  _
        Public ReadOnly Property fConfigPorta() As String
            Get
                Return CType(Me("fConfigPorta"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Test Connessione")>  _
        Public ReadOnly Property fConfigPortabTestConn() As String
            Get
                Return CType(Me("fConfigPortabTestConn"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("é connesso con VALTATRO Radio Control")>  _
        Public ReadOnly Property fConfigPortacbConnessoValtatroRadioControl() As String
            Get
                Return CType(Me("fConfigPortacbConnessoValtatroRadioControl"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ricerca Valtatro in corso")>  _
        Public ReadOnly Property fConfigPortacbRicercaValtatro() As String
            Get
                Return CType(Me("fConfigPortacbRicercaValtatro"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La connessione è avvenuta.")>  _
        Public ReadOnly Property fConfigPortacbTestOk() As String
            Get
                Return CType(Me("fConfigPortacbTestOk"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ferma test")>  _
        Public ReadOnly Property fConfigPortaFermaTest() As String
            Get
                Return CType(Me("fConfigPortaFermaTest"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Test fermato dall'utente.")>  _
        Public ReadOnly Property fConfigPortaFermaTestUtente() As String
            Get
                Return CType(Me("fConfigPortaFermaTestUtente"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Porta Valtatro")>  _
        Public ReadOnly Property fConfigPortagbPort() As String
            Get
                Return CType(Me("fConfigPortagbPort"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Stato del Test")>  _
        Public ReadOnly Property fConfigPortagbStatoTest() As String
            Get
                Return CType(Me("fConfigPortagbStatoTest"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Test di connessione non riuscito.")>  _
        Public ReadOnly Property fConfigPortaTestFallito() As String
            Get
                Return CType(Me("fConfigPortaTestFallito"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configurazione software")>  _
        Public ReadOnly Property fConfigSoftware() As String
            Get
                Return CType(Me("fConfigSoftware"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verifica campionati quando cancelli una gara")>  _
        Public ReadOnly Property fConfigSoftwarecbCancCampionati() As String
            Get
                Return CType(Me("fConfigSoftwarecbCancCampionati"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verifica tipo palla che rotola quando cancelli una gara")>  _
        Public ReadOnly Property fConfigSoftwarecbCancCaschetti() As String
            Get
                Return CType(Me("fConfigSoftwarecbCancCaschetti"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verifica tipo di operatore quando cancelli una gara")>  _
        Public ReadOnly Property fConfigSoftwarecbCancOperatore() As String
            Get
                Return CType(Me("fConfigSoftwarecbCancOperatore"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verifica tipo di operazione quando cancelli una gara")>  _
        Public ReadOnly Property fConfigSoftwarecbCancOperazione() As String
            Get
                Return CType(Me("fConfigSoftwarecbCancOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verifica elenco squadre quando cancelli una gara")>  _
        Public ReadOnly Property fConfigSoftwarecbCancSquadre() As String
            Get
                Return CType(Me("fConfigSoftwarecbCancSquadre"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Mostra la finestra Cosa vuoi fare? all'avvio del programma")>  _
        Public ReadOnly Property fConfigSoftwarecbCosaVuoiFare() As String
            Get
                Return CType(Me("fConfigSoftwarecbCosaVuoiFare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Timeout ricerca caschetti MIPIM")>  _
        Public ReadOnly Property fConfigSoftwarelTimeout() As String
            Get
                Return CType(Me("fConfigSoftwarelTimeout"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cosa vuoi fare?")>  _
        Public ReadOnly Property fCosaVuoiFare() As String
            Get
                Return CType(Me("fCosaVuoiFare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Non chiedermelo più all'avvio del programma")>  _
        Public ReadOnly Property fCosaVuoiFarecbNonVisualizzarmi() As String
            Get
                Return CType(Me("fCosaVuoiFarecbNonVisualizzarmi"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Apri Operazione")>  _
        Public ReadOnly Property fCosaVuoiFarelApriOperazione() As String
            Get
                Return CType(Me("fCosaVuoiFarelApriOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Config Porta Com")>  _
        Public ReadOnly Property fCosaVuoiFarelConfigPorta() As String
            Get
                Return CType(Me("fCosaVuoiFarelConfigPorta"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Guida")>  _
        Public ReadOnly Property fCosaVuoiFarelGuida() As String
            Get
                Return CType(Me("fCosaVuoiFarelGuida"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nuova Operazione")>  _
        Public ReadOnly Property fCosaVuoiFarelNuovaOperazione() As String
            Get
                Return CType(Me("fCosaVuoiFarelNuovaOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre Valtatro")>  _
        Public ReadOnly Property fCosaVuoiFarelSquadreValtatro() As String
            Get
                Return CType(Me("fCosaVuoiFarelSquadreValtatro"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Informazioni su...")>  _
        Public ReadOnly Property fMDIARFAboutToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFAboutToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Acquisisci dati")>  _
        Public ReadOnly Property fMDIARFAcquisisciDatiToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFAcquisisciDatiToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Acquisisci")>  _
        Public ReadOnly Property fMDIARFAcquisisciToolStripButton_ToolTipText() As String
            Get
                Return CType(Me("fMDIARFAcquisisciToolStripButton_ToolTipText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Aggiungi squadra")>  _
        Public ReadOnly Property fMDIARFAggiungiSquadraToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFAggiungiSquadraToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Apri")>  _
        Public ReadOnly Property fMDIARFApriCampionatoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFApriCampionatoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Assistenza")>  _
        Public ReadOnly Property fMDIARFAssistenzaToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFAssistenzaToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Avvia operazione")>  _
        Public ReadOnly Property fMDIARFAvviaOperazioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFAvviaOperazioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Avvia")>  _
        Public ReadOnly Property fMDIARFAvviaToolStripButton_ToolTipText() As String
            Get
                Return CType(Me("fMDIARFAvviaToolStripButton_ToolTipText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Campionato")>  _
        Public ReadOnly Property fMDIARFCampionatoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFCampionatoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cancella squadra")>  _
        Public ReadOnly Property fMDIARFCancellaSquadraToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFCancellaSquadraToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configurazione seriale")>  _
        Public ReadOnly Property fMDIARFConfigSerialeToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFConfigSerialeToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configura software")>  _
        Public ReadOnly Property fMDIARFConfiguraSoftwareToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFConfiguraSoftwareToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configura")>  _
        Public ReadOnly Property fMDIARFConfiguraToolStripButton_ToolTipText() As String
            Get
                Return CType(Me("fMDIARFConfiguraToolStripButton_ToolTipText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configura")>  _
        Public ReadOnly Property fMDIARFConfiguraToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFConfiguraToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Configurazione")>  _
        Public ReadOnly Property fMDIARFConfigurazioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFConfigurazioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Connessione:")>  _
        Public ReadOnly Property fMDIARFConnessioneToolStripStatusLabel() As String
            Get
                Return CType(Me("fMDIARFConnessioneToolStripStatusLabel"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esporta campionato")>  _
        Public ReadOnly Property fMDIARFEsportaCampionatoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFEsportaCampionatoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esporta database")>  _
        Public ReadOnly Property fMDIARFEsportaDataBaseToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFEsportaDataBaseToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esporta log errori")>  _
        Public ReadOnly Property fMDIARFEsportaLogErroriToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFEsportaLogErroriToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esporta operazione")>  _
        Public ReadOnly Property fMDIARFEsportaOperazioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFEsportaOperazioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esporta squadre VALTATRO")>  _
        Public ReadOnly Property fMDIARFEsportaSquadreVALTATROToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFEsportaSquadreVALTATROToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esporta viario")>  _
        Public ReadOnly Property fMDIARFEsportaViarioToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFEsportaViarioToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Esci")>  _
        Public ReadOnly Property fMDIARFExitToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFExitToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Fine operazione")>  _
        Public ReadOnly Property fMDIARFFineOperazioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFFineOperazioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Guida")>  _
        Public ReadOnly Property fMDIARFGuidaToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFGuidaToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Aiuto")>  _
        Public ReadOnly Property fMDIARFHelpMenu() As String
            Get
                Return CType(Me("fMDIARFHelpMenu"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Importa campionato")>  _
        Public ReadOnly Property fMDIARFImportaCampionatoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFImportaCampionatoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Importa database")>  _
        Public ReadOnly Property fMDIARFImportaDataBaseToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFImportaDataBaseToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Importa operazione")>  _
        Public ReadOnly Property fMDIARFImportaOperazioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFImportaOperazioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Importa squadre VALTATRO")>  _
        Public ReadOnly Property fMDIARFImportaSquadreVALTATROToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFImportaSquadreVALTATROToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Importa viario")>  _
        Public ReadOnly Property fMDIARFImportaViarioToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFImportaViarioToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inglese")>  _
        Public ReadOnly Property fMDIARFIngleseToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFIngleseToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Italiano")>  _
        Public ReadOnly Property fMDIARFItalianoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFItalianoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lingue")>  _
        Public ReadOnly Property fMDIARFLingueToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFLingueToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Località")>  _
        Public ReadOnly Property fMDIARFLocalitaToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFLocalitaToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Modalità di connessione")>  _
        Public ReadOnly Property fMDIARFModalitaDiConnessioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFModalitaDiConnessioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Modalità di funzionamento")>  _
        Public ReadOnly Property fMDIARFModalitaDiFunzionamentoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFModalitaDiFunzionamentoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Mod. campionato")>  _
        Public ReadOnly Property fMDIARFModCampionatoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFModCampionatoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Personale")>  _
        Public ReadOnly Property fMDIARFModPersonaleToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFModPersonaleToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nuova operazione")>  _
        Public ReadOnly Property fMDIARFNewToolStripButton_ToolTipText() As String
            Get
                Return CType(Me("fMDIARFNewToolStripButton_ToolTipText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Nuovo")>  _
        Public ReadOnly Property fMDIARFNewToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFNewToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Nuovo")>  _
        Public ReadOnly Property fMDIARFNuovoCampionatoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFNuovoCampionatoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Apri operazione")>  _
        Public ReadOnly Property fMDIARFOpenToolStripButton_ToolTipText() As String
            Get
                Return CType(Me("fMDIARFOpenToolStripButton_ToolTipText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Apri")>  _
        Public ReadOnly Property fMDIARFOpenToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFOpenToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Operazione")>  _
        Public ReadOnly Property fMDIARFOperazioneToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFOperazioneToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra")>  _
        Public ReadOnly Property fMDIARFPdfNomeSq() As String
            Get
                Return CType(Me("fMDIARFPdfNomeSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Risultati")>  _
        Public ReadOnly Property fMDIARFPdfTabRisultati() As String
            Get
                Return CType(Me("fMDIARFPdfTabRisultati"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Radio")>  _
        Public ReadOnly Property fMDIARFRadioToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFRadioToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Raggi infrarossi")>  _
        Public ReadOnly Property fMDIARFRaggiInfrarossiToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFRaggiInfrarossiToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Registra prodotto")>  _
        Public ReadOnly Property fMDIARFRegistraProdottoToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFRegistraProdottoToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Riavviare il programma per rendere effettive le modifiche.")>  _
        Public ReadOnly Property fMDIARFRiavvia() As String
            Get
                Return CType(Me("fMDIARFRiavvia"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ripetere il test di connessione.")>  _
        Public ReadOnly Property fMDIARFRifareTestConn() As String
            Get
                Return CType(Me("fMDIARFRifareTestConn"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Riporta errori")>  _
        Public ReadOnly Property fMDIARFRiportaErroriToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFRiportaErroriToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ripristina backup")>  _
        Public ReadOnly Property fMDIARFRipristinaBackupToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFRipristinaBackupToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ripristino non riuscito.")>  _
        Public ReadOnly Property fMDIARFRipristinoNonRiuscito() As String
            Get
                Return CType(Me("fMDIARFRipristinoNonRiuscito"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ripristino riuscito.")>  _
        Public ReadOnly Property fMDIARFRipristinoRiuscito() As String
            Get
                Return CType(Me("fMDIARFRipristinoRiuscito"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre occasionali")>  _
        Public ReadOnly Property fMDIARFSquadreOccasionaliToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFSquadreOccasionaliToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre VALTATRO")>  _
        Public ReadOnly Property fMDIARFSquadreVALTATROToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFSquadreVALTATROToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Stampare i risultati?")>  _
        Public ReadOnly Property fMDIARFStampaRisultati() As String
            Get
                Return CType(Me("fMDIARFStampaRisultati"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No: stampa solo la squadra selezionata.")>  _
        Public ReadOnly Property fMDIARFStampaSq() As String
            Get
                Return CType(Me("fMDIARFStampaSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Stampa")>  _
        Public ReadOnly Property fMDIARFStampaToolStripButton() As String
            Get
                Return CType(Me("fMDIARFStampaToolStripButton"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Stampa")>  _
        Public ReadOnly Property fMDIARFStampaToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFStampaToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sì: stampa tutte le squadre.")>  _
        Public ReadOnly Property fMDIARFStampaTutteSq() As String
            Get
                Return CType(Me("fMDIARFStampaTutteSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("&Strumenti")>  _
        Public ReadOnly Property fMDIARFStrumentiToolStripMenuItem() As String
            Get
                Return CType(Me("fMDIARFStrumentiToolStripMenuItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Agg. cecchino")>  _
        Public ReadOnly Property fOperazionebAggCecch() As String
            Get
                Return CType(Me("fOperazionebAggCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Agg. operatore")>  _
        Public ReadOnly Property fOperazionebAggOper() As String
            Get
                Return CType(Me("fOperazionebAggOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Canc. cecchino")>  _
        Public ReadOnly Property fOperazionebCancCecch() As String
            Get
                Return CType(Me("fOperazionebCancCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Canc. operatore")>  _
        Public ReadOnly Property fOperazionebCancOper() As String
            Get
                Return CType(Me("fOperazionebCancOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Non acquisire")>  _
        Public ReadOnly Property fOperazionebNonAcquisire() As String
            Get
                Return CType(Me("fOperazionebNonAcquisire"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La squadra dei cecchini non può essere cancellata.")>  _
        Public ReadOnly Property fOperazioneCancSqCecch() As String
            Get
                Return CType(Me("fOperazioneCancSqCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra ritirata")>  _
        Public ReadOnly Property fOperazionecbSqRitirata() As String
            Get
                Return CType(Me("fOperazionecbSqRitirata"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cecchino n.")>  _
        Public ReadOnly Property fOperazioneColCecch() As String
            Get
                Return CType(Me("fOperazioneColCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data fine")>  _
        Public ReadOnly Property fOperazioneColDataFineSq() As String
            Get
                Return CType(Me("fOperazioneColDataFineSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data inizio")>  _
        Public ReadOnly Property fOperazioneColDataInizioSq() As String
            Get
                Return CType(Me("fOperazioneColDataInizioSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra")>  _
        Public ReadOnly Property fOperazioneColNomeSquadra() As String
            Get
                Return CType(Me("fOperazioneColNomeSquadra"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Non acquisire")>  _
        Public ReadOnly Property fOperazioneColNonAcquisireSq() As String
            Get
                Return CType(Me("fOperazioneColNonAcquisireSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° altri punteggi")>  _
        Public ReadOnly Property fOperazioneColNumAltroPunt() As String
            Get
                Return CType(Me("fOperazioneColNumAltroPunt"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° colpi")>  _
        Public ReadOnly Property fOperazioneColNumColpiSq() As String
            Get
                Return CType(Me("fOperazioneColNumColpiSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Colpi subiti")>  _
        Public ReadOnly Property fOperazioneColNumColpiSubitiSq() As String
            Get
                Return CType(Me("fOperazioneColNumColpiSubitiSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° penalità")>  _
        Public ReadOnly Property fOperazioneColNumPenalty() As String
            Get
                Return CType(Me("fOperazioneColNumPenalty"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° riconoscimenti")>  _
        Public ReadOnly Property fOperazioneColNumRicon() As String
            Get
                Return CType(Me("fOperazioneColNumRicon"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Obiettivo n.")>  _
        Public ReadOnly Property fOperazioneColObiet() As String
            Get
                Return CType(Me("fOperazioneColObiet"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operatore")>  _
        Public ReadOnly Property fOperazioneColOperatoreSq() As String
            Get
                Return CType(Me("fOperazioneColOperatoreSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cod. operatore")>  _
        Public ReadOnly Property fOperazioneColOperatoriSq() As String
            Get
                Return CType(Me("fOperazioneColOperatoriSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Punti")>  _
        Public ReadOnly Property fOperazioneColPuntiSq() As String
            Get
                Return CType(Me("fOperazioneColPuntiSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Punti totali")>  _
        Public ReadOnly Property fOperazioneColPuntiTotSquadra() As String
            Get
                Return CType(Me("fOperazioneColPuntiTotSquadra"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data fine")>  _
        Public ReadOnly Property fOperazioneDataFine() As String
            Get
                Return CType(Me("fOperazioneDataFine"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data inizio")>  _
        Public ReadOnly Property fOperazioneDataInizio() As String
            Get
                Return CType(Me("fOperazioneDataInizio"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note operazione")>  _
        Public ReadOnly Property fOperazionegbNoteOperazione() As String
            Get
                Return CType(Me("fOperazionegbNoteOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Durata")>  _
        Public ReadOnly Property fOperazionelDurataSq() As String
            Get
                Return CType(Me("fOperazionelDurataSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadra")>  _
        Public ReadOnly Property fOperazionelNomeSq() As String
            Get
                Return CType(Me("fOperazionelNomeSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note")>  _
        Public ReadOnly Property fOperazionelNoteSq() As String
            Get
                Return CType(Me("fOperazionelNoteSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operazione")>  _
        Public ReadOnly Property fOperazioneNomeOperaz() As String
            Get
                Return CType(Me("fOperazioneNomeOperaz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esiste già un'operazione con questo nome.")>  _
        Public ReadOnly Property fOperazioneNomeOperEsist() As String
            Get
                Return CType(Me("fOperazioneNomeOperEsist"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esiste già una squadra con questo nome.")>  _
        Public ReadOnly Property fOperazioneNomeSqEsist() As String
            Get
                Return CType(Me("fOperazioneNomeSqEsist"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Numero massimo di cecchini: ")>  _
        Public ReadOnly Property fOperazioneNumMaxCecch() As String
            Get
                Return CType(Me("fOperazioneNumMaxCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire un numero intero non negativo.")>  _
        Public ReadOnly Property fOperazioneNumMinCecch() As String
            Get
                Return CType(Me("fOperazioneNumMinCecch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La squadra deve avere almeno un operatore.")>  _
        Public ReadOnly Property fOperazioneNumMinOper() As String
            Get
                Return CType(Me("fOperazioneNumMinOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("L'operazione deve avere almeno una squadra.")>  _
        Public ReadOnly Property fOperazioneNumMinSq() As String
            Get
                Return CType(Me("fOperazioneNumMinSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Riaprire l'operazione per vederla nella nuova lingua.")>  _
        Public ReadOnly Property fOperazioneRiaprireCambioLingua() As String
            Get
                Return CType(Me("fOperazioneRiaprireCambioLingua"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La squadra è già configurata. Configurarla di nuovo?")>  _
        Public ReadOnly Property fOperazioneSqConfigurata() As String
            Get
                Return CType(Me("fOperazioneSqConfigurata"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Obiettivo n.")>  _
        Public ReadOnly Property fOperazioneTabObiet() As String
            Get
                Return CType(Me("fOperazioneTabObiet"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Risultati")>  _
        Public ReadOnly Property fOperazionetpRisultati() As String
            Get
                Return CType(Me("fOperazionetpRisultati"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Annulla")>  _
        Public ReadOnly Property fRegistrazionebAnnulla() As String
            Get
                Return CType(Me("fRegistrazionebAnnulla"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ok")>  _
        Public ReadOnly Property fRegistrazionebOk() As String
            Get
                Return CType(Me("fRegistrazionebOk"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Codice di autorizzazione non corretto.")>  _
        Public ReadOnly Property fRegistrazioneChiaveAttivNonCorretta() As String
            Get
                Return CType(Me("fRegistrazioneChiaveAttivNonCorretta"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Codice prodotto non generato")>  _
        Public ReadOnly Property fRegistrazioneCodProdNonGen() As String
            Get
                Return CType(Me("fRegistrazioneCodProdNonGen"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Impossibile salvare la licenza.")>  _
        Public ReadOnly Property fRegistrazioneImpSalLic() As String
            Get
                Return CType(Me("fRegistrazioneImpSalLic"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire codice di autorizzazione")>  _
        Public ReadOnly Property fRegistrazionelCodAttivazione() As String
            Get
                Return CType(Me("fRegistrazionelCodAttivazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Codice prodotto")>  _
        Public ReadOnly Property fRegistrazionelCodProdotto() As String
            Get
                Return CType(Me("fRegistrazionelCodProdotto"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Licenza base registrata")>  _
        Public ReadOnly Property fRegistrazioneLicBaseReg() As String
            Get
                Return CType(Me("fRegistrazioneLicBaseReg"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Licenza demo registrata")>  _
        Public ReadOnly Property fRegistrazioneLicDemoReg() As String
            Get
                Return CType(Me("fRegistrazioneLicDemoReg"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Licenza registrata")>  _
        Public ReadOnly Property fRegistrazioneLicReg() As String
            Get
                Return CType(Me("fRegistrazioneLicReg"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Licenza salvata.")>  _
        Public ReadOnly Property fRegistrazioneLicSalvata() As String
            Get
                Return CType(Me("fRegistrazioneLicSalvata"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nota Bene: in caso di problemi con l'autorizzazione contattare l'assistenza durante l'orario di apertura dell'ufficio. La licenza è legata al codice di autorizzazione fornito.")>  _
        Public ReadOnly Property fRegistrazionelNotaBene() As String
            Get
                Return CType(Me("fRegistrazionelNotaBene"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Per registrare il prodotto comunicare il codice prodotto all'assistenza e inserire il codice di autorizzazione ricevuto.")>  _
        Public ReadOnly Property fRegistrazionetbInfoReg() As String
            Get
                Return CType(Me("fRegistrazionetbInfoReg"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Riporta errori")>  _
        Public ReadOnly Property fRiportaErrori() As String
            Get
                Return CType(Me("fRiportaErrori"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Annulla")>  _
        Public ReadOnly Property fRiportaErroribAnnulla() As String
            Get
                Return CType(Me("fRiportaErroribAnnulla"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ok")>  _
        Public ReadOnly Property fRiportaErroribOk() As String
            Get
                Return CType(Me("fRiportaErroribOk"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Test")>  _
        Public ReadOnly Property fRiportaErroribTest() As String
            Get
                Return CType(Me("fRiportaErroribTest"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Verificare che i dati inseriti siano corretti.")>  _
        Public ReadOnly Property fRiportaErroriDatiCorretti() As String
            Get
                Return CType(Me("fRiportaErroriDatiCorretti"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire un indirizzo email del mittente corretto.")>  _
        Public ReadOnly Property fRiportaErroriEmailMittenteCorretta() As String
            Get
                Return CType(Me("fRiportaErroriEmailMittenteCorretta"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire un utente SMTP corretto (un indirizzo email).")>  _
        Public ReadOnly Property fRiportaErroriEmailSmtpCorretta() As String
            Get
                Return CType(Me("fRiportaErroriEmailSmtpCorretta"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Email mittente")>  _
        Public ReadOnly Property fRiportaErrorilMittenteEmail() As String
            Get
                Return CType(Me("fRiportaErrorilMittenteEmail"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Password server SMTP")>  _
        Public ReadOnly Property fRiportaErrorilPasswordSmtp() As String
            Get
                Return CType(Me("fRiportaErrorilPasswordSmtp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("(di default)")>  _
        Public ReadOnly Property fRiportaErrorilPortaPred() As String
            Get
                Return CType(Me("fRiportaErrorilPortaPred"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Porta SMTP")>  _
        Public ReadOnly Property fRiportaErrorilPortaSmtp() As String
            Get
                Return CType(Me("fRiportaErrorilPortaSmtp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Parametri Servizio Email")>  _
        Public ReadOnly Property fRiportaErrorilRegServizio() As String
            Get
                Return CType(Me("fRiportaErrorilRegServizio"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Server SMTP")>  _
        Public ReadOnly Property fRiportaErrorilServerSmtp() As String
            Get
                Return CType(Me("fRiportaErrorilServerSmtp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Utente server SMTP (solo se il server lo richiede)")>  _
        Public ReadOnly Property fRiportaErrorilUtenteSmtp() As String
            Get
                Return CType(Me("fRiportaErrorilUtenteSmtp"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire una porta SMTP corretta.")>  _
        Public ReadOnly Property fRiportaErroriPortaSmtpCorretta() As String
            Get
                Return CType(Me("fRiportaErroriPortaSmtpCorretta"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il servizio email funziona.")>  _
        Public ReadOnly Property fRiportaErroriServizioFunz() As String
            Get
                Return CType(Me("fRiportaErroriServizioFunz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Campionati")>  _
        Public ReadOnly Property fSelezionaCampionato() As String
            Get
                Return CType(Me("fSelezionaCampionato"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Apri")>  _
        Public ReadOnly Property fSelezionaCampionatobApri() As String
            Get
                Return CType(Me("fSelezionaCampionatobApri"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cancella")>  _
        Public ReadOnly Property fSelezionaCampionatobCancella() As String
            Get
                Return CType(Me("fSelezionaCampionatobCancella"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nuovo")>  _
        Public ReadOnly Property fSelezionaCampionatobNuovo() As String
            Get
                Return CType(Me("fSelezionaCampionatobNuovo"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il campionato è concluso e non può essere cancellato.")>  _
        Public ReadOnly Property fSelezionaCampionatoCancellare() As String
            Get
                Return CType(Me("fSelezionaCampionatoCancellare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Creazione")>  _
        Public ReadOnly Property fSelezionaCampionatoColDataCreazioneHeaderText() As String
            Get
                Return CType(Me("fSelezionaCampionatoColDataCreazioneHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Fine")>  _
        Public ReadOnly Property fSelezionaCampionatoColDataFineHeaderText() As String
            Get
                Return CType(Me("fSelezionaCampionatoColDataFineHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("dd/MM/yyyy")>  _
        Public Property fSelezionaCampionatoColDataFormat() As String
            Get
                Return CType(Me("fSelezionaCampionatoColDataFormat"),String)
            End Get
            Set
                Me("fSelezionaCampionatoColDataFormat") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Inizio")>  _
        Public ReadOnly Property fSelezionaCampionatoColDataInizioHeaderText() As String
            Get
                Return CType(Me("fSelezionaCampionatoColDataInizioHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome")>  _
        Public ReadOnly Property fSelezionaCampionatoColNomeCampionatoHeaderText() As String
            Get
                Return CType(Me("fSelezionaCampionatoColNomeCampionatoHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note")>  _
        Public ReadOnly Property fSelezionaCampionatoColNoteHeaderText() As String
            Get
                Return CType(Me("fSelezionaCampionatoColNoteHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ID")>  _
        Public ReadOnly Property fSelezionaCampionatoColNumCampionatoHeaderText() As String
            Get
                Return CType(Me("fSelezionaCampionatoColNumCampionatoHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire il nome del campionato.")>  _
        Public ReadOnly Property fSelezionaCampionatoNome() As String
            Get
                Return CType(Me("fSelezionaCampionatoNome"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il campionato è concluso: non si possono aggiungere operazioni.")>  _
        Public ReadOnly Property fSelezionaCampionatoNuovaOperaz() As String
            Get
                Return CType(Me("fSelezionaCampionatoNuovaOperaz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare un campionato.")>  _
        Public ReadOnly Property fSelezionaCampionatoSelezionare() As String
            Get
                Return CType(Me("fSelezionaCampionatoSelezionare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operazioni")>  _
        Public ReadOnly Property fSelezionaOperazione() As String
            Get
                Return CType(Me("fSelezionaOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Apri")>  _
        Public ReadOnly Property fSelezionaOperazionebApri() As String
            Get
                Return CType(Me("fSelezionaOperazionebApri"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Azzera Dati..")>  _
        Public ReadOnly Property fSelezionaOperazionebAzzera() As String
            Get
                Return CType(Me("fSelezionaOperazionebAzzera"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cancella")>  _
        Public ReadOnly Property fSelezionaOperazionebCancella() As String
            Get
                Return CType(Me("fSelezionaOperazionebCancella"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Dati Ricalcolati")>  _
        Public ReadOnly Property fSelezionaOperazionebClassifica() As String
            Get
                Return CType(Me("fSelezionaOperazionebClassifica"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("L'operazione è conclusa e non può essere cancellata.")>  _
        Public ReadOnly Property fSelezionaOperazioneCancellare() As String
            Get
                Return CType(Me("fSelezionaOperazioneCancellare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Creazione")>  _
        Public ReadOnly Property fSelezionaOperazioneColDataCreazioneHeaderText() As String
            Get
                Return CType(Me("fSelezionaOperazioneColDataCreazioneHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Fine Classifica")>  _
        Public ReadOnly Property fSelezionaOperazioneColDataFineHeaderText() As String
            Get
                Return CType(Me("fSelezionaOperazioneColDataFineHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Inizio Classifica")>  _
        Public ReadOnly Property fSelezionaOperazioneColDataInizioHeaderText() As String
            Get
                Return CType(Me("fSelezionaOperazioneColDataInizioHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Descrizione")>  _
        Public ReadOnly Property fSelezionaOperazioneColNomeOperazioneHeaderText() As String
            Get
                Return CType(Me("fSelezionaOperazioneColNomeOperazioneHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note")>  _
        Public ReadOnly Property fSelezionaOperazioneColNoteHeaderText() As String
            Get
                Return CType(Me("fSelezionaOperazioneColNoteHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Num.")>  _
        Public ReadOnly Property fSelezionaOperazioneColNumOperazioneHeaderText() As String
            Get
                Return CType(Me("fSelezionaOperazioneColNumOperazioneHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire il nome dell'operazione.")>  _
        Public ReadOnly Property fSelezionaOperazioneNome() As String
            Get
                Return CType(Me("fSelezionaOperazioneNome"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare un'operazione.")>  _
        Public ReadOnly Property fSelezionaOperazioneSelezionare() As String
            Get
                Return CType(Me("fSelezionaOperazioneSelezionare"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Acquisire il codice per tutti gli operatori? (No: solo per l'operatore selezionato)")>  _
        Public ReadOnly Property fSquadraValtatroAcquisireCod() As String
            Get
                Return CType(Me("fSquadraValtatroAcquisireCod"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Chiudere prima la finestra di configurazione dell'operazione.")>  _
        Public ReadOnly Property fSquadraValtatroChiudereFinestraConfig() As String
            Get
                Return CType(Me("fSquadraValtatroChiudereFinestraConfig"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Chiudere prima la finestra dell'operazione.")>  _
        Public ReadOnly Property fSquadraValtatroChiudereFinestraOperaz() As String
            Get
                Return CType(Me("fSquadraValtatroChiudereFinestraOperaz"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il codice letto corrisponde a quello dell'operatore.")>  _
        Public ReadOnly Property fSquadraValtatroCodCorrispondente() As String
            Get
                Return CType(Me("fSquadraValtatroCodCorrispondente"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il codice del caschetto è usato in un'operazione e non può essere cancellato.")>  _
        Public ReadOnly Property fSquadraValtatroCodInOperazione() As String
            Get
                Return CType(Me("fSquadraValtatroCodInOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il codice letto non corrisponde a quello dell'operatore.")>  _
        Public ReadOnly Property fSquadraValtatroCodNonCorrispondente() As String
            Get
                Return CType(Me("fSquadraValtatroCodNonCorrispondente"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nessun codice del caschetto presente.")>  _
        Public ReadOnly Property fSquadraValtatroCodNonPresente() As String
            Get
                Return CType(Me("fSquadraValtatroCodNonPresente"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Il codice del caschetto è già presente.")>  _
        Public ReadOnly Property fSquadraValtatroCodPresente() As String
            Get
                Return CType(Me("fSquadraValtatroCodPresente"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("inserire il nome")>  _
        Public ReadOnly Property fSquadraValtatroInserireNome() As String
            Get
                Return CType(Me("fSquadraValtatroInserireNome"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare almeno un operatore.")>  _
        Public ReadOnly Property fSquadraValtatroNumMinOper() As String
            Get
                Return CType(Me("fSquadraValtatroNumMinOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("L'operatore partecipa a un'operazione e non può essere cancellato.")>  _
        Public ReadOnly Property fSquadraValtatroOperInOperazione() As String
            Get
                Return CType(Me("fSquadraValtatroOperInOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Due operatori hanno lo stesso nome.")>  _
        Public ReadOnly Property fSquadraValtatroOperStessoNome() As String
            Get
                Return CType(Me("fSquadraValtatroOperStessoNome"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Inserire il nome di tutti gli operatori.")>  _
        Public ReadOnly Property fSquadraValtatroPresentiNomiOper() As String
            Get
                Return CType(Me("fSquadraValtatroPresentiNomiOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Salvare le modifiche?")>  _
        Public ReadOnly Property fSquadraValtatroSalvareMod() As String
            Get
                Return CType(Me("fSquadraValtatroSalvareMod"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Selezionare un operatore.")>  _
        Public ReadOnly Property fSquadraValtatroSelOper() As String
            Get
                Return CType(Me("fSquadraValtatroSelOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esiste già una squadra con questo nome.")>  _
        Public ReadOnly Property fSquadraValtatroSqEsistente() As String
            Get
                Return CType(Me("fSquadraValtatroSqEsistente"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("La squadra partecipa a un'operazione e non può essere cancellata.")>  _
        Public ReadOnly Property fSquadraValtatroSqInOperazione() As String
            Get
                Return CType(Me("fSquadraValtatroSqInOperazione"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Test caschetto")>  _
        Public ReadOnly Property fSquadraValtatroTestaCasch() As String
            Get
                Return CType(Me("fSquadraValtatroTestaCasch"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Agg. codice")>  _
        Public ReadOnly Property fSquadreArfbAggCod() As String
            Get
                Return CType(Me("fSquadreArfbAggCod"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Annulla")>  _
        Public ReadOnly Property fSquadreArfbAnnulla() As String
            Get
                Return CType(Me("fSquadreArfbAnnulla"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Canc. codice")>  _
        Public ReadOnly Property fSquadreArfbCancCod() As String
            Get
                Return CType(Me("fSquadreArfbCancCod"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Canc. operatore")>  _
        Public ReadOnly Property fSquadreArfbCancOper() As String
            Get
                Return CType(Me("fSquadreArfbCancOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cancella")>  _
        Public ReadOnly Property fSquadreArfbCancSq() As String
            Get
                Return CType(Me("fSquadreArfbCancSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nuova")>  _
        Public ReadOnly Property fSquadreArfbNuovaSq() As String
            Get
                Return CType(Me("fSquadreArfbNuovaSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Memorizza")>  _
        Public ReadOnly Property fSquadreArfbOk() As String
            Get
                Return CType(Me("fSquadreArfbOk"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Test caschetto")>  _
        Public ReadOnly Property fSquadreArfbTestaCaschetto() As String
            Get
                Return CType(Me("fSquadreArfbTestaCaschetto"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Frazioni")>  _
        Public ReadOnly Property fSquadreArfcbFrazioniRefItem() As String
            Get
                Return CType(Me("fSquadreArfcbFrazioniRefItem"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Dati del referente")>  _
        Public ReadOnly Property fSquadreArfgbDatiRef() As String
            Get
                Return CType(Me("fSquadreArfgbDatiRef"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Dati della squadra")>  _
        Public ReadOnly Property fSquadreArfgbDatiSq() As String
            Get
                Return CType(Me("fSquadreArfgbDatiSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cellulare")>  _
        Public ReadOnly Property fSquadreArflCellRef() As String
            Get
                Return CType(Me("fSquadreArflCellRef"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Comune")>  _
        Public ReadOnly Property fSquadreArflComuneSq() As String
            Get
                Return CType(Me("fSquadreArflComuneSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Email")>  _
        Public ReadOnly Property fSquadreArflEmailRef() As String
            Get
                Return CType(Me("fSquadreArflEmailRef"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Frazione")>  _
        Public ReadOnly Property fSquadreArflFrazioneSq() As String
            Get
                Return CType(Me("fSquadreArflFrazioneSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Indirizzo")>  _
        Public ReadOnly Property fSquadreArflIndirizzoSq() As String
            Get
                Return CType(Me("fSquadreArflIndirizzoSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome e cognome")>  _
        Public ReadOnly Property fSquadreArflNomeRefSq() As String
            Get
                Return CType(Me("fSquadreArflNomeRefSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome")>  _
        Public ReadOnly Property fSquadreArflNomeSq() As String
            Get
                Return CType(Me("fSquadreArflNomeSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note")>  _
        Public ReadOnly Property fSquadreArflNoteSq() As String
            Get
                Return CType(Me("fSquadreArflNoteSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("N° operatori")>  _
        Public ReadOnly Property fSquadreArflNumOperatoriSq() As String
            Get
                Return CType(Me("fSquadreArflNumOperatoriSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provincia")>  _
        Public ReadOnly Property fSquadreArflProvinciaSq() As String
            Get
                Return CType(Me("fSquadreArflProvinciaSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre iscritte:")>  _
        Public ReadOnly Property fSquadreArflSquadreIscritte() As String
            Get
                Return CType(Me("fSquadreArflSquadreIscritte"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Tel. fisso")>  _
        Public ReadOnly Property fSquadreArflTelRef() As String
            Get
                Return CType(Me("fSquadreArflTelRef"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre Occasionali")>  _
        Public ReadOnly Property fSquadreOccasionali() As String
            Get
                Return CType(Me("fSquadreOccasionali"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Annulla")>  _
        Public ReadOnly Property fSquadreOccasionalibAnnulla() As String
            Get
                Return CType(Me("fSquadreOccasionalibAnnulla"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cancella")>  _
        Public ReadOnly Property fSquadreOccasionalibCancSq() As String
            Get
                Return CType(Me("fSquadreOccasionalibCancSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nuova")>  _
        Public ReadOnly Property fSquadreOccasionalibNuovaSq() As String
            Get
                Return CType(Me("fSquadreOccasionalibNuovaSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ok")>  _
        Public ReadOnly Property fSquadreOccasionalibOk() As String
            Get
                Return CType(Me("fSquadreOccasionalibOk"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operatori")>  _
        Public ReadOnly Property fSquadreOccasionaliColOperatoriValtatroHeaderText() As String
            Get
                Return CType(Me("fSquadreOccasionaliColOperatoriValtatroHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Seleziona")>  _
        Public ReadOnly Property fSquadreOccasionaliColSelezionaOpHeaderText() As String
            Get
                Return CType(Me("fSquadreOccasionaliColSelezionaOpHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Seleziona")>  _
        Public ReadOnly Property fSquadreOccasionaliColSelezionaSqHeaderText() As String
            Get
                Return CType(Me("fSquadreOccasionaliColSelezionaSqHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome")>  _
        Public ReadOnly Property fSquadreOccasionaliColSquadreValtatroHeaderText() As String
            Get
                Return CType(Me("fSquadreOccasionaliColSquadreValtatroHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Dati Squadra Occasionale")>  _
        Public ReadOnly Property fSquadreOccasionaligbDatiSq() As String
            Get
                Return CType(Me("fSquadreOccasionaligbDatiSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome")>  _
        Public ReadOnly Property fSquadreOccasionalilNomeSq() As String
            Get
                Return CType(Me("fSquadreOccasionalilNomeSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Note")>  _
        Public ReadOnly Property fSquadreOccasionalilNoteSq() As String
            Get
                Return CType(Me("fSquadreOccasionalilNoteSq"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Eventuali")>  _
        Public ReadOnly Property fSquadreOccasionalilSquadreOccasionali() As String
            Get
                Return CType(Me("fSquadreOccasionalilSquadreOccasionali"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Operatori")>  _
        Public ReadOnly Property fSquadreOccasionalilTabellaOper() As String
            Get
                Return CType(Me("fSquadreOccasionalilTabellaOper"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre")>  _
        Public ReadOnly Property fSquadreOccasionalilTabellaSqValtatro() As String
            Get
                Return CType(Me("fSquadreOccasionalilTabellaSqValtatro"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Squadre VALTATRO")>  _
        Public ReadOnly Property fSquadreValtatro() As String
            Get
                Return CType(Me("fSquadreValtatro"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No")>  _
        Public ReadOnly Property fSquadreValtatroCodCascNo() As String
            Get
                Return CType(Me("fSquadreValtatroCodCascNo"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sì")>  _
        Public ReadOnly Property fSquadreValtatroCodCascSi() As String
            Get
                Return CType(Me("fSquadreValtatroCodCascSi"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CodCaschetto")>  _
        Public ReadOnly Property fSquadreValtatroColCodCaschettoHeaderText() As String
            Get
                Return CType(Me("fSquadreValtatroColCodCaschettoHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("CodOperatore")>  _
        Public ReadOnly Property fSquadreValtatroColCodOperatoreHeaderText() As String
            Get
                Return CType(Me("fSquadreValtatroColCodOperatoreHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nome")>  _
        Public ReadOnly Property fSquadreValtatroColNomeHeaderText() As String
            Get
                Return CType(Me("fSquadreValtatroColNomeHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Cod.")>  _
        Public ReadOnly Property fSquadreValtatroColPresenzaCodHeaderText() As String
            Get
                Return CType(Me("fSquadreValtatroColPresenzaCodHeaderText"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Nella versione demo il numero di operatori è limitato.")>  _
        Public ReadOnly Property fSquadreValtatroDemoOperatori() As String
            Get
                Return CType(Me("fSquadreValtatroDemoOperatori"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("it")>  _
        Public Property Lingua() As String
            Get
                Return CType(Me("Lingua"),String)
            End Get
            Set
                Me("Lingua") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MDIHeight() As Integer
            Get
                Return CType(Me("MDIHeight"),Integer)
            End Get
            Set
                Me("MDIHeight") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MDILeft() As Integer
            Get
                Return CType(Me("MDILeft"),Integer)
            End Get
            Set
                Me("MDILeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MDITop() As Integer
            Get
                Return CType(Me("MDITop"),Integer)
            End Get
            Set
                Me("MDITop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MDIWidth() As Integer
            Get
                Return CType(Me("MDIWidth"),Integer)
            End Get
            Set
                Me("MDIWidth") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Scegliere una cartella diversa da quella del programma.")>  _
        Public ReadOnly Property mFunzioniDestDiversa() As String
            Get
                Return CType(Me("mFunzioniDestDiversa"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Esportazione non riuscita.")>  _
        Public ReadOnly Property mFunzioniEspNonRiuscita() As String
            Get
                Return CType(Me("mFunzioniEspNonRiuscita"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Archivio esportato")>  _
        Public ReadOnly Property mFunzioniSaveFilter() As String
            Get
                Return CType(Me("mFunzioniSaveFilter"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sei sicuro di voler continuare?")>  _
        Public ReadOnly Property mFunzioniSicurodiContinuare() As String
            Get
                Return CType(Me("mFunzioniSicurodiContinuare"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property MittEmail() As String
            Get
                Return CType(Me("MittEmail"),String)
            End Get
            Set
                Me("MittEmail") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(" - errore nella cancellazione del campionato: ")>  _
        Public ReadOnly Property msgAblenFrmCancellaLog() As String
            Get
                Return CType(Me("msgAblenFrmCancellaLog"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(" - errore nel caricamento dei campionati: ")>  _
        Public ReadOnly Property msgAblenFrmEsiste() As String
            Get
                Return CType(Me("msgAblenFrmEsiste"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute(" - errore nella modifica dei campionati: ")>  _
        Public ReadOnly Property msgAblenFrmModCampionati() As String
            Get
                Return CType(Me("msgAblenFrmModCampionati"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Attenzione")>  _
        Public ReadOnly Property msgAttenzione() As String
            Get
                Return CType(Me("msgAttenzione"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NetAddr() As String
            Get
                Return CType(Me("NetAddr"),String)
            End Get
            Set
                Me("NetAddr") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("25")>  _
        Public Property PortaSmtp() As String
            Get
                Return CType(Me("PortaSmtp"),String)
            End Get
            Set
                Me("PortaSmtp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PwdSmtp() As String
            Get
                Return CType(Me("PwdSmtp"),String)
            End Get
            Set
                Me("PwdSmtp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ServerSmtp() As String
            Get
                Return CType(Me("ServerSmtp"),String)
            End Get
            Set
                Me("ServerSmtp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property TimeoutRicercaCaschetti() As Integer
            Get
                Return CType(Me("TimeoutRicercaCaschetti"),Integer)
            End Get
            Set
                Me("TimeoutRicercaCaschetti") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Local")>  _
        Public Property TipoConnessione() As String
            Get
                Return CType(Me("TipoConnessione"),String)
            End Get
            Set
                Me("TipoConnessione") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("personale")>  _
        Public Property TipoDb() As String
            Get
                Return CType(Me("TipoDb"),String)
            End Get
            Set
                Me("TipoDb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property UtenteSmtp() As String
            Get
                Return CType(Me("UtenteSmtp"),String)
            End Get
            Set
                Me("UtenteSmtp") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.ApplicationVALTATROChampionsLeague.My.MySettings
            Get
                Return Global.ApplicationVALTATROChampionsLeague.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
