Option Strict On
Option Explicit On


<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module SettingsAccessor
    
    Friend Function GetSettings() As Global.ApplicationVALTATROChampionsLeague.My.MySettings
        Return Global.ApplicationVALTATROChampionsLeague.My.MySettings.Default
    End Function
End Module
