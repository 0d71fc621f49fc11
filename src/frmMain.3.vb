' Fills a contact list from worker threads and builds and walks an Outlook folder tree. AddItems
' moves itself onto the UI thread with Invoke, stages each row in ILst and moves the rows to the
' list in batches of 500, while AddItemlists adds a whole staged list at once. profilethread turns
' each top-level folder of OutlookNameSpace into a checked CTreeNode, and SearchFolders fills in
' its subfolders on the UI thread. BackgroundWorker1 then walks that tree depth-first and calls
' ProcessNumbers on checked nodes until ExitState, StopState or errorMSG is set. Toolbar handlers
' show the save panel, remove selected rows and empty the list.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' From a worker thread this calls itself again on the UI thread with the same arguments; there
    ''' it appends every staged item, scrolls to the last one, updates the counter and empties the
    ''' staged list, so the same items are not added twice.
    ''' </summary>
    Public Sub AddItemlists(ByVal lst As Object, ByVal list As Object)
        If lst.InvokeRequired Then
            Invoke(New AddItemlist(AddressOf AddItemlists), New Object() {lst, list})

        Else
            lst.Items.AddRange(list.ToArray())

            ' Index Count - 1 expects the list to hold at least one item after AddRange.
            lst.Items(lst.Items.Count - 1).EnsureVisible()
            lblCounter.Text = lst.Items.Count
            list.Clear()
        End If

    End Sub

    Public Sub clear()
        fullName = Nothing
        company = Nothing
        jobTitle = Nothing
        businessPhone = Nothing
        businessFax = Nothing
        homePhoneNum = Nothing
        webEmail = Nothing
        addressBusiness = Nothing
        addressHome = Nothing
        addressOthers = Nothing
    End Sub

    Public Sub AddItems(ByVal lst As Object, ByVal fullName As String, ByVal company As String, ByVal jobtitle As String, ByVal businessPhone As String, ByVal businessFax As String, ByVal homePhoneNum As String, ByVal homeFax As String,
     ByVal webEmail As String, ByVal webSite As String, imAddress As String, ByVal addressBusiness As String, ByVal homeAddress As String,
     ByVal othersAddress As String, ByVal proFile As String)

        If lst.InvokeRequired Then
            Invoke(New AddItem(AddressOf AddItems), New Object() {lst, fullName, company, jobtitle, businessPhone, businessFax, homePhoneNum, homeFax, webEmail, webSite, imAddress, addressBusiness,
            homeAddress, othersAddress, proFile})
        Else
            ' Each row's subitems follow the parameter order, with fullName as the item text; any
            ' exception while staging a row is swallowed, so the call ends with no error shown.
            Try
                ILst.Add(New ListViewItem(fullName))
                ILst(ILst.Count - 1).SubItems.Add(company)
                ILst(ILst.Count - 1).SubItems.Add(jobtitle)
                ILst(ILst.Count - 1).SubItems.Add(businessPhone)
                ILst(ILst.Count - 1).SubItems.Add(businessFax)
                ILst(ILst.Count - 1).SubItems.Add(homePhoneNum)
                ILst(ILst.Count - 1).SubItems.Add(homeFax)
                ILst(ILst.Count - 1).SubItems.Add(webEmail)
                ILst(ILst.Count - 1).SubItems.Add(webSite)
                ILst(ILst.Count - 1).SubItems.Add(imAddress)
                ILst(ILst.Count - 1).SubItems.Add(addressBusiness)
                ILst(ILst.Count - 1).SubItems.Add(homeAddress)
                ILst(ILst.Count - 1).SubItems.Add(othersAddress)
                ILst(ILst.Count - 1).SubItems.Add(proFile)

                ' Equality with 500 is enough because each flush empties ILst, so its count never
                ' passes 500 here: rows 1 to 499 stay staged, and row 500 moves all 500 to the
                ' list. A final batch of fewer than 500 stays in ILst until AddItemlists or other
                ' code moves it.
                If (ILst.Count = 500) Then
                    lst.Items.AddRange(ILst.ToArray())
                    lst.Items(lst.Items.Count - 1).EnsureVisible()
                    lblCounter.Text = lst.Items.Count
                    ILst.Clear()
                End If
            Catch ex As System.Exception
            End Try
        End If
    End Sub

    Private Sub profilethread_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles profilethread.DoWork
        Try
            ' Outlook folder collections are 1-based, so i runs from 1 to Count; a failure for one
            ' folder skips only that folder, while a failure of the loop itself shows the session
            ' message.
            For i = 1 To OutlookNameSpace.Folders.Count

                Mapi_Folder = OutlookNameSpace.Folders.Item(i)
                Try
                    ctn = New CTreeNode()
                    ctn.SetFolder(Mapi_Folder.EntryID, Mapi_Folder.Name)
                    ctn.Checked = True
                    invokeTreeViews(TreeView1, ctn, Mapi_Folder, i)

                Catch ex As System.Exception

                End Try

                Mapi_Folder = Nothing

            Next
            ctn = Nothing
        Catch ex As System.Exception
            MessageBox.Show("Please select a user profile and allow for session!", "Session Access Denied")
        End Try


    End Sub

    ''' <summary>
    ''' The whole subtree is built on the UI thread inside Invoke; expanding Nodes(i - 1) relies on
    ''' TreeView1 holding one root per folder added so far, in the same order.
    ''' </summary>
    Sub invokeTreeViews(ByVal trView As TreeView, ByVal ctn As CTreeNode, ByVal mapi_folder As Microsoft.Office.Interop.Outlook.MAPIFolder, ByVal i As Integer)
        If trView.InvokeRequired Then
            Me.Invoke(New invokeTreeView(AddressOf invokeTreeViews), New Object() {trView, ctn, mapi_folder, i})
        Else
            trView.Nodes.Add(ctn)

            SearchFolders(mapi_folder, ctn)
            TreeView1.Nodes(i - 1).Expand()
        End If
    End Sub

    ''' <summary>
    ''' First adds a checked CTreeNode for each direct subfolder, set up with its EntryID, then
    ''' recurses into every child node; ctn here is the form-level field, reused for each node.
    ''' </summary>
    Private Sub SearchFolders(ByVal fldr As Microsoft.Office.Interop.Outlook.MAPIFolder, ByVal tn As CTreeNode)
        Dim childFolder As Microsoft.Office.Interop.Outlook.MAPIFolder
        Dim childNode As TreeNode
        Try
            If fldr.Folders.Count > 0 Then
                For Each childFolder In fldr.Folders
                    ctn = New CTreeNode()
                    ctn.SetFolder(childFolder.EntryID, childFolder.Name)
                    ctn.Checked = True
                    tn.Nodes.Add(ctn)
                Next
            End If
            ' childNode.Name must hold an EntryID, because each folder is looked up again by it. A
            ' folder that can't be looked up is skipped, and its siblings are still walked.
            For Each childNode In tn.Nodes
                Try
                    SearchFolders(OutlookNameSpace.GetFolderFromID(childNode.Name), childNode)
                Catch ex As System.Exception
                End Try
            Next
        Catch ex As System.Exception
        End Try
    End Sub

    Private Sub tlbSave_Click(sender As Object, e As System.EventArgs) Handles tlbSave.Click
        ' The panel only appears when there is something to save; the save itself runs from
        ' btnSave.
        If lstContactDetails.Items.Count > 0 Then
            Panel4.Visible = True
        Else
            MessageBox.Show("Contact List is empty", "Save")
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        saveMethod()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Panel4.Visible = False
    End Sub

    Private Sub tlbRemoveSelected_Click(sender As Object, e As EventArgs) Handles tlbRemoveSelected.Click

        For Each itm As ListViewItem In lstContactDetails.SelectedItems
            itm.Remove()
        Next
    End Sub

    Private Sub tlbEmptyList_Click(sender As Object, e As EventArgs) Handles tlbEmptyList.Click
        Dim answer As DialogResult = MessageBox.Show("Do you want to clear list?", "Clear", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If answer = DialogResult.Yes Then
            lstContactDetails.Items.Clear()
            ' Keeps the counter in step with the now empty list.
            lblCounter.Text = 0
        End If
    End Sub

    Private Sub TabControl5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl5.SelectedIndexChanged

        ' Tab index 1 disables tabControl2; every other tab enables it.
        If TabControl5.SelectedIndex = 1 Then
            tabControl2.Enabled = False
        Else
            tabControl2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Runs on the UI thread through TreeView1.Invoke once the scan has finished.
    ''' </summary>
    Private Sub PSTScanEnded()
        TreeView1.Enabled = True
        btnStop.SendToBack()
    End Sub

    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        ' Each root is scanned depth-first; IsBusy is cleared before the UI is reset.
        For Each tn As TreeNode In TreeView1.Nodes
            ScanWholeFolder(tn)
        Next
        IsBusy = False ' scanning all folders, so set to false once done
        TreeView1.Invoke(New MethodInvoker(AddressOf PSTScanEnded))
    End Sub

    ' tn can contain a root TreeNode or a sub TreeNode
    Private Sub ScanWholeFolder(ByVal tn As CTreeNode)

        ' A node is processed only when it is checked and no stop, exit or error flag is set; its
        ' children are still visited either way, so unchecking a parent alone does not skip its
        ' subfolders.
        If ((tn.Checked) And ExitState = False And StopState = False And errorMSG = False) Then ProcessNumbers(tn)

        For Each node As TreeNode In tn.Nodes
            Try

                ' The flags are checked again before each child, so a stop request ends the walk
                ' at the next sibling; an exception inside a child's subtree is swallowed and the
                ' loop goes on.
                If ExitState = True Or StopState = True Or errorMSG = True Then
                    Exit For
                Else
                    ScanWholeFolder(node)
                End If

            Catch ex As System.Exception
            End Try
        Next
    End Sub
End Class
