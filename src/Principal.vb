' Main window for one year's edition. The constructor derives source and target folders and file
' names from the year, and the button handlers act on them. The handlers open bundled PDFs,
' install the BC3 database on first use, open the Indices dialog and uninstall. The BC3 install
' passes the zip name, intended target name and both folders to the InstalarBC3 dialog, then
' renames the extracted file to carry the year. Uninstall removes the BC3 data folder and a
' desktop shortcut, while the HTML paths are only stored here.
Option Explicit On
Option Strict On

Imports System.IO

Public Class Principal
    ''' <summary>
    ''' Year string from the caller; it is appended to target file and folder names, so each year
    ''' gets its own files.
    ''' </summary>
    Private _Año As String
    Private _NombreDestinoBC3 As String
    Private _NombreDestinoHTML As String
    Private _NombreOrigenBC3 As String
    Private _NombreOrigenHTML As String
    Private _RutaOrigenBC3 As String
    Private _RutaOrigenHTML As String
    Private _RutaDestinoBC3 As String
    Private _RutaDestinoHTML As String

    Public Sub New(ByVal Año As String)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Loaded from the recursos folder next to the executable; if the file is missing this
        ' throws and the form is not created.
        Me.BackgroundImage = Image.FromFile(Path.Combine(Application.StartupPath, "recursos", "FondoGALTEDOR.jpg"))

        Dim di As DriveInfo
        di = New System.IO.DriveInfo(If(Environment.SystemDirectory = "", "/", Environment.SystemDirectory))

        _Año = Año
        ' Source folders point at recursos and the BC3 target at datos under the startup folder;
        ' each ends in a backslash because file names are concatenated directly onto it.
        _RutaOrigenBC3 = Application.StartupPath & "\recursos\"
        _RutaDestinoBC3 = Application.StartupPath & "\datos\"
        _NombreOrigenBC3 = "GaltedorBC3-R.zip"
        ' For year "2015" this is GaltedorBC3-R_2015.bc3, and whether this file exists decides if
        ' Button2 installs or just opens the folder.
        _NombreDestinoBC3 = "GaltedorBC3-R_" & _Año & ".bc3"

        _RutaOrigenHTML = Application.StartupPath & "\recursos\"
        ' DriveInfo.Name is the system drive root with its trailing backslash, such as "C:\", so
        ' this gives C:\GaltedorHTML-R\ followed by the year.
        _RutaDestinoHTML = di.Name & "GaltedorHTML-R\" & _Año & "\"
        _NombreOrigenHTML = "GaltedorHTML-R.zip"
        _NombreDestinoHTML = "GaltedorHTML-R\GALTEDOR" & _Año & "-R.html"
    End Sub

    Private Sub ButtonSalir_Click(sender As System.Object, e As System.EventArgs) Handles ButtonSalir.Click
        ' End after Close stops the whole application, so hidden forms such as Registro also go
        ' away.
        Me.Close()
        End
    End Sub


    Private Sub ButtonNota_Click(sender As System.Object, e As System.EventArgs) Handles ButtonNota.Click
        Process.Start(Application.StartupPath & "\recursos\nota uso.pdf")
    End Sub

    Private Sub ButtonEmpresas_Click(sender As System.Object, e As System.EventArgs) Handles ButtonEmpresas.Click
        Process.Start(Application.StartupPath & "\recursos\COLABORADORESCIEC.pdf")
    End Sub


    Private Sub ButtonHTML_Click(sender As System.Object, e As System.EventArgs) Handles ButtonHTML.Click
        Try



        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Try

            ' Already installed for this year: only open the datos folder in the shell.
            If File.Exists(_RutaDestinoBC3 & _NombreDestinoBC3) Then
                Process.Start(_RutaDestinoBC3)
            Else
                If MsgBox("Está accediendo a la base de datos en BC3 por primera vez, la instalación tardará unos minutos, ¿Desea continuar?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then

                    'Fase 1 de instalación: Crear Directorio
                    If Not Directory.Exists(_RutaDestinoBC3) Then
                        Directory.CreateDirectory(_RutaDestinoBC3)
                    End If

                    'Fase 2 de instalación: descomprimir archivo
                    Dim frm As New InstalarBC3(_NombreOrigenBC3, _NombreDestinoBC3, _RutaOrigenBC3, _RutaDestinoBC3)
                    ' The rename runs only on OK and expects the dialog to have left
                    ' GaltedorBC3-R.bc3 in datos; giving it the year-specific name makes later
                    ' clicks skip installation.
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        My.Computer.FileSystem.RenameFile(_RutaDestinoBC3 & "GaltedorBC3-R.bc3", "GaltedorBC3-R_" & _Año & ".bc3")

                        'Fase 4 de instalación: Mostrar los resultados
                        Process.Start(_RutaDestinoBC3)
                    End If

                End If
            End If

        Catch ex As Exception
            ' Failures in folder creation, extraction, rename or opening the folder all end here
            ' with only the message shown.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If MsgBox("Desinstalación, ¿Desea continuar?", MsgBoxStyle.YesNo, "Atención") = MsgBoxResult.Yes Then
            ' The cursor is reset on both the success and the error path.
            Me.Cursor = Cursors.WaitCursor
            Try

                'Fase 1 de desinstalación: Borrar los archivos

                If Directory.Exists(_RutaDestinoBC3) Then
                    ' The recursive delete removes the whole datos folder, including the BC3 files
                    ' of every installed year, not only the current one.
                    Directory.Delete(_RutaDestinoBC3, True)
                End If

                Dim desktopPath As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
                ' The shortcut is looked for on the current user's desktop and deleted only if
                ' present.
                If File.Exists(desktopPath & "\Galtedor HTML.lnk") Then
                    File.Delete(desktopPath & "\Galtedor HTML.lnk")
                End If

                Me.Cursor = Cursors.Default
                MsgBox("Operación terminada", MsgBoxStyle.OkOnly, "Desinstalación")
            Catch ex As Exception
                Me.Cursor = Cursors.Default
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim frm As New Indices
        frm.ShowDialog()
    End Sub
End Class
