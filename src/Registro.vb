' Registration window for one year. The constructor generates a key shown in TextBox2, and the
' user must type the matching counter-key into TextBox1. Button2 accepts it when it equals the
' CRC16 checksum of the shown key as a string. It then stores both values under year-suffixed
' setting names and opens Principal for the same year.
Option Explicit On
Option Strict On


Public Class Registro
    Private arrArgs() As String
    Private _Año As String
    Private dset As New DynamicSettings()
    Public Sub New(ByVal Año As String)
        InitializeComponent()

        Label3.Text = "Debe registrar el producto." & vbCrLf & vbCrLf & _
                      "Contacte con GALTEDOR e indíqueles la clave, introduzca en la contraclave el valor" & vbCrLf & _
                      "que le faciliten para poder continuar." & vbCrLf & vbCrLf & _
                      "TELÉFONOS DE CONTACTO:" & vbCrLf & vbCrLf & _
                      "900 000001, 900 000002 (Tenerife),  900 000003 (Las Palmas)." & vbCrLf & vbCrLf

        _Año = Año
        arrArgs = Command$.Split(CChar(","))
        ' The key comes from the LicenseKey library using a six-character template; the user
        ' quotes it to obtain the counter-key.
        Dim lic As New LicenseKey.GenerateKey
        lic.LicenseTemplate = "xxxxxx"
        lic.MaxTokens = 0
        lic.UseBase10 = True
        lic.UseBytes = True
        lic.CreateKey()
        Dim p As String = lic.GetLicenseKey
        TextBox2.Text = p

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim p As String = TextBox1.Text

        Dim checksum As New LicenseKey.Checksum()
        checksum.ChecksumAlgorithm = LicenseKey.Checksum.ChecksumType.CRC16
        checksum.CalculateChecksum(TextBox2.Text)


        ' Exact string equality, so any extra spaces in the entered text make it fail.
        If p = checksum.ChecksumNumber.ToString Then
            ' The setting names carry the year, for example ClaveB2015, so each year is registered
            ' separately.
            dset.AddSetMySetting("ClaveB" & _Año, checksum.ChecksumNumber.ToString, True, False)
            dset.AddSetMySetting("ClaveA" & _Año, TextBox2.Text, True, False)
            My.Settings.Save()

            Dim f As New Principal(_Año)
            f.Show()
            ' Hidden rather than closed, so this form stays alive behind Principal until End exits
            ' the application.
            Me.Hide()
        Else
            MessageBox.Show("La contraclave introducida no es correcta.")
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        End
    End Sub
End Class
