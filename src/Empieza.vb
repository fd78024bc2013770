Imports System.IO

Class Empieza

    <STAThread()> _
    Public Shared Sub Main()
        Dim Ds As New DynamicSettings
        Dim Zip As New ComponentSoft.Compression.Zip()
        Try
            ' Responses to FileExists and SymlinksExists prompts.
            Zip.Open(Application.StartupPath & "\recursos\galtedorCFG")
            Dim Options As New ComponentSoft.IO.TransferOptions(True, True, True, "*.*", ComponentSoft.IO.FileExistsResolveAction.OverwriteAll _
             , ComponentSoft.IO.SymlinksResolveAction.Follow, True)
            Zip.Password = "<ZIP_PASSWORD>"
            ' Extraction overwrites any earlier copy. The reader below expects galtedorCFG.txt at
            ' the root of this folder.
            Zip.ExtractAll(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData), Options)
            Zip.Close()

            Dim Año As String
            Dim objreader As New StreamReader(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\galtedorCFG.txt")
            ' Only the first line is used: the edition year. An empty file yields Nothing, which &
            ' treats as an empty string.
            Año = objreader.ReadLine()
            objreader.Close()
            ' The file is removed once read so the extracted text does not stay on disk.
            File.Delete(System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\galtedorCFG.txt")
            'esta clave es para guardar la clave de licencia.
            Dim Clave As String = ""
            ' The setting name carries the year, so each year has its own stored key.
            Ds.AddGetMySetting("ClaveB" & Año, Clave, True, False)
            If Clave = "" Then
                Dim Reg As New Registro(Año)
                Reg.Show()
                Application.Run(Reg)
            Else
                Dim Form1 As New Principal(Año)
                Form1.Show()
                Application.Run(Form1)
            End If
        Catch ex As Exception
            ' A missing archive, wrong password or unreadable file ends startup here with only a
            ' message.
            MsgBox(ex.Message)
        End Try
    End Sub
    Friend Shared Sub AddProperty(ByVal propertyName As String, ByVal defaultValue As String, _
ByVal propertyType As Type)
        Dim ProviderName As String = "LocalFileSettingsProvider"
        Dim attributeCollection = New System.Configuration.SettingsAttributeDictionary()
        Dim userScopedAttribute = New System.Configuration.UserScopedSettingAttribute()
        attributeCollection.Add(userScopedAttribute.TypeId, userScopedAttribute)

        Dim sProperty = New System.Configuration.SettingsProperty(propertyName, _
                            propertyType, My.MySettings.Default.Providers(ProviderName), _
                            False, defaultValue, System.Configuration.SettingsSerializeAs.String, attributeCollection, False, False)
        My.MySettings.Default.Properties.Add(sProperty)
    End Sub
End Class
