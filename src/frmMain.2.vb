' Lets the user attach Outlook PST stores to the MAPI session, pick contact fields through check
' boxes that show or hide list columns, pull contacts from the default Contacts folder on a worker
' thread, and write chosen phone columns to a text file. Extraction runs from btnExtract_Click
' through a thread on contactInformation, which opens Outlook, sizes the progress bar with
' setProcess, fills rows in addToList, frees Outlook with releaseObjects and closes the modal
' progress form so the click handler can resume. The Outlook objects, stopProcess and the
' per-contact string fields are form-level state shared between the UI thread and that worker.
' Saving goes through saveMethod, then saveList, writing through sw.
Imports Microsoft.Office.Interop
Imports Newtonsoft.Json
Imports System.Threading

Partial Public Class frmMain
    ''' <summary>
    ''' Checked once per contact by addToList to end the loop early. Being Shared, it can be set
    ''' without a reference to this form.
    ''' </summary>
    Public Shared stopProcess As Boolean = False

    ''' <summary>
    ''' The save dialog, the progress form and ILst are created once here and reused across runs. A
    ''' form shown with ShowDialog is hidden rather than disposed by Close, so showProcess can be
    ''' shown again.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        save = New SaveFileDialog
        showProcess = New frmProcessing
        ILst = New List(Of ListViewItem)
    End Sub

    ''' <summary>
    ''' Starts Outlook and logs on with the profile picker and a new session, then shows the chosen
    ''' profile name. Any failure is swallowed and leaves the label unchanged.
    ''' </summary>
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Try

            ' Application class
            outlookOBJ = New Microsoft.Office.Interop.Outlook.Application
            ' Namespace
            OutlookNameSpace = outlookOBJ.GetNamespace("MAPI")
            ' The omitted arguments are profile and password; True, True asks Outlook to show its
            ' logon dialog and start a new session.
            OutlookNameSpace.Logon(, , True, True)
            lblProfileName.Text = OutlookNameSpace.CurrentProfileName()


        Catch ex As Exception

        End Try

    End Sub

#Region "Merge Outlook PST files"

#Region "PST files"
    ''' <summary>
    ''' Paths attached to the session by AddPSTfilesMethod, used to skip paths already added.
    ''' </summary>
    Private PSTFilesList As New List(Of String)
    Private PSTNumbersList As New List(Of String)
    Private UniquePSTNumbersList As New List(Of String)
#End Region

#End Region

    Private Sub btnPST_Click(sender As Object, e As EventArgs) Handles btnPST.Click
        AddPSTfilesMethod()
    End Sub

    ''' <summary>
    ''' Returns 0 when the file dialog is cancelled and 1 on every other path, including when the
    ''' form is busy or adding failed.
    ''' </summary>
    Private Function AddPSTfilesMethod() As Integer

        If IsBusy = False Then
            OpenFileDialog1.Filter = "MS Outlook Files (.PST)|*.pst"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.ShowDialog()
            Dim countBeforeAdding As Integer = PSTFilesList.Count
            ' The dialog's FileName was blanked first, so an empty name here means the user
            ' cancelled.
            If OpenFileDialog1.FileName = Nothing Or OpenFileDialog1.FileName = "" Then Return 0
            TabControl5.SelectedIndex = 1
            tabControl3.SelectedIndex = 1
            Try

                ' Reuses a namespace left by an earlier Outlook session and only starts Outlook
                ' when none is available.
                If outlookApp Is Nothing Or OutlookNameSpace Is Nothing Then
                    outlookApp = New Microsoft.Office.Interop.Outlook.Application
                    OutlookNameSpace = outlookApp.GetNamespace("MAPI")
                End If

                ' Baseline count: every entry past this index was added by this call, which the
                ' checks after the loop rely on.
                countBeforeAdding = PSTFilesList.Count()
                Dim TempPSTfile As IO.FileInfo = Nothing
                For Each pstFilePath As String In OpenFileDialog1.FileNames
                    Try
                        ' Empty paths and paths already in PSTFilesList are skipped without a
                        ' message.
                        If Not pstFilePath = "" And Not PSTFilesList.Contains(pstFilePath) Then
                            TempPSTfile = New IO.FileInfo(pstFilePath)
                            ' The extension test ignores case, so "Mail.PST" is accepted as well
                            ' as "mail.pst".
                            If TempPSTfile.Extension.ToLower = ".pst" Then
                                'Check if pst file is already added
                                For i As Integer = 1 To OutlookNameSpace.Folders.Count
                                    If pstFilePath = OutlookNameSpace.Stores(i).FilePath Then
                                        Exit For
                                    End If
                                Next

                                If TempPSTfile Is Nothing Then Continue For
                                ' If AddStoreEx throws, the Add below is skipped and the catch
                                ' reports the file, so PSTFilesList only gains paths Outlook
                                ' accepted.
                                OutlookNameSpace.AddStoreEx(pstFilePath, Outlook.OlStoreType.olStoreDefault)
                                PSTFilesList.Add(pstFilePath)

                            Else
                                MessageBox.Show(String.Concat("File : ", pstFilePath, " not in supported .pst format!"), "File could not be added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        End If
                    Catch ex As Exception
                        MessageBox.Show(String.Concat("File : ", pstFilePath, "\ncould not be added due to its compatibility!"), "File could not be added", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Continue For
                    End Try
                Next
                ' Only when at least one new store was attached: the tree and both number lists
                ' are reset before the profile worker runs again.
                If countBeforeAdding < PSTFilesList.Count Then
                    TreeView1.Nodes.Clear()
                    ClearPSTNumbersList()

                    ' The UI thread spins on DoEvents until the BackgroundWorker finishes, so the
                    ' form stays responsive while the rest of this method waits for it.
                    Me.profilethread.RunWorkerAsync()
                    While Me.profilethread.IsBusy
                        System.Windows.Forms.Application.DoEvents()
                    End While

                    ' Answering Yes drops this call's new paths from PSTFilesList, walking from
                    ' the end down to the baseline so each index stays valid; the stores stay
                    ' attached in Outlook. With 2 old and 3 new paths, indices 4, 3 and 2 are
                    ' removed.
                    If MessageBox.Show("Do you want to add selected PST files parmanantly to MS Outlook ?", "Add Files Parmanantly", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        For i As Integer = PSTFilesList.Count - 1 To countBeforeAdding Step -1
                            PSTFilesList.RemoveAt(i)
                        Next
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "File could not be added", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                ' Runs on success and on failure, so the busy flag is never left set by this
                ' method.
                IsBusy = False
            End Try

        Else
            WaitProcessisBusy()
        End If

        Return 1
    End Function

    Private Sub WaitProcessisBusy()
        MessageBox.Show("Process is busy, Please wait . . .", "Please wait", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Both lists are cleared together so the unique list cannot hold entries missing from the full
    ''' list.
    ''' </summary>
    Private Sub ClearPSTNumbersList()
        PSTNumbersList.Clear()
        UniquePSTNumbersList.Clear()
    End Sub

    ''' <summary>
    ''' Ticking Full name ticks the three parts, whose handlers then widen column 0; unticking it
    ''' leaves the parts as they are.
    ''' </summary>
    Private Sub chkFullName_CheckedChanged(sender As Object, e As EventArgs) Handles chkFullName.CheckedChanged
        If chkFullName.Checked = True Then
            chkFirstName.Checked = True
            chkMiddleName.Checked = True
            chkLastName.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds the whole name, so it is hidden only when first, middle and last are all
    ''' unticked. Unticking any part also unticks Full name, whose handler does nothing on
    ''' unchecked.
    ''' </summary>
    Private Sub chkFirstName_CheckedChanged(sender As Object, e As EventArgs) Handles chkFirstName.CheckedChanged
        If chkFirstName.Checked = False Then
            chkFullName.Checked = False
            If chkMiddleName.Checked = False And chkLastName.Checked = False Then
                lstContactDetails.Columns(0).Width = 0
            End If
        Else
            lstContactDetails.Columns(0).Width = 120
        End If
    End Sub

    Private Sub chkMiddleName_CheckedChanged(sender As Object, e As EventArgs) Handles chkMiddleName.CheckedChanged
        If chkMiddleName.Checked = False Then
            chkFullName.Checked = False
            If chkFirstName.Checked = False And chkLastName.Checked = False Then
                lstContactDetails.Columns(0).Width = 0
            End If
        Else
            lstContactDetails.Columns(0).Width = 120
        End If
    End Sub

    Private Sub chkLastName_CheckedChanged(sender As Object, e As EventArgs) Handles chkLastName.CheckedChanged
        If chkLastName.Checked = False Then
            chkFullName.Checked = False

            If chkFirstName.Checked = False And chkMiddleName.Checked = False Then
                lstContactDetails.Columns(0).Width = 0
            End If
        Else
            lstContactDetails.Columns(0).Width = 120
        End If
    End Sub

    ''' <summary>
    ''' Each field box maps to one list column: 120 pixels when ticked, 0 to hide it. Columns 1 to
    ''' 12 follow the order company, job title, business phone, business fax, home phone, home fax,
    ''' e-mail, web, IM, business, home and other address.
    ''' </summary>
    Private Sub chkCompany_CheckedChanged(sender As Object, e As EventArgs) Handles chkCompany.CheckedChanged
        If chkCompany.Checked = True Then
            lstContactDetails.Columns(1).Width = 120
        Else
            lstContactDetails.Columns(1).Width = 0
        End If
    End Sub

    Private Sub chkJobtitle_CheckedChanged(sender As Object, e As EventArgs) Handles chkJobtitle.CheckedChanged
        If chkJobtitle.Checked = True Then
            lstContactDetails.Columns(2).Width = 120
        Else
            lstContactDetails.Columns(2).Width = 0
        End If
    End Sub

    ''' <summary>
    ''' Sets all four phone boxes to match; WinForms raises CheckedChanged only when a value really
    ''' changes, so each box's handler resizes its own column.
    ''' </summary>
    Private Sub chkAllPhone_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllPhone.CheckedChanged

        If chkAllPhone.Checked = True Then
            chkBsnsPhone.Checked = True
            chkBsnsFax.Checked = True
            chkHomePhone.Checked = True
            chkHomeFax.Checked = True

        Else
            chkBsnsPhone.Checked = False
            chkBsnsFax.Checked = False
            chkHomePhone.Checked = False
            chkHomeFax.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' A missing column index would throw here; the empty catch leaves the width unchanged.
    ''' </summary>
    Private Sub chkBsnsPhone_CheckedChanged(sender As Object, e As EventArgs) Handles chkBsnsPhone.CheckedChanged
        Try
            If chkBsnsPhone.Checked = True Then
                lstContactDetails.Columns(3).Width = 120
            Else
                lstContactDetails.Columns(3).Width = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkBsnsFax_CheckedChanged(sender As Object, e As EventArgs) Handles chkBsnsFax.CheckedChanged
        Try
            If chkBsnsFax.Checked = True Then
                lstContactDetails.Columns(4).Width = 120
            Else
                lstContactDetails.Columns(4).Width = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkHomePhone_CheckedChanged(sender As Object, e As EventArgs) Handles chkHomePhone.CheckedChanged
        Try
            If chkHomePhone.Checked = True Then
                lstContactDetails.Columns(5).Width = 120
            Else
                lstContactDetails.Columns(5).Width = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkHomeFax_CheckedChanged(sender As Object, e As EventArgs) Handles chkHomeFax.CheckedChanged
        Try
            If chkHomeFax.Checked = True Then
                lstContactDetails.Columns(6).Width = 120
            Else
                lstContactDetails.Columns(6).Width = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkEmail_CheckedChanged(sender As Object, e As EventArgs) Handles chkEmail.CheckedChanged
        Try
            If chkEmail.Checked = True Then
                lstContactDetails.Columns(7).Width = 120
            Else
                lstContactDetails.Columns(7).Width = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkWeb_CheckedChanged(sender As Object, e As EventArgs) Handles chkWeb.CheckedChanged
        Try
            If chkWeb.Checked = True Then
                lstContactDetails.Columns(8).Width = 120
            Else
                lstContactDetails.Columns(8).Width = 0
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub chkIm_CheckedChanged(sender As Object, e As EventArgs) Handles chkIm.CheckedChanged
        If chkIm.Checked = True Then
            lstContactDetails.Columns(9).Width = 120
        Else
            lstContactDetails.Columns(9).Width = 0
        End If
    End Sub

    Private Sub chkBusiness_CheckedChanged(sender As Object, e As EventArgs) Handles chkBusiness.CheckedChanged
        If chkBusiness.Checked = True Then
            lstContactDetails.Columns(10).Width = 120
        Else
            lstContactDetails.Columns(10).Width = 0
        End If
    End Sub

    Private Sub chkHome_CheckedChanged(sender As Object, e As EventArgs) Handles chkHome.CheckedChanged
        If chkHome.Checked = True Then
            lstContactDetails.Columns(11).Width = 120
        Else
            lstContactDetails.Columns(11).Width = 0
        End If
    End Sub

    Private Sub chkOther_CheckedChanged(sender As Object, e As EventArgs) Handles chkOther.CheckedChanged
        If chkOther.Checked = True Then
            lstContactDetails.Columns(12).Width = 120
        Else
            lstContactDetails.Columns(12).Width = 0
        End If
    End Sub

    Private Sub btnExtract_Click(sender As Object, e As EventArgs) Handles btnExtract.Click
        Try
            ' Extraction needs at least one ticked box among those listed here; otherwise the user
            ' is told and nothing runs.
            If chkAllNum.Checked = False And chkAllPhone.Checked = False And
                chkBsnsFax.Checked = False And
                chkBsnsPhone.Checked = False And
                chkBusiness.Checked = False And
                chkCompany.Checked = False And
                chkEmail.Checked = False And
                chkFirstName.Checked = False And
                chkFullName.Checked = False And
                chkHome.Checked = False And
                chkHomeFax.Checked = False And
                chkHomeNum.Checked = False And
                chkHomePhone.Checked = False And
                chkLastName.Checked = False And
                chkMiddleName.Checked = False And
                chkOther.Checked = False And
                chkWeb.Checked = False And
                chkJobtitle.Checked = False And
                chkIm.Checked = False Then
                MsgBox("You haven't check any item from check list")
                Exit Sub
            End If
            ' Rows from the previous run are offered for saving and then cleared; when Yes saves
            ' nothing, they are kept and no extraction starts. MsgBoxResult and DialogResult share
            ' the values for Yes and No, so the comparison holds.
            If lstContactDetails.Items.Count > 0 Then

                ' A cancelled or refused save leaves save.FileName empty, which the check below
                ' uses to keep the old rows and stop.
                Dim msgres As DialogResult
                msgres = MsgBox("Do You Want Save Extracted List", MsgBoxStyle.YesNo)
                If msgres = DialogResult.Yes Then
                    save.FileName = ""
                    saveMethod()
                    If save.FileName = "" Then Exit Sub
                    lstContactDetails.Items.Clear()
                ElseIf msgres = DialogResult.No Then
                    lstContactDetails.Items.Clear()
                End If
            End If

            ' The worker invokes on showProcess, so its window must exist before the thread starts.
            Dim processHandle As IntPtr = showProcess.Handle
            ' Reset before each run; otherwise a stop request from the previous run would end the
            ' new loop on its first contact.
            stopProcess = False
            ' contactInformation runs off the UI thread and reaches the form only through Invoke
            ' calls on showProcess.
            Dim mainProcessThread As New Threading.Thread(AddressOf contactInformation)
            mainProcessThread.Start()
            ' Blocks the UI thread until the worker closes the progress form through closeProcess
            ' on one of its exit paths.
            showProcess.ShowDialog()

            ' Pumps messages once if the worker has not ended yet; it does not wait for the thread
            ' to finish.
            If mainProcessThread.IsAlive Then
                System.Windows.Forms.Application.DoEvents()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Needs one of the three export boxes ticked; an unregistered user is offered activation
    ''' instead of a save dialog, and no file is written on that path.
    ''' </summary>
    Private Sub saveMethod()
        If chkAllNum.Checked = False And chkBusinessNum.Checked = False And chkHomeNum.Checked = False Then
            MessageBox.Show("You Have Not Choose any option", "Choose Option")
        Else


            If IsRegistered = False Then 'if user has not register
                'registering 
                If MsgBoxResult.Yes = MsgBox("Please Activate to unlock Save Option." & vbCrLf & "Do you want to Activate it now ?", MsgBoxStyle.YesNo) Then
                    ShowRegistrationForm(BuyForm)
                    ' ShowRegistrationForm is expected to update IsRegistered, so the activate
                    ' menu item is hidden right after a successful activation.
                    If IsRegistered = True Then
                        mnuActivate.Visible = False
                    End If
                End If
            Else
                Panel4.Visible = False
                save.Filter = "Excel(.csv)|*.csv|Text(.txt)|*.txt"
                save.FileName = ""
                save.ShowDialog()

                ' VB treats Nothing as an empty string in this comparison, so a cancelled dialog,
                ' whose FileName was blanked above, writes nothing.
                If save.FileName <> Nothing Then
                    ' saveList writes through this shared writer, so it must be opened before the
                    ' call and closed after it.
                    sw = New System.IO.StreamWriter(save.FileName)
                    saveList()
                    'release all object and close streamw
                    sw.Close()
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Each ticked option appends its own block, so ticking all three writes every row once in full
    ''' and then again in the business and home blocks. Sub-item indices follow the column layout: 0
    ''' name, 3 business phone, 4 business fax, 5 home phone, 6 home fax.
    ''' </summary>
    Private Sub saveList()

        ' Full rows are written even when a field reads "None" (ticked but empty) or "Nothing"
        ' (not extracted).
        If chkAllNum.Checked = True Then

            For i = 0 To lstContactDetails.Items.Count - 1

                sw.Write(lstContactDetails.Items(i).SubItems(0).Text + ", ")
                sw.Write(lstContactDetails.Items(i).SubItems(3).Text + ", ")
                sw.Write(lstContactDetails.Items(i).SubItems(4).Text + ", ")
                sw.Write(lstContactDetails.Items(i).SubItems(5).Text + ", ")
                sw.Write(lstContactDetails.Items(i).SubItems(6).Text)
                sw.WriteLine()

            Next
        End If

        If chkBusinessNum.Checked = True Then

            For i = 0 To lstContactDetails.Items.Count - 1

                ' Rows whose business phone is "None" or "Nothing" are left out, so only contacts
                ' with a real number appear in this block.
                If lstContactDetails.Items(i).SubItems(3).Text <> "None" And lstContactDetails.Items(i).SubItems(3).Text <> "Nothing" Then
                    sw.Write(lstContactDetails.Items(i).SubItems(0).Text + ", ")
                    sw.Write(lstContactDetails.Items(i).SubItems(3).Text + ", ")

                    sw.WriteLine()
                End If
            Next
        End If

        If chkHomeNum.Checked = True Then

            For i = 0 To lstContactDetails.Items.Count - 1
                ' Same filter as the business block, applied to the home phone column.
                If lstContactDetails.Items(i).SubItems(5).Text <> "None" And lstContactDetails.Items(i).SubItems(5).Text <> "Nothing" Then
                    sw.Write(lstContactDetails.Items(i).SubItems(0).Text + ", ")
                    sw.Write(lstContactDetails.Items(i).SubItems(5).Text + ", ")

                    sw.WriteLine()
                End If
            Next
        End If
    End Sub

    Private Sub closeProcess()
        'close extraction process
        showProcess.Close()
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Each of its three exits frees the Outlook objects and closes the
    ''' progress form, since the UI thread stays blocked in ShowDialog until the form closes.
    ''' </summary>
    Private Sub contactInformation()

        Try

            ' Application class
            outlookOBJ = New Microsoft.Office.Interop.Outlook.Application
            ' Namespace
            OutlookNameSpace = outlookOBJ.GetNamespace("MAPI")
            ' Contact Folder
            Folder_Contacts = OutlookNameSpace.GetDefaultFolder(Microsoft.Office.Interop.Outlook.OlDefaultFolders.olFolderContacts)


        Catch ex As Exception
            ' Outlook could not be started or the Contacts folder was not found; the form is
            ' closed through Invoke because this thread does not own it.
            releaseObjects()
            If showProcess.InvokeRequired Then
                showProcess.Invoke(New MethodInvoker(AddressOf closeProcess))
            Else
                showProcess.Close()


            End If

            Return
        End Try

        Try
            ' The progress maximum must be set before addToList starts passing item numbers to the
            ' bar.
            showProcess.progressProcess.Invoke(New MethodInvoker(AddressOf setProcess))
            addToList(Folder_Contacts)
        Catch ex As Exception
            releaseObjects()
            If showProcess.InvokeRequired Then
                showProcess.Invoke(New MethodInvoker(AddressOf closeProcess))
            Else
                showProcess.Close()
            End If
            Return
        End Try

        ' Normal exit after every contact is processed or a stop was requested.
        releaseObjects()
        If showProcess.InvokeRequired Then
            showProcess.Invoke(New MethodInvoker(AddressOf closeProcess))
        Else
            showProcess.Close()
        End If


    End Sub

    ''' <summary>
    ''' Does nothing unless outlookOBJ is set. If a step throws, for example ReleaseComObject given
    ''' a Folder_Contacts still Nothing, the catch skips the remaining steps and the fields keep
    ''' their values.
    ''' </summary>
    Public Sub releaseObjects()
        Try
            If outlookOBJ IsNot Nothing Then
                ' Logs off the session and quits Outlook before the runtime wrappers are released.
                outlookOBJ.GetNamespace("MAPI").Session.Logoff()
                outlookOBJ.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(outlookOBJ)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(Folder_Contacts)
                System.Runtime.InteropServices.Marshal.ReleaseComObject(OutlookNameSpace)
                Folder_Contacts = Nothing
                OutlookNameSpace = Nothing
                outlookOBJ = Nothing

                ' Collecting and waiting for finalizers lets any remaining COM wrappers run their
                ' finalizers, so their references to Outlook are dropped now.
                GC.Collect()
                GC.WaitForPendingFinalizers()
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Called on the UI thread through Invoke. With 250 contacts the bar runs 0 to 250, matching
    ''' the 1-based values addToList reports.
    ''' </summary>
    Public Sub setProcess()
        showProcess.progressProcess.Maximum = Folder_Contacts.Items.Count
    End Sub

    ''' <summary>
    ''' progressBar is late-bound, so InvokeRequired and Value resolve at runtime. When called from
    ''' the worker, Invoke blocks until the UI thread has applied the value.
    ''' </summary>
    Public Sub updateProgress(progressBar As Object, i As Integer)
        If progressBar.InvokeRequired Then
            ' The Invoke call re-enters this method on the UI thread, where InvokeRequired is
            ' False and the else branch sets Value.
            Invoke(New updateProgres(AddressOf updateProgress), New Object() {progressBar, i})
        Else
            progressBar.Value = i
        End If
    End Sub

    ''' <summary>
    ''' For each 1-based item, fills the shared string fields from the ticked boxes, with "None" for
    ''' a ticked but empty field and "Nothing" for an unticked one, hands them to AddItems, then
    ''' calls clear.
    ''' </summary>
    Public Sub addToList(Folder_Contacts As Outlook.MAPIFolder)
        Try


            Dim contactCount As Integer = Folder_Contacts.Items.Count


            For i As Integer = 1 To contactCount

                Try
                    ' Progress is reported before the stop check, so a stopped run leaves the bar
                    ' at the item where it stopped.
                    updateProgress(showProcess.progressProcess, i)
                    If stopProcess = True Then
                        Exit For
                    End If
                    Dim Item As Outlook.ContactItem = Nothing

                    ' Items returns Object; a folder entry that is not a ContactItem, such as a
                    ' distribution list, fails the conversion, and the catch below skips it.
                    Item = Folder_Contacts.Items.Item(i)
                    ' Full name replaces the parts; otherwise the parts are joined with spaces.
                    ' First "Ann", empty middle, last "Lee" gives "Ann  Lee" with two spaces, and
                    ' first only gives "Ann ".
                    If chkFullName.Checked = True Then
                        fullName = Item.FullName
                        If fullName = Nothing Then
                            fullName = "None"
                        End If

                    Else

                        If chkFirstName.Checked = True Then
                            fullName = Item.FirstName + " "
                        End If
                        If chkMiddleName.Checked = True Then

                            fullName += Item.MiddleName + " "
                        End If
                        If chkLastName.Checked = True Then
                            fullName += Item.LastName
                        ElseIf chkFirstName.Checked = False And chkMiddleName.Checked = False Then
                            fullName = "Nothing"
                        End If

                    End If


                    If chkCompany.Checked = True Then
                        company = Item.CompanyName
                        If company = Nothing Then
                            company = "None"
                        End If
                    Else
                        company = "Nothing"

                    End If
                    If chkJobtitle.Checked = True Then
                        jobTitle = Item.JobTitle
                        If jobTitle = Nothing Then
                            jobTitle = "None"
                        End If
                    Else
                        jobTitle = "Nothing"
                    End If
                    ' Business numbers, car and callback numbers are joined with " | ": business
                    ' "111", car "222" and the others empty give "111 | 222". This relies on
                    ' businessPhone holding no text on entry.
                    If chkBsnsPhone.Checked = True Then
                        If Item.BusinessTelephoneNumber <> Nothing Then
                            businessPhone = Item.BusinessTelephoneNumber
                        End If

                        If Item.Business2TelephoneNumber <> Nothing Then
                            If businessPhone <> Nothing Then
                                businessPhone += " | " + Item.Business2TelephoneNumber
                            Else
                                businessPhone = Item.Business2TelephoneNumber
                            End If
                        End If

                        If Item.CarTelephoneNumber <> Nothing Then
                            If businessPhone <> Nothing Then
                                businessPhone += " | " + Item.CarTelephoneNumber
                            Else
                                businessPhone = Item.CarTelephoneNumber
                            End If
                        End If

                        If Item.CallbackTelephoneNumber <> Nothing Then
                            If businessPhone <> Nothing Then
                                businessPhone += " | " + Item.CallbackTelephoneNumber
                            Else
                                businessPhone = Item.CallbackTelephoneNumber
                            End If
                        End If

                        If businessPhone = Nothing Then
                            businessPhone = "None"
                        End If
                    Else
                        businessPhone = "Nothing"
                    End If
                    If chkBsnsFax.Checked = True Then
                        businessFax = Item.BusinessFaxNumber
                        If businessFax = Nothing Then
                            businessFax = "None"
                        End If
                    Else
                        businessFax = "Nothing"
                    End If
                    ' Home, second home and mobile numbers are joined the same way into one
                    ' home-phone value.
                    If chkHomePhone.Checked = True Then
                        If Item.HomeTelephoneNumber <> Nothing Then
                            homePhoneNum = Item.HomeTelephoneNumber
                        End If

                        If Item.Home2TelephoneNumber <> Nothing Then
                            If homePhoneNum <> Nothing Then
                                homePhoneNum += " | " + Item.Home2TelephoneNumber

                            Else
                                homePhoneNum = Item.Home2TelephoneNumber
                            End If
                        End If

                        If Item.MobileTelephoneNumber <> Nothing Then
                            If homePhoneNum <> Nothing Then


                                homePhoneNum += " | " + Item.MobileTelephoneNumber
                            Else
                                homePhoneNum = Item.MobileTelephoneNumber
                            End If
                        End If

                        If homePhoneNum = Nothing Then
                            homePhoneNum = "None"
                        End If
                    Else
                        homePhoneNum = "Nothing"
                    End If
                    If chkHomeFax.Checked = True Then
                        homeFax = Item.HomeFaxNumber
                        If homeFax = Nothing Then
                            homeFax = "None"
                        End If
                    Else
                        homeFax = "Nothing"
                    End If

                    ' Up to three e-mail addresses are joined with " | "; "None" only when all
                    ' three are empty.
                    If chkEmail.Checked = True Then
                        If Item.Email1Address <> Nothing Then
                            webEmail = Item.Email1Address
                        End If

                        If Item.Email2Address <> Nothing Then
                            If webEmail <> Nothing Then
                                webEmail += " | " + Item.Email2Address

                            Else
                                webEmail = Item.Email2Address
                            End If
                        End If

                        If Item.Email3Address <> Nothing Then
                            If webEmail <> Nothing Then


                                webEmail += " | " + Item.Email3Address
                            Else
                                webEmail = Item.Email3Address
                            End If
                        End If

                        If webEmail = Nothing Then
                            webEmail = "None"
                        End If
                    Else
                        webEmail = "Nothing"
                    End If
                    If chkWeb.Checked = True Then
                        webSite = Item.WebPage
                        If webSite = Nothing Then
                            webSite = "None"
                        End If
                    Else
                        webSite = "Nothing"
                    End If
                    If chkIm.Checked = True Then
                        webimAddress = Item.IMAddress
                        If webimAddress = Nothing Then
                            webimAddress = "None"
                        End If
                    Else
                        webimAddress = "Nothing"
                    End If
                    If chkBusiness.Checked = True Then
                        addressBusiness = Item.BusinessAddress
                        If addressBusiness = Nothing Then
                            addressBusiness = "None"
                        End If
                    Else
                        addressBusiness = "Nothing"
                    End If
                    If chkHome.Checked = True Then
                        addressHome = Item.HomeAddress
                        If addressHome = Nothing Then
                            addressHome = "None"
                        End If
                    Else
                        addressHome = "Nothing"
                    End If
                    If chkOther.Checked = True Then
                        addressOthers = Item.OtherAddress
                        If addressOthers = Nothing Then
                            addressOthers = "None"
                        End If
                    Else
                        addressOthers = "Nothing"
                    End If
                    ' The current profile name is passed with every row along with the twelve
                    ' field values.
                    AddItems(lstContactDetails, fullName, company, jobTitle, businessPhone, businessFax, homePhoneNum, homeFax _
                       , webEmail, webSite, webimAddress, addressBusiness, addressHome, addressOthers, Folder_Contacts.Session.CurrentProfileName)

                    ' clear runs after every item, on success and in the catch, before the next
                    ' contact is read.
                    clear()
                Catch ex As Exception
                    clear()

                End Try

            Next

            ' Runs once after the loop; the buffered items are passed to AddItemlists only while
            ' ILst holds fewer than 500 entries.
            If ILst.Count < 500 Then
                AddItemlists(lstContactDetails, ILst)
            End If
        Catch ex As Exception
            ' A failure outside the per-item catch closes the progress form here so the waiting UI
            ' thread is released.
            If showProcess.InvokeRequired Then
                showProcess.Invoke(New MethodInvoker(AddressOf closeProcess))
            Else
                showProcess.Close()
            End If
        End Try

    End Sub

End Class
