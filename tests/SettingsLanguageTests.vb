Public Class SettingsLanguageTests

    ' The steps of fMDIARF.SetConfigAndChangeLingua (Lingua, then the UI culture made from it),
    ' followed by captions that fMDIARF.ImpostaLingua copies to the menus, tool tips and status bar.
    <Fact>
    Public Sub LanguageMenuStepsBringTheMainWindowCaptionsInThatLanguage()
        Dim s = SettingsAccessor.GetSettings()
        Dim oldLingua As String = s.Lingua
        Dim oldCulture As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            s.Lingua = "en"
            Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(s.Lingua)
            Assert.Equal("About...", s.fMDIARFAboutToolStripMenuItem)
            Assert.Equal("Acquire", s.fMDIARFAcquisisciToolStripButton_ToolTipText)
            Assert.Equal("Connection:", s.fMDIARFConnessioneToolStripStatusLabel)
            Assert.Equal("English", s.fMDIARFIngleseToolStripMenuItem)
            Assert.Equal("&Tools", s.fMDIARFStrumentiToolStripMenuItem)
            Dim tipoDb As String = s.TipoDb

            ' Lingua itself is read back while the UI culture is still English.
            s.Lingua = "it"
            Thread.CurrentThread.CurrentUICulture = CultureInfo.CreateSpecificCulture(s.Lingua)
            Assert.Equal("Informazioni su...", s.fMDIARFAboutToolStripMenuItem)
            Assert.Equal("Acquisisci", s.fMDIARFAcquisisciToolStripButton_ToolTipText)
            Assert.Equal("Connessione:", s.fMDIARFConnessioneToolStripStatusLabel)
            Assert.Equal("Inglese", s.fMDIARFIngleseToolStripMenuItem)
            Assert.Equal("&Strumenti", s.fMDIARFStrumentiToolStripMenuItem)
            Assert.Equal(tipoDb, s.TipoDb)
        Finally
            s.Lingua = oldLingua
            Thread.CurrentThread.CurrentUICulture = oldCulture
        End Try
    End Sub

End Class
