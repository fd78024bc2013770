' Extracts a password-protected zip archive into a destination folder on a BackgroundWorker once
' the dialog is shown, displaying a countdown of remaining bytes. Progress flows from the zip
' component through ReportProgress to ProgressChanged, which rewrites Label3. The dialog ends with
' Cancel when the user presses Button1 or extraction fails, and with OK when the worker finishes
' otherwise.
Imports System
Imports System.ComponentModel

Public Class InstalarBC3
    Private _ArchivoOrigen As String, _ArchivoDestino As String, _RutaOrigen As String, _RutaDestino As String

    Public Sub New(ArchivoOrigen As String, ArchivoDestino As String, _
       RutaOrigen As String, RutaDestino As String)

        ' This call is required by the designer.
        InitializeComponent()
        Label3.Text = "Instalando la base de precios en BC3, espere hasta que el contador llegue a cero."
        ' Add any initialization after the InitializeComponent() call.
        _ArchivoOrigen = ArchivoOrigen
        _ArchivoDestino = ArchivoDestino
        _RutaOrigen = RutaOrigen
        _RutaDestino = RutaDestino
    End Sub

    Private Sub InstalarBC3_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        BackgroundWorker1.RunWorkerAsync()

    End Sub

    Private Sub Zip1_Progress(sender As Object, e As ComponentSoft.IO.FileSystemProgressEventArgs) Handles Zip1.Progress
        ' The value is the byte count still to extract, not a percentage: with 5,000,000 total and
        ' 1,200,000 done it reports 3,800,000, reaching zero at the end.
        BackgroundWorker1.ReportProgress(CInt(e.TotalSize - e.TotalBytesTransferred))


    End Sub
    

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' The folder and file name are joined without a separator, so RutaOrigen must already
            ' end with one.
            Zip1.Open(_RutaOrigen + _ArchivoOrigen)
            Dim Options As New ComponentSoft.IO.TransferOptions(True, True, True, "*.*", ComponentSoft.IO.FileExistsResolveAction.OverwriteAll _
               , ComponentSoft.IO.SymlinksResolveAction.Follow, True)
            Zip1.Password = "<ZIP_PASSWORD>"
            Zip1.ExtractAll(_RutaDestino, Options)
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Because the exception is caught here, e.Error stays Nothing; the Cancel result set
            ' by this call is what keeps RunWorkerCompleted from choosing OK.
            Button1_Click(Nothing, Nothing)
        Finally
            Zip1.Close()
        End Try
    End Sub


    Private Sub BackgroundWorker1_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        Label3.Text = String.Format("Instalando la base de precios en BC3, espere hasta que el contador llegue a cero. [{0}]", e.ProgressPercentage.ToString())
        Label3.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Zip1.Cancel()
        BackgroundWorker1.CancelAsync()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        If Me.DialogResult <> System.Windows.Forms.DialogResult.Cancel AndAlso e.Error Is Nothing Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
