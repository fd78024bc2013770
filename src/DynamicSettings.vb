''' <summary>
''' User settings whose names are only known at run time, such as the key of each year.
''' </summary>
Public Class DynamicSettings

    ''' <summary>
    ''' Reads the setting into Value; a setting never stored reads as "".
    ''' </summary>
    Public Sub AddGetMySetting(ByVal SettingName As String, ByRef Value As String, ByVal AddIfMissing As Boolean, ByVal SaveNow As Boolean)
        If AddIfMissing Then AddSetting(SettingName)
        Value = CStr(My.MySettings.Default(SettingName))
        If SaveNow Then My.MySettings.Default.Save()
    End Sub

    Public Sub AddSetMySetting(ByVal SettingName As String, ByVal Value As String, ByVal AddIfMissing As Boolean, ByVal SaveNow As Boolean)
        If AddIfMissing Then AddSetting(SettingName)
        My.MySettings.Default(SettingName) = Value
        If SaveNow Then My.MySettings.Default.Save()
    End Sub

    Private Sub AddSetting(ByVal SettingName As String)
        If My.MySettings.Default.Properties(SettingName) Is Nothing Then
            Empieza.AddProperty(SettingName, "", GetType(String))
        End If
    End Sub
End Class
