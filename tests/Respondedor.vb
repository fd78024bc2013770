''' <summary>
''' Answers, from a WinForms timer on the test's thread, the modal message boxes that a job shows
''' (with Yes, which also closes an OK box), keeping their texts; every other window that opens is
''' kept too and handed to alAbrir; windows already open are left alone.
''' </summary>
Friend Class Respondedor
    Implements IDisposable

    Public ReadOnly Mensajes As New List(Of String)
    Public ReadOnly Ventanas As New List(Of Form)
    Private ReadOnly _alAbrir As Action(Of Form)
    Private ReadOnly _vistas As New HashSet(Of Form)
    Private WithEvents _reloj As New Timer With {.Interval = 100}

    Public Sub New(Optional ByVal alAbrir As Action(Of Form) = Nothing)
        _alAbrir = alAbrir
        _vistas.UnionWith(Application.OpenForms.Cast(Of Form))
        _reloj.Start()
    End Sub

    Private Sub Responder(sender As Object, e As EventArgs) Handles _reloj.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not _vistas.Add(f) Then Continue For
            Dim texto = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If texto Is Nothing Then
                Ventanas.Add(f)
                If _alAbrir IsNot Nothing Then _alAbrir(f)
            Else
                Mensajes.Add(CStr(texto.GetValue(f)))
                Dim cerrar As Action = Sub() f.DialogResult = DialogResult.Yes
                If f.InvokeRequired Then f.BeginInvoke(cerrar) Else cerrar()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _reloj.Dispose()
    End Sub
End Class
