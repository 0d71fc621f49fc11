''' <summary>
''' Fills the About dialog's caption and labels from the assembly's title, version and description
''' when it loads.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString()
        lblDescription.Text = My.Application.Info.Description
    End Sub
End Class
