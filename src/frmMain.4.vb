Imports System.ComponentModel
Imports System.Management
Imports System.Threading
Imports System.Text.RegularExpressions
Imports Newtonsoft.Json
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Global declaration"

    'Required by the Windows Form Designer

    Private WithEvents btnExtract As System.Windows.Forms.Button

#End Region

    ''' <summary>
    ''' Collects phone numbers from one block of text. Every regex match of pattern that passes
    ''' IsValidNumber is added to PSTNumbersList and UniquePSTNumbersList and sent to
    ''' NumberslistView through addPstLsts, in batches of at most 750 matches. Both lists and
    ''' nCurrent carry over between calls, so ProcessNumbers can call this once per mail item and
    ''' the rows keep counting. Any exception ends the scan of this text without a message.
    ''' </summary>
    Private Sub DoScan(ByVal strData As String)
        Dim matches As MatchCollection = Regex.Matches(strData, pattern)
        If (matches Is Nothing Or matches.Count = 0) Then
            Exit Sub
        End If
        Dim nCurrent As Integer = 0
        Dim nCount As Integer = 0
        Dim nTotal = matches.Count
        Dim nInc As Integer = nTotal
        Dim nIncCount As Integer = 0
        ' The batch size is the match count, capped at 750. For example, 2000 matches are handled
        ' as batches of 750, 750 and 500.
        If nInc > 750 Then nInc = 750
        ' Row numbers continue from the numbers already collected in this run, so a second item's
        ' first number after 40 earlier ones is shown as row 41.
        nCurrent = PSTNumbersList.Count
        Dim strNumber As String = ""
        Try
            Dim myitems As New List(Of ListViewItem)
            ' In unique mode a number is listed only the first time it is seen in the whole run,
            ' and later copies only raise pstduplicateNumbers. In the other branch every valid
            ' match is listed and repeats are still counted.
            If (SearchDuplicates = False) Then
                ' The While below moves f on to the next batch, so Next leaves it as it is.
                For f = 0 To nTotal - 1 Step 0
                    ' Exit and Stop are only checked between batches, so a batch already started
                    ' runs to its end, up to 750 matches.
                    If (ExitState = True Or StopState = True) Then
                        Exit For
                    End If
                    myitems = New List(Of ListViewItem)
                    nCount = 0
                    Dim nItemCount As Integer = 0
                    ' Ends at the batch limit or at the last match, whichever comes first. This
                    ' loop, not the For, is what moves f forward.
                    While nCount < nInc And f < nTotal
                        strNumber = matches(f).Value
                        nCount += 1
                        f += 1
                        If (IsValidNumber(strNumber)) Then

                            If Not UniquePSTNumbersList.Contains(strNumber) Then
                                nCurrent += 1
                                PSTNumbersList.Add(strNumber)
                                UniquePSTNumbersList.Add(strNumber)
                                ' The row's main text is its running number and its sub-item is
                                ' the number text. nItemCount indexes the item just added to this
                                ' batch's list.
                                myitems.Add(New ListViewItem(nCurrent.ToString))
                                myitems(nItemCount).SubItems.Add(strNumber)
                                nItemCount += 1
                            Else
                                pstduplicateNumbers += 1
                            End If
                        End If

                    End While

                    If nItemCount > 0 Then
                        addPstLsts(NumberslistView, myitems)
                    End If
                    ' The final batch is already cut short by f < nTotal. This check then sets
                    ' nInc to that batch's size. For example, 1600 matches give batches of 750,
                    ' 750 and 100, and after the third one nInc becomes 1600 - 750*2 = 100. When
                    ' there are fewer than 750 matches, nInc is not 750, so this never fires.
                    If nInc = 750 And ((nIncCount + 1) * nInc) > nTotal Then
                        nInc = nTotal - (nInc * nIncCount)
                    End If
                    nIncCount += 1
                Next

            ElseIf (SearchDuplicates = True) Then
                ' The While below moves f on to the next batch, so Next leaves it as it is.
                For f = 0 To nTotal - 1 Step 0
                    If (ExitState = True Or StopState = True) Then
                        Exit For
                    End If
                    myitems = New List(Of ListViewItem)
                    nCount = 0
                    Dim nItemCount As Integer = 0
                    While nCount < nInc And f < nTotal
                        ' Only this branch lowercases the match before it is checked and stored.
                        strNumber = matches(f).Value.ToLower
                        nCount += 1
                        f += 1
                        If (IsValidNumber(strNumber)) Then

                            If Not UniquePSTNumbersList.Contains(strNumber) Then
                                UniquePSTNumbersList.Add(strNumber)
                            Else
                                pstduplicateNumbers += 1
                            End If
                            ' Every valid match gets a row here, whether or not it was seen
                            ' before.
                            nCurrent += 1
                            PSTNumbersList.Add(strNumber)
                            myitems.Add(New ListViewItem(nCurrent.ToString))
                            myitems(nItemCount).SubItems.Add(strNumber)
                            nItemCount += 1
                        End If
                    End While
                    If nItemCount > 0 Then
                        addPstLsts(NumberslistView, myitems)
                    End If
                    If nInc = 750 And ((nIncCount + 1) * nInc) > nTotal Then
                        nInc = nTotal - (nInc * nIncCount)
                    End If
                    nIncCount += 1
                Next
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' A phone number: digits, with spaces, dashes, slashes and brackets between them, and an
    ''' optional leading + or (.
    ''' </summary>
    Private pattern As String = "\+?\(?\d[\d\-\/\(\) ]{4,}\d"

    ''' <summary>
    ''' Strips every non-digit and counts what is left. For example, "(012) 345-6" keeps "0123456",
    ''' which is 7 digits and passes the limit of 6 that PST_StartButtonMethod sets. When
    ''' numberDigitCount is 0, any match of pattern passes, and pattern itself needs at least two
    ''' digits, as in "1----2".
    ''' </summary>
    Private Function IsValidNumber(ByVal number As String) As Boolean
        Return Regex.Replace(number, "\D", "").Length >= numberDigitCount
    End Function

    ''' <summary>
    ''' Scans the Body of every item in the node's folder. An item that fails is skipped.
    ''' </summary>
    Private Sub ProcessNumbers(ByVal tn As CTreeNode)
        ' The tree node's Name is used as the Outlook EntryID that finds the folder.
        Dim fldr As Microsoft.Office.Interop.Outlook.MAPIFolder = OutlookNameSpace.GetFolderFromID(tn.Name)
        ' Outlook's Items collection is indexed from 1, so the loop runs from 1 to Count.
        For i As Integer = 1 To fldr.Items.Count
            ' Stop is checked before each item, and DoScan also checks it between batches inside
            ' one item.
            If ExitState = True Or StopState = True Then Exit For
            Try
                ' Items.Item returns a late-bound Object, so an item without a Body property
                ' raises here and is skipped by the Catch.
                DoScan(fldr.Items.Item(i).Body)
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>
    ''' Adds the numbers on the UI thread, as AddItemlists does for contacts. DoScan makes a new
    ''' list for each batch, so the clearing there does no harm.
    ''' </summary>
    Public Sub addPstLsts(ByVal lstView As Object, ByVal lst As Object)
        AddItemlists(lstView, lst)
    End Sub

    ''' <summary>
    ''' Left empty. Startup work runs in frmMain_Shown, after the form is visible.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Logs on to Outlook on a separate thread so the form stays responsive. DoEvents runs only
    ''' once and does not wait for the thread, so OutlookNameSpace may still be unset when this
    ''' returns.
    ''' </summary>
    Public Sub loadProfile()

        Dim outlookThread = New Thread(AddressOf waitForStartOutlook)
        outlookThread.Start()
        If outlookThread.IsAlive Then
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' When called off the UI thread, re-calls itself through Me.Invoke. On the UI thread
    ''' InvokeRequired is false and the label text is set. lblObj is late bound, so any control-like
    ''' object with InvokeRequired and Text is accepted.
    ''' </summary>
    Private Sub profileNames(lblObj As Object, name As String)
        If lblObj.InvokeRequired Then
            Me.Invoke(New profileName(AddressOf profileNames), lblObj, name)
        Else
            lblObj.Text = name
        End If
    End Sub

    ''' <summary>
    ''' Runs on the thread started by loadProfile and fills outlookOBJ and OutlookNameSpace, which
    ''' ProcessNumbers later uses. In the Outlook Logon call, the two True arguments ask Outlook to
    ''' show its profile dialog if needed and to open a new session. On any failure the message is
    ''' shown and the two fields keep whatever they held before.
    ''' </summary>
    Private Sub waitForStartOutlook()

        Try
            outlookOBJ = New Microsoft.Office.Interop.Outlook.Application
            OutlookNameSpace = outlookOBJ.GetNamespace("MAPI")
            OutlookNameSpace.Logon(, , True, True)
            profileNames(lblProfileName, OutlookNameSpace.CurrentProfileName)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    Private Sub btnStartPST_Click(sender As Object, e As EventArgs) Handles btnStartPST.Click
        ' btnStop leaves StopState True, so it must be cleared, or the scan loops would quit at
        ' once.
        StopState = False
        PST_StartButtonMethod()
    End Sub

    ''' <summary>
    ''' Refuses to start while busy. It then settles what to do with the current results: save them,
    ''' drop them, or cancel. Last it resets the counters and starts BackgroundWorker1. When an
    ''' unregistered user answers Yes, btnPSTSave_Click returns without a file name, so nothing is
    ''' cleared and no scan starts.
    ''' </summary>
    Private Sub PST_StartButtonMethod()
        If IsBusy = True Then
            WaitProcessisBusy()
            Exit Sub
        End If
        If NumberslistView.Items.Count > 0 Then
            Dim answer As DialogResult = MessageBox.Show("Do you want to save extracted Phone Numbers?", "Save Phone Numbers", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If answer = DialogResult.Yes Then
                ' The list is kept, and no scan starts, when nothing was saved.
                save.FileName = ""
                btnPSTSave.PerformClick()
                If save.FileName = "" Then Exit Sub
                NumberslistView.Items.Clear()
            ElseIf answer = DialogResult.No Then
                NumberslistView.Items.Clear()
            ElseIf answer = DialogResult.Cancel Then
                Exit Sub
            End If
        End If

        btnStartPST.SendToBack()

        Try
            ' IsBusy is set before the worker starts, so the save, remove, empty and filter
            ' handlers refuse to run during the scan.
            IsBusy = True
            ClearPSTNumbersList()
            ' A True argument disables TreeView1, so the folder choice cannot change during the
            ' scan.
            PSTStartEnabled(True)
            pstduplicateNumbers = 0
            ' 0 accepts any match of pattern, and 6 requires at least six digits (see
            ' IsValidNumber).
            If (SearchAnyNumber = True) Then
                numberDigitCount = 0
            Else
                numberDigitCount = 6
            End If
            ' RunWorkerAsync returns at once, so DoEvents runs at most once here and does not wait
            ' for the scan.
            BackgroundWorker1.RunWorkerAsync()
            If BackgroundWorker1.IsBusy Then
                Application.DoEvents()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub PSTStartEnabled(ByVal tf As Boolean)
        ' The argument means "scan running", so True turns the tree off.
        TreeView1.Enabled = Not tf


    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Dim answer As DialogResult = MessageBox.Show("Do You Want To Stop Process?", "Stop", MessageBoxButtons.YesNo)
        If answer = DialogResult.Yes Then
            ' Only raises the flag. DoScan and ProcessNumbers see it at their next batch or item,
            ' so some work can still finish after Yes.
            StopState = True
            btnStop.SendToBack()
        End If

    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        System.Diagnostics.Process.Start(Help)
    End Sub

    Private Sub mnuActivate_Click(sender As Object, e As EventArgs) Handles mnuActivate.Click
        BUY()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    ''' <summary>
    ''' The menu acts on whichever list tab is selected, index 0 for Outlook and any other for PST.
    ''' It goes through PerformClick so that the button handler's busy and empty checks still apply.
    ''' The Remove, Empty and Add Folder items below follow the same routing.
    ''' </summary>
    Private Sub mnuSave_Click(sender As Object, e As EventArgs) Handles mnuSave.Click
        If tabControl3.SelectedIndex = 0 Then ' Outlook list
            tlbSave.PerformClick()
            Exit Sub
        Else ' Pst list
            btnPSTSave.PerformClick()
        End If
    End Sub

    Private Sub mnuRemoveSelected_Click(sender As Object, e As EventArgs) Handles mnuRemoveSelected.Click
        If tabControl3.SelectedIndex = 0 Then
            tlbRemoveSelected.PerformClick()
            Exit Sub
        Else ' Pst list
            btnPSTRemove.PerformClick()
        End If
    End Sub

    Private Sub mnuEmpty_Click(sender As Object, e As EventArgs) Handles mnuEmpty.Click
        If tabControl3.SelectedIndex = 0 Then
            tlbEmptyList.PerformClick()
            Exit Sub
        Else ' Pst list
            btnPSTEmpty.PerformClick()
        End If
    End Sub

    Private Sub mnuSelectProfile_Click(sender As Object, e As EventArgs) Handles mnuSelectProfile.Click
        btnSelect.PerformClick()
    End Sub

    Private Sub mnuAddFolder_Click(sender As Object, e As EventArgs) Handles mnuAddFolder.Click
        If tabControl3.SelectedIndex = 0 Then ' Outlook list
            btnExtract.PerformClick()
            Exit Sub
        Else ' Pst list
            btnStartPST.PerformClick()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Dim Answer As DialogResult = MessageBox.Show("Do You Want to quit", "Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Answer = DialogResult.Yes Then
            ' Environment.Exit ends the process at once, so the FormClosing prompts below are not
            ' shown again.
            Environment.Exit(0)
        End If
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim Answer As DialogResult = MessageBox.Show("Do You Want to quit", "Close", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' No cancels the close. MainForm_FormClosing then sees e.Cancel and does nothing more.
        If Answer = DialogResult.No Then
            e.Cancel = True

        End If
    End Sub

#Region " Pst List Control Button Events "

    ''' <summary>
    ''' Saving needs three things: no scan running, a non-empty list and a registered copy.
    ''' PST_StartButtonMethod clears save.FileName beforehand and reads it afterwards to tell
    ''' whether anything was written.
    ''' </summary>
    Private Sub btnPSTSave_Click(sender As Object, e As EventArgs) Handles btnPSTSave.Click
        If IsBusy = True Then
            WaitProcessisBusy()
            Exit Sub
        End If
        If NumberslistView.Items.Count = 0 Then
            MessageBox.Show("Number List is empty", "Save")
            Exit Sub
        End If
        ' Even if registration succeeds in the dialog, this click still exits without saving, so
        ' the user has to click Save again.
        If IsRegistered = False Then
            If MsgBoxResult.Yes = MsgBox("Please Activate to unlock Save Option.
Do you want to Activate it now ?", MsgBoxStyle.YesNo) Then

                ShowRegistrationForm(BuyForm)
                If IsRegistered = True Then
                    mnuActivate.Visible = False
                End If
            End If
            Exit Sub
        End If
        ' Both choices get the same comma-separated text; only the file extension differs.
        save.Filter = "Excel(.csv)|*.csv|Text(.txt)|*.txt"
        If save.ShowDialog() <> DialogResult.OK Then Exit Sub
        If save.FileName = Nothing Then Exit Sub
        ' sw is a form-level writer shared with savePSTList. It has to be opened before that call
        ' and closed after it so the text is flushed to the file.
        sw = New IO.StreamWriter(save.FileName)
        savePSTList()
        sw.Close()
    End Sub

    ''' <summary>
    ''' Writes one line per row, in the order the view shows: the row number, ", ", the number, ",
    ''' ". For example, "3, 0123 456 789, ". pattern never matches a comma, so a number cannot split
    ''' a field.
    ''' </summary>
    Private Sub savePSTList()
        Dim n As Integer = NumberslistView.Items.Count - 1
        For nRow = 0 To n
            sw.Write(NumberslistView.Items(nRow).SubItems(0).Text + ", ")
            sw.Write(NumberslistView.Items(nRow).SubItems(1).Text + ", ")
            sw.WriteLine()
        Next
    End Sub

    ''' <summary>
    ''' Only the view rows are removed; PSTNumbersList and UniquePSTNumbersList keep them, so
    ''' removeFilter brings them back.
    ''' </summary>
    Private Sub btnPSTRemove_Click(sender As Object, e As EventArgs) Handles btnPSTRemove.Click
        If IsBusy = True Then
            WaitProcessisBusy()
            Exit Sub
        End If
        If NumberslistView.SelectedItems.Count > 0 Then
            Dim Answer As DialogResult = MessageBox.Show("Do You Want to Remove", "Selected Remove", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Answer = DialogResult.Yes Then
                For Each item As ListViewItem In NumberslistView.SelectedItems
                    item.Remove()
                Next
                lblCounter.Text = NumberslistView.Items.Count
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the view only, not the collected lists. Because removeFilter rebuilds only when the
    ''' view has rows, Remove Filter does nothing after this.
    ''' </summary>
    Private Sub btnPSTEmpty_Click(sender As Object, e As EventArgs) Handles btnPSTEmpty.Click
        If IsBusy = True Then
            WaitProcessisBusy()
            Exit Sub
        End If

        Dim Answer As DialogResult = MessageBox.Show("Do You Want to Clear List", "Clear", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Answer = DialogResult.Yes Then
            NumberslistView.Items.Clear()
            lblCounter.Text = 0
        End If
    End Sub

#End Region

#Region "Count duplicates or not "


    ''' <summary>
    ''' These three boxes act like radio buttons: checking one clears the other two, and all three
    ''' may end up clear. Clearing a box raises its handler, which does nothing when unchecked, so
    ''' the handlers do not loop.
    ''' </summary>
    Private Sub chkAllNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllNum.CheckedChanged
        If chkAllNum.Checked Then
            chkBusinessNum.Checked = False
            chkHomeNum.Checked = False
        End If
    End Sub

    Private Sub chkBusinessNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkBusinessNum.CheckedChanged
        If chkBusinessNum.Checked Then
            chkAllNum.Checked = False
            chkHomeNum.Checked = False
        End If
    End Sub

    Private Sub chkHomeNum_CheckedChanged(sender As Object, e As EventArgs) Handles chkHomeNum.CheckedChanged
        If chkHomeNum.Checked Then
            chkAllNum.Checked = False
            chkBusinessNum.Checked = False
        End If
    End Sub

#End Region

#Region "Filters "

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        If IsBusy = True Then
            WaitProcessisBusy()
            Exit Sub
        End If
        ' filterCount counts every number that ApplyFilter removes or keeps, starting again from
        ' zero for each filter run.
        filterCount = 0

        FilterNumbersCall()
    End Sub

    Private Sub FilterNumbersCall()
        If NumberslistView.Items.Count = 0 Then
            MsgBox("Phone Numbers List is empty!", , "Empty Phone Numbers list")
        Else


            ' The modal filters dialog is disposed before ApplyFilter runs, and it runs only when
            ' FilterApply is set. btnRemoveFilter is enabled even when no filter was applied.
            Dim frmFilters As filters = New filters
            frmFilters.ShowDialog()
            frmFilters.Dispose()

            If FilterApply Then
                ApplyFilter()
                Application.DoEvents()
            End If
            btnRemoveFilter.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works on a copy of the unique or the full number list, chosen by SearchDuplicates. Four
    ''' remove passes delete numbers from the copy: by digit count after stripping separators, by
    ''' prefix, by suffix, and by substring. Four keep passes then move matching numbers from what
    ''' is left into keep. If no keep rule exists, everything left is kept. Any statement that
    ''' raises is skipped under On Error Resume Next.
    ''' </summary>
    Public Sub ApplyFilter()
        On Error Resume Next
        AllNumbersList = Nothing
        Dim AfterFilterList As New List(Of String)
        If SearchDuplicates = False Then
            AfterFilterList.AddRange(UniquePSTNumbersList)
            ' AllNumbersList refers to the source list itself; only AfterFilterList is a copy, so
            ' the removals do not touch the collected numbers.
            AllNumbersList = UniquePSTNumbersList
        Else
            AfterFilterList.AddRange(PSTNumbersList)
            AllNumbersList = PSTNumbersList
        End If

        Dim value As Integer = 0
        Dim filtercounter As Integer = 0
        Dim count As Integer = AllNumbersList.Count
        Dim number As String
        If rem_digitcounts.Count > 0 Then
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                ' Strips commas, slashes, dashes, brackets and spaces but leaves "+". For example,
                ' "(012) 345-6789" becomes "0123456789", length 10, while "+44 20" becomes
                ' "+4420", length 5.
                number = Regex.Replace(number, "[\,\/\-\(\)\ ]+", "")

                ' After a removal the next entry moves into the same index, so value is not
                ' advanced.
                If rem_digitcounts.Contains(number.Length) Then
                    filterCount += 1
                    AfterFilterList.Remove(AfterFilterList.Item(value))
                    count -= 1
                Else
                    value += 1
                End If
            End While
        End If

        value = 0
        If rem_startwith.Count > 0 Then
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                ' Prefixes are compared with the raw text, separators included. So "(012) 345"
                ' does not start with "0", because its first character is "(".
                For Each startnum In rem_startwith.ToList
                    If number.StartsWith(startnum) Then
                        filterCount += 1
                        AfterFilterList.RemoveAt(value)
                        count -= 1
                        ' Stepping value back here cancels the step forward below, so the entry
                        ' that moved into this index is checked next.
                        value -= 1
                        Exit For
                    End If
                Next
                value += 1
            End While
        End If

        value = 0

        If rem_endwith.Count > 0 Then
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                For Each endnum In rem_endwith.ToList
                    If number.EndsWith(endnum) Then
                        filterCount += 1
                        ' Remove takes the first equal string. Any earlier copy of the same number
                        ' would already have matched this suffix and been removed, so the entry
                        ' removed is the one at value.
                        AfterFilterList.Remove(number)
                        count -= 1
                        value -= 1
                        Exit For
                    End If
                Next
                value += 1
            End While
        End If
        value = 0

        If rem_stringwithin.Count > 0 Then
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                For Each stringwithin In rem_stringwithin.ToList
                    If Not number.IndexOf(stringwithin) < 0 Then
                        filterCount += 1
                        AfterFilterList.Remove(number)
                        count -= 1
                        value -= 1
                        Exit For
                    End If
                Next
                value += 1
            End While
        End If


        ' keep fills in the order of the passes, not the list order. Numbers matched by digit
        ' count come first, then by prefix, by suffix and by substring.
        Dim keep As New List(Of String)
        value = 0
        Dim check As Boolean = False

        If keep_digitcounts.Count > 0 Then
            check = True
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                number = Regex.Replace(number, "[\,\/\-\(\)\ ]+", "")

                If keep_digitcounts.Contains(number.Length) Then
                    ' Kept numbers also raise filterCount, so it counts both removals and keeps.
                    filterCount += 1
                    keep.Add(AfterFilterList.Item(value))
                    AfterFilterList.RemoveAt(value)
                    count -= 1
                Else
                    value += 1
                End If
            End While
        End If

        value = 0
        If keep_startwith.Count > 0 Then
            check = True
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                For Each startnum In keep_startwith.ToList
                    If number.StartsWith(startnum) Then
                        filterCount += 1
                        keep.Add(number)
                        AfterFilterList.Remove(number)
                        count -= 1
                        value -= 1
                        Exit For
                    End If
                Next
                value += 1
            End While
        End If

        value = 0
        If keep_endwith.Count > 0 Then
            check = True
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                For Each endnum In keep_endwith.ToList
                    If number.EndsWith(endnum) Then
                        filterCount += 1
                        keep.Add(number)
                        AfterFilterList.Remove(number)
                        count -= 1
                        value -= 1
                        Exit For
                    End If
                Next
                value += 1
            End While
        End If

        value = 0
        If keep_stringwithin.Count > 0 Then
            check = True
            While value < count
                Application.DoEvents()
                number = AfterFilterList.Item(value)
                For Each stringwithin In keep_stringwithin.ToList
                    If Not number.IndexOf(stringwithin) < 0 Then
                        filterCount += 1
                        keep.Add(number)
                        AfterFilterList.Remove(number)
                        count -= 1
                        value -= 1
                        Exit For
                    Else
                        filtercounter += 1
                    End If
                Next
                value += 1
            End While
        End If

        ' check records whether any keep rule exists. Without one, every number that survived the
        ' remove passes is shown.
        If check = False And keep.Count = 0 Then
            keep.AddRange(AfterFilterList)
        End If

        ' The view is rebuilt when the working list shrank, or when it is full length but the view
        ' shows a different count, such as after rows were removed by hand. For example, 10
        ' numbers with nothing matched and 10 rows showing leave the view untouched.
        If AfterFilterList.Count < AllNumbersList.Count Or (AfterFilterList.Count = AllNumbersList.Count And AfterFilterList.Count <> NumberslistView.Items.Count) Then

            NumberslistView.Items.Clear()
            Dim counter As Integer = 1
            Dim myitems As New List(Of ListViewItem)

            For Each keptNumber In keep
                ' Row numbers start again at 1 here, unlike the running numbers DoScan gives.
                myitems.Add(New ListViewItem(counter))
                myitems(counter - 1).SubItems.Add(keptNumber)
                counter += 1
            Next
            NumberslistView.Items.AddRange(myitems.ToArray)
            ' Scrolls the view to the last row.
            NumberslistView.Items(NumberslistView.Items.Count - 1).EnsureVisible()
            myitems = Nothing
        End If

        AfterFilterList = Nothing
        keep = Nothing

    End Sub

    Private Sub btnRemoveFilter_Click(sender As Object, e As EventArgs) Handles btnRemoveFilter.Click
        If IsBusy = True Then
            WaitProcessisBusy()
            Exit Sub
        End If
        removeFilter()
    End Sub

    ''' <summary>
    ''' Rebuilds the view from the whole unique or full list, numbered from 1. This undoes both the
    ''' filters and any rows removed by hand, but only when the view is not empty.
    ''' </summary>
    Private Sub removeFilter()

        Dim AfterFilterList As New List(Of String)
        If SearchDuplicates = False Then
            AfterFilterList.AddRange(UniquePSTNumbersList)
        Else
            AfterFilterList.AddRange(PSTNumbersList)
        End If

        If NumberslistView.Items.Count > 0 Then
            NumberslistView.Items.Clear()

            Dim counter As Integer = 1
            Dim myitems As New List(Of ListViewItem)

            For Each number As String In AfterFilterList
                myitems.Add(New ListViewItem(counter))
                myitems(counter - 1).SubItems.Add(number)
                counter += 1
            Next
            NumberslistView.Items.AddRange(myitems.ToArray)
            NumberslistView.Items(NumberslistView.Items.Count - 1).EnsureVisible()
            myitems = Nothing
        End If
        btnRemoveFilter.Enabled = False
    End Sub

#End Region
#Region "Get/set activation code "

    ''' <summary>
    ''' source is filled by the license thread started in frmMain_Shown. Until that thread sets a
    ''' value, this loop keeps the UI responsive with DoEvents and shows Panel39 with a wait
    ''' message. The registration form opens only after the value is set.
    ''' </summary>
    Private Sub BUY()
        If source.Equals("") Then
            Label23.Text = "Checking License...Please wait!"
            Panel39.BringToFront()
            Panel39.Show()
            While source = ""
                Application.DoEvents()
            End While
        End If
        Panel39.Hide()
        ShowRegistrationForm(BuyForm)
    End Sub

    Private Function GetLicenseSetTrial(email As String) As String

        ' The e-mail and this machine's drive, network adapter and processor IDs, with
        ' ProductCode, are sent to the "get/license" endpoint. The string returned is the JSON
        ' that frmMain_Shown parses.
        Dim u As New WebConnectClass.UserObj With {
            .Email = email,
            .HddID = HardDrive_ID,
            .MacID = MAC_ID,
            .ProcID = Processor_ID,
            .ProductCode = ProductCode
        }
        Return WebConnectClass.SourceContains("get/license", u)
    End Function

    ''' <summary>
    ''' Order on first show: the modal login form, then the Outlook logon thread, UpdateRegistry,
    ''' and last a background thread that fetches the license and sets IsRegistered, DeviceIDinLM
    ''' and ActivationCode. BUY waits on source, which this thread sets.
    ''' </summary>
    Private Sub frmMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        frmLogIn = New loginForm
        frmLogIn.ShowDialog()
        loadProfile()
        UpdateRegistry()
        Dim t As Thread = New Thread(New ThreadStart(
        Sub()
            source = GetLicenseSetTrial(loginID)
            If source.Contains("OK") Then    'FreshStart
                Try
                    Dim m As New WebConnectClass.MessageStatus
                    m = JsonConvert.DeserializeObject(Of WebConnectClass.MessageStatus)(source)
                    If m.Data.Contains("REGISTERED TO") Then 'LICENSE KEY ACTIVATED ALREADY   
                        IsRegistered = True
                        ' Data is split on "|". For Data of the form a|b|12, DeviceIDinLM is "a",
                        ' ActivationCode is "b" and 12 is the published build number compared with
                        ' BuildVersion.
                        Dim str As String() = m.Data.Split("|")
                        DeviceIDinLM = str(0)
                        ActivationCode = str(1)
                        Try
                            ' A missing third field or non-numeric text raises here, and the Catch
                            ' skips the update check without a message.
                            Dim version As Integer = Convert.ToInt16(str(2))
                            If version > BuildVersion Then
                                MessageBox.Show("An update available please download it from website.")
                            End If
                        Catch
                        End Try
                    Else
                        DeviceIDinLM = m.Data
                        IsRegistered = False
                    End If
                Catch m As Exception
                    MessageBox.Show(m.ToString)
                End Try
            Else 'EXCEPTION OCCURRED
                ' A reply without "OK" is still parsed: its Data becomes DeviceIDinLM and the copy
                ' counts as unregistered. Text that cannot be parsed leaves the earlier values as
                ' they were.
                Try
                    Dim m As New WebConnectClass.MessageStatus
                    m = JsonConvert.DeserializeObject(Of WebConnectClass.MessageStatus)(source)
                    DeviceIDinLM = m.Data
                    IsRegistered = False
                Catch
                End Try
            End If

        End Sub))
        ' A background thread does not keep the process alive if the form closes while the request
        ' is pending.
        t.IsBackground = True
        t.Start()
    End Sub
    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close that the other FormClosing handler has cancelled stays cancelled.
        If logInShown Or e.Cancel Then
            Exit Sub
        End If
        If MessageBox.Show("Do you want to close application ?", "Exit Application", MessageBoxButtons.YesNo) = DialogResult.Yes Then
            ' This path exits with code 1, while the Exit menu item uses 0.
            Environment.Exit(1)
        Else
            e.Cancel = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Disposes the designer components first. The base Dispose sits in Finally, so it runs even if
    ''' component disposal throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
