' Declares delegate types on the main form whose signatures pair a progress control, a tree view
' with an Outlook folder, or a label with a value.
Imports Microsoft.Office.Interop.Outlook

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Delegate Sub updateProgres(ByVal progressBar As Object, ByVal i As Integer)
    Public Delegate Sub invokeTreeView(ByVal trView As TreeView, ByVal ctn As CTreeNode, ByVal mapi_folder As MAPIFolder, ByVal i As Integer)
    Public Delegate Sub profileName(ByVal lblObj As Object, ByVal name As String)
End Class
