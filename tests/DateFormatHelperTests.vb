''' <summary>
''' Checks DateFormatHelper's date, duration and quoting helpers. Each culture-dependent check runs
''' inside WithCulture, which sets the thread culture only for that action. ApplyCultureDateFormat
''' writes its formats into the shared settings object, and those settings outlive the call. So
''' tests that read the settings or the default date call it first under the culture they test. The
''' unknown-pattern test relies on this carry-over: it first loads Italian formats, then checks that
''' a second culture leaves them in place.
''' </summary>
Public Class DateFormatHelperTests

    ''' <summary>
    ''' The old culture is restored in Finally, so a failing assertion does not leave the changed
    ''' culture in place for later tests on the same thread.
    ''' </summary>
    Private Shared Sub WithCulture(ByVal name As String, ByVal action As Action)
        Dim old As CultureInfo = Thread.CurrentThread.CurrentCulture
        Thread.CurrentThread.CurrentCulture = New CultureInfo(name)
        Try
            action()
        Finally
            Thread.CurrentThread.CurrentCulture = old
        End Try
    End Sub

    <Fact>
    Public Sub ItalianCultureSetsItalianFormatsAndDefaultDate()
        WithCulture("it-IT", Sub()
                                 DateFormatHelper.ApplyCultureDateFormat()
                                 Assert.Equal(New Date(1900, 1, 1), DateFormatHelper.GetDefaultDate())
                                 ' Under it-IT the day comes first and the time is zero-padded: 15
                                 ' December at 8:05:09 gives 15/12/2026 08:05:09.
                                 Assert.Equal("15/12/2026 08:05:09", DateFormatHelper.FormatDate(New Date(2026, 12, 15, 8, 5, 9)))
                                 Assert.Equal("dd/MM/yyyy", SettingsAccessor.GetSettings().fSelezionaCampionatoColDataFormat)
                                 ' The backup format gives digits only, day-month-year, then an
                                 ' underscore, then hours, minutes and seconds, with no slashes or
                                 ' colons.
                                 Assert.Equal("15122026_080509", Format(New Date(2026, 12, 15, 8, 5, 9), SettingsAccessor.GetSettings().cBackupDb_formatoData))
                             End Sub)
    End Sub

    <Fact>
    Public Sub UsCultureSetsUsFormats()
        WithCulture("en-US", Sub()
                                 DateFormatHelper.ApplyCultureDateFormat()
                                 Assert.Equal(New Date(1900, 1, 1), DateFormatHelper.GetDefaultDate())
                                 Assert.Equal("M/d/yyyy", SettingsAccessor.GetSettings().fSelezionaCampionatoColDataFormat)
                                 ' The same date under en-US gives month-day-year in the backup
                                 ' format: 12152026_080509.
                                 Assert.Equal("12152026_080509", Format(New Date(2026, 12, 15, 8, 5, 9), SettingsAccessor.GetSettings().cBackupDb_formatoData))
                             End Sub)
    End Sub

    <Fact>
    Public Sub UnknownPatternLeavesFormatsAsTheyWere()
        ' The first call loads the Italian formats; the de-DE call must then leave dd/MM/yyyy
        ' unchanged.
        WithCulture("it-IT", Sub() DateFormatHelper.ApplyCultureDateFormat())
        WithCulture("de-DE", Sub()
                                 DateFormatHelper.ApplyCultureDateFormat()
                                 Assert.Equal("dd/MM/yyyy", SettingsAccessor.GetSettings().fSelezionaCampionatoColDataFormat)
                             End Sub)
    End Sub

    <Fact>
    Public Sub DefaultDateFormatsAsEmptyText()
        WithCulture("it-IT", Sub()
                                 DateFormatHelper.ApplyCultureDateFormat()
                                 ' The default date, 1 January 1900, is shown as empty text rather
                                 ' than as a date.
                                 Assert.Equal(String.Empty, DateFormatHelper.FormatDate(DateFormatHelper.GetDefaultDate()))
                             End Sub)
    End Sub

    <Fact>
    Public Sub DurationPadsHoursMinutesAndSeconds()
        ' Days take a g suffix, and hours, minutes and seconds are padded to two digits: 2 days, 3
        ' h 4 min 5 s gives 2g 03:04:05.
        Assert.Equal("2g 03:04:05", DateFormatHelper.FormatDuration(New TimeSpan(2, 3, 4, 5)))
    End Sub

    <Fact>
    Public Sub QuoteTextDoublesQuotesAndTrims()
        ' The surrounding spaces are trimmed, the inner apostrophe is doubled and the whole is
        ' wrapped in single quotes, giving an SQL text literal.
        Assert.Equal("'l''operazione'", DateFormatHelper.QuoteText(" l'operazione "))
    End Sub

    <Fact>
    Public Sub QuotedDateUsesJetDelimiters()
        ' Even under it-IT the quoted date puts the month first and uses # delimiters, so the
        ' literal does not depend on the thread culture.
        WithCulture("it-IT", Sub() Assert.Equal("#12/15/2026 08:05:09#", DateFormatHelper.FormatQuotedDate(New Date(2026, 12, 15, 8, 5, 9))))
    End Sub

    <Fact>
    Public Sub SafeConversionsMapEmptyValues()
        WithCulture("it-IT", Sub()
                                 DateFormatHelper.ApplyCultureDateFormat()
                                 Assert.Equal(String.Empty, DateFormatHelper.ToSafeString(DBNull.Value))
                                 Assert.Equal(0, DateFormatHelper.ToSafeInteger(String.Empty))
                                 Assert.Equal(2, DateFormatHelper.ToSafeInteger(2.5))
                                 Assert.Equal(DateFormatHelper.GetDefaultDate(), DateFormatHelper.ToSafeDate(DBNull.Value))
                                 ' 30 December 1899, the date OleDbParameter stores for
                                 ' Date.MinValue, reads back as the default date, the same as
                                 ' DBNull.
                                 Assert.Equal(DateFormatHelper.GetDefaultDate(), DateFormatHelper.ToSafeDate(New Date(1899, 12, 30)))
                                 ' The text is parsed under it-IT day first, so 01/03/2026 is 1
                                 ' March, not 3 January.
                                 Assert.Equal(New Date(2026, 3, 1), DateFormatHelper.ToSafeDate("01/03/2026"))
                             End Sub)
    End Sub

End Class
