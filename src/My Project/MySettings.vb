Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The caption and message settings answer in the thread's UI language: the Italian defaults
    ''' of Settings.settings normally, the English texts of MySettings.en.resx when the UI culture
    ''' is English (SetConfigAndChangeLingua sets it from Lingua). A setting the English resource
    ''' does not name (TipoDb, ComPort, MDI*, formats, connection strings, ...) never changes with
    ''' the language, and writes go to ApplicationSettingsBase unchanged.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings

        Private Shared ReadOnly EnglishTexts As New Global.System.Resources.ResourceManager("ApplicationVALTATROChampionsLeague.MySettings", GetType(MySettings).Assembly)

        Default Public Overrides Property Item(ByVal propertyName As String) As Object
            Get
                Dim culture As Global.System.Globalization.CultureInfo = Global.System.Threading.Thread.CurrentThread.CurrentUICulture
                If culture.TwoLetterISOLanguageName = "en" Then
                    Dim english As String = EnglishTexts.GetResourceSet(culture, True, True).GetString(propertyName)
                    If english IsNot Nothing Then Return english
                End If
                Return MyBase.Item(propertyName)
            End Get
            Set(ByVal value As Object)
                MyBase.Item(propertyName) = value
            End Set
        End Property

        ''' <summary>
        ''' Mono's settings provider writes a user setting still at its default as an empty value,
        ''' which the next start reads back instead of the default; each user setting is first set
        ''' to its own value, so the file holds what the program reads.
        ''' </summary>
        Public Overrides Sub Save()
            For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
                If p.Attributes.Contains(GetType(Global.System.Configuration.UserScopedSettingAttribute)) Then MyBase.Item(p.Name) = MyBase.Item(p.Name)
            Next
            MyBase.Save()
        End Sub
    End Class
End Namespace
