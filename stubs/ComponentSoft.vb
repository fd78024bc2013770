' Stand-in for the ComponentSoft zip component, which no registry serves here: only the members
' that the program calls. The extraction itself is done by SharpZipLib.
Imports System.ComponentModel
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace ComponentSoft.IO

    Public Enum FileExistsResolveAction
        OverwriteAll
    End Enum

    Public Enum SymlinksResolveAction
        Follow
    End Enum

    Public Class TransferOptions
        Public ReadOnly SearchPattern As String

        Public Sub New(ByVal recursive As Boolean, ByVal includeHidden As Boolean, ByVal includeSystem As Boolean, _
                       ByVal searchPattern As String, ByVal fileExistsAction As FileExistsResolveAction, _
                       ByVal symlinksAction As SymlinksResolveAction, ByVal allowEmptyDirectories As Boolean)
            Me.SearchPattern = searchPattern
        End Sub
    End Class

    Public Class FileSystemProgressEventArgs
        Inherits EventArgs
        Public ReadOnly TotalSize As Long
        Public ReadOnly TotalBytesTransferred As Long

        Public Sub New(ByVal totalSize As Long, ByVal totalBytesTransferred As Long)
            Me.TotalSize = totalSize
            Me.TotalBytesTransferred = totalBytesTransferred
        End Sub
    End Class

End Namespace

Namespace ComponentSoft.Compression

    Public Class Zip
        Inherits Component

        Private _archivo As ZipFile
        Private _cancelado As Boolean

        Public Property Password As String
        Public Property SynchronizingObject As ISynchronizeInvoke

        Public Event Progress As EventHandler(Of ComponentSoft.IO.FileSystemProgressEventArgs)

        Public Sub Open(ByVal path As String)
            _archivo = New ZipFile(path)
            _cancelado = False
        End Sub

        Public Sub Close()
            If _archivo IsNot Nothing Then _archivo.Close()
            _archivo = Nothing
        End Sub

        Public Sub Cancel()
            _cancelado = True
        End Sub

        ''' <summary>
        ''' Writes every entry whose name fits the pattern into the folder, overwriting, and reports
        ''' the bytes written after each block.
        ''' </summary>
        Public Sub ExtractAll(ByVal folder As String, ByVal options As ComponentSoft.IO.TransferOptions)
            _archivo.Password = Password
            Dim entradas As New List(Of ZipEntry)
            Dim total As Long = 0
            For Each entrada As ZipEntry In _archivo
                If entrada.IsFile AndAlso Path.GetFileName(entrada.Name) Like options.SearchPattern Then
                    entradas.Add(entrada)
                    total += entrada.Size
                End If
            Next

            Dim hechos As Long = 0
            Dim buffer(8191) As Byte
            For Each entrada As ZipEntry In entradas
                Dim destino As String = Path.Combine(folder, entrada.Name)
                Directory.CreateDirectory(Path.GetDirectoryName(destino))
                Using origen As Stream = _archivo.GetInputStream(entrada), salida As New FileStream(destino, FileMode.Create)
                    Do
                        If _cancelado Then Return
                        Dim leidos As Integer = origen.Read(buffer, 0, buffer.Length)
                        If leidos = 0 Then Exit Do
                        salida.Write(buffer, 0, leidos)
                        hechos += leidos
                        OnProgress(New ComponentSoft.IO.FileSystemProgressEventArgs(total, hechos))
                    Loop
                End Using
            Next
        End Sub

        Private Sub OnProgress(ByVal e As ComponentSoft.IO.FileSystemProgressEventArgs)
            If SynchronizingObject IsNot Nothing AndAlso SynchronizingObject.InvokeRequired Then
                SynchronizingObject.Invoke(New Action(Of ComponentSoft.IO.FileSystemProgressEventArgs)(AddressOf OnProgress), New Object() {e})
            Else
                RaiseEvent Progress(Me, e)
            End If
        End Sub
    End Class

End Namespace
