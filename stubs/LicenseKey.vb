' Stand-in for the LicenseKey library, which no registry serves here: only the members that
' Registro calls.
Imports System.Text

Namespace LicenseKey

    Public Class GenerateKey
        Private Shared ReadOnly _azar As New Random()
        Private _clave As String = ""

        Public Property LicenseTemplate As String
        Public Property MaxTokens As Integer
        Public Property UseBase10 As Boolean
        Public Property UseBytes As Boolean

        ''' <summary>
        ''' Each x of the template becomes a random digit (hexadecimal unless UseBase10); any other
        ''' character is kept.
        ''' </summary>
        Public Sub CreateKey()
            Dim clave As New StringBuilder()
            For Each c As Char In LicenseTemplate
                If c = "x"c Then
                    clave.Append(_azar.Next(If(UseBase10, 10, 16)).ToString("X"))
                Else
                    clave.Append(c)
                End If
            Next
            _clave = clave.ToString()
        End Sub

        Public ReadOnly Property GetLicenseKey As String
            Get
                Return _clave
            End Get
        End Property
    End Class

    Public Class Checksum
        Public Enum ChecksumType
            CRC16
        End Enum

        Public Property ChecksumAlgorithm As ChecksumType
        Public Property ChecksumNumber As Integer

        ''' <summary>
        ''' CRC-16 (polynomial 0xA001, reflected, starting at 0) of the text's ASCII bytes.
        ''' </summary>
        Public Sub CalculateChecksum(ByVal text As String)
            Dim crc As Integer = 0
            For Each b As Byte In Encoding.ASCII.GetBytes(text)
                crc = crc Xor b
                For i As Integer = 1 To 8
                    If (crc And 1) <> 0 Then
                        crc = (crc >> 1) Xor &HA001
                    Else
                        crc >>= 1
                    End If
                Next
            Next
            ChecksumNumber = crc
        End Sub
    End Class

End Namespace
