''' <summary>
''' Clicking Stop sets the main form's stopProcess flag to True.
''' </summary>
Public Class frmProcessing
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        frmMain.stopProcess = True
    End Sub
End Class
