''' <summary>
''' The tree node of one Outlook folder: Name holds its EntryID, Text shows its name.
''' </summary>
Public Class CTreeNode
    Inherits TreeNode

    Sub SetFolder(ByVal entryID As String, ByVal name As String)
        Me.Name = entryID
        Me.Text = name
    End Sub
End Class
