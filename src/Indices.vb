' Shows a form whose buttons each open one PDF index from the recursos folder beside the
' executable, plus a button that closes the form. Process.Start is given the file's full path, so
' the PDF opens in whatever program the shell associates with that extension, outside this form.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Diagnostics

Public Class Indices

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ' Image.FromFile throws if FondoCIECtr.jpg is absent, so the form cannot be built without
        ' it; Path.Combine inserts the separators between the folder and file names.
        BackgroundImage = System.Drawing.Image.FromFile(System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "recursos", "FondoCIECtr.jpg"))

    End Sub

    Private Sub ButtonSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSalir.Click
        Close()
    End Sub

    Private Sub ButtonMAteriales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMAteriales.Click
        ' The recursos path is built by concatenation with a leading backslash, the same pattern
        ' the other buttons use.
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\recursos\INDICE_Materiales_GALTEDOR.pdf")
    End Sub

    Private Sub ButtonMaquinaria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMaquinaria.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\recursos\INDICE_Maquinaria_GALTEDOR.pdf")
    End Sub

    Private Sub ButtonAuxiliares_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAuxiliares.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\recursos\INDICE_Auxiliares_GALTEDOR.pdf")
    End Sub

    Private Sub ButtonDescompuestos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDescompuestos.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\recursos\INDICE_Descompuestos_GALTEDOR.pdf")
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        System.Diagnostics.Process.Start(System.Windows.Forms.Application.StartupPath & "\recursos\INDICE_Mo_GALTEDOR.pdf")
    End Sub

End Class
