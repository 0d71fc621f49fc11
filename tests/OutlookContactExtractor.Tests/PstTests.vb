''' <summary>
''' Checks the phone-number side of the main form. A .pst is added through the file dialog, the
''' Outlook namespace opens it as one more store, and btnStartPST scans the items' text for numbers
''' into NumberslistView. Tests wait for the shared IsBusy flag to drop before reading results. They
''' set the shared SearchDuplicates flag inside Try/Finally so that a failure can't leave it on.
''' Expected counts build on App's 600 bulk mails, each carrying one distinct 0300 number, plus
''' seven other distinct numbers from the sample and the archive.
''' </summary>
Public Class PstTests

    Friend Shared ReadOnly Archive As String = Path.Combine(App.SampleDir, "Archive.pst")

    ''' <summary>Adds the sample .pst, not for good.</summary>
    Friend Shared Sub AddArchive(app As App)
        ' Picks the archive in OpenFileDialog1, then answers No to adding it for good. That
        ' prompt's text is dropped from Messages so tests can assert only their own.
        app.Answer(App.ChooseFile(app.Main.OpenFileDialog1, Archive), App.Reply(DialogResult.No))
        app.Click("btnPST")
        app.Messages.Remove("Do you want to add selected PST files parmanantly to MS Outlook ?")
    End Sub

    Friend Shared Sub AddArchiveAndScan(app As App)
        AddArchive(app)
        app.Main.btnStartPST.PerformClick()
        ' The scan outlasts the click, and IsBusy going false marks its end.
        app.WaitFor(Function() Not IsBusy)
    End Sub

    Private Shared Function Numbers(app As App) As List(Of String)
        ' Column 1 holds the number, and the item's Text is its 1-based row position.
        Return app.Main.NumberslistView.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToList()
    End Function

    <Fact>
    Sub AddPst_TreeShowsEveryStoresFolders_AndOtherFilesAreRefused()
        Using app As New App()
            Dim text = Path.Combine(App.SampleDir, "Outlook.txt")
            app.Answer(App.ChooseFile(app.Main.OpenFileDialog1, text), App.Reply(DialogResult.OK))
            app.Click("btnPST")
            ' A file that is not a .pst is refused with this message and adds nothing to the tree.
            Assert.Equal({"File : " & text & " not in supported .pst format!"}, app.Messages)
            Assert.Empty(app.Main.TreeView1.Nodes)
            app.Find(Of TabControl)("TabControl5").SelectedIndex = 0
            AddArchive(app)
            Dim tree = app.Main.TreeView1.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text & "(" & String.Join(",", n.Nodes.Cast(Of TreeNode).Select(Function(c) c.Text & "(" & String.Join(",", c.Nodes.Cast(Of TreeNode).Select(Function(g) g.Text)) & ")")) & ")")
            ' There is one root per store, the default store first, and each root shows its
            ' folders two levels deep.
            Assert.Equal({"TestOutlook(Contacts(),Inbox(Clients,Bulk))", "Archive(Invoices(2019))"}, tree)
            Dim clients = app.Main.TreeView1.Nodes(0).Nodes(1).Nodes(0)
            ' Each node's Name holds its folder's EntryID, which GetFolderFromID resolves back to
            ' the folder.
            Assert.Equal("Clients", New Microsoft.Office.Interop.Outlook.Application().GetNamespace("MAPI").GetFolderFromID(clients.Name).Name)
        End Using
    End Sub

    <Fact>
    Sub StartPst_ListsEachNumberOnce_OrEveryOneWithSearchDuplicates()
        Using app As New App()
            AddArchiveAndScan(app)
            Dim found = Numbers(app)
            ' 600 bulk numbers plus 7 others, none repeated.
            Assert.Equal(App.Mails + 7, found.Count)
            Assert.Equal(found.Distinct().Count(), found.Count)
            ' Order follows the scan: four numbers from Inbox/Clients, then Bulk's 600 from 0300
            ' 100001, with the archive's three last, starting at index 604.
            Assert.Equal({"0161 496 0000", "020 7946 0958", "+44 7700 900321", "0113 496 0123", "0300 100001"}, found.Take(5))
            Assert.Equal({"0117 496 0555", "0117 496 0556", "0118 496 0777"}, found.Skip(App.Mails + 4))
            Assert.Equal((App.Mails + 7).ToString(), app.Main.lblCounter.Text)
            Assert.Equal("1", app.Main.NumberslistView.Items(0).Text)
            SearchDuplicates = True
            Try
                app.Answer(App.Reply(DialogResult.No))
                app.Main.btnStartPST.PerformClick()
                app.WaitFor(Function() Not IsBusy)
            Finally
                SearchDuplicates = False
            End Try
            ' With SearchDuplicates on, the rescan lists 608: the same 607 plus a second 020 7946
            ' 0958, the one number that occurs twice.
            Assert.Equal(App.Mails + 8, Numbers(app).Count)
            Assert.Equal(2, Numbers(app).Where(Function(n) n = "020 7946 0958").Count())
        End Using
    End Sub

    <Fact>
    Sub Scan_KeepsEveryNumberPastABatchOf750_InBothModes()
        Using app As New App()
            ' 800 numbers, 0400 200001 to 0400 200800, in one comma-separated text.
            Dim text = String.Join(", ", Enumerable.Range(1, 800).Select(Function(i) "0400 " & (200000 + i)))
            ' DoScan is private, so reflection calls it directly with the text, without any store.
            Dim scan = GetType(frmMain).GetMethod("DoScan", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            scan.Invoke(app.Main, {text})
            Assert.Equal(800, Numbers(app).Distinct().Count())
            SearchDuplicates = True
            Try
                scan.Invoke(app.Main, {text})
            Finally
                SearchDuplicates = False
            End Try
            ' With duplicates on, the second scan's 800 are added after the first 800, giving
            ' 1600.
            Assert.Equal(1600, Numbers(app).Count)
        End Using
    End Sub

    <Fact>
    Sub StartPst_StopEndsTheScan()
        Using app As New App()
            AddArchive(app)
            app.Answer(App.Reply(DialogResult.Yes))
            ' Stop is pressed as soon as the scan has started: the start waits on it.
            app.Main.BeginInvoke(New MethodInvoker(AddressOf app.Main.btnStop.PerformClick))
            app.Main.btnStartPST.PerformClick()
            app.WaitFor(Function() Not IsBusy)
            ' Stop asks for confirmation, and the queued Yes answers it.
            Assert.Equal({"Do You Want To Stop Process?"}, app.Messages)
            ' Stop lands at a point that depends on timing, so the test only requires fewer than
            ' the full 607.
            Assert.InRange(Numbers(app).Count, 0, App.Mails + 6)
        End Using
    End Sub

    Private Shared Function Filter(ParamArray boxes() As String) As Action(Of Form)
        Return Sub(f)
                   For Each name In {"rem_t_startwith", "rem_t_endwith", "rem_t_numbercontains", "rem_t_digitnumber", "keep_t_startwith", "keep_t_endwith", "keep_t_numbercontains", "keep_t_digitnumber"}
                       ' Every filter box is cleared first, so only the given ones take part.
                       f.Controls.Find(name, True)(0).Text = ""
                   Next
                   ' boxes alternates control names and their texts, taken in pairs.
                   For i = 0 To boxes.Length - 1 Step 2
                       f.Controls.Find(boxes(i), True)(0).Text = boxes(i + 1)
                   Next
                   CType(f.Controls.Find("filterpanel_button", True)(0), Button).PerformClick()
               End Sub
    End Function

    <Fact>
    Sub Filter_RemovesOrKeepsNumbers_AndRemoveFilterRestoresThem()
        Using app As New App()
            app.Answer(App.Reply(DialogResult.OK))
            app.Main.btnFilter.PerformClick()
            ' Filtering an empty list only shows this message.
            Assert.Equal({"Phone Numbers List is empty!"}, app.Messages)
            AddArchiveAndScan(app)
            ' Starts with 0300 or +44 drops the 600 bulk numbers and +44 7700 900321, ends with
            ' 0000 drops 0161 496 0000, and contains 0555 drops 0117 496 0555, leaving four.
            app.Answer(Filter("rem_t_startwith", "0300, +44", "rem_t_endwith", "0000", "rem_t_numbercontains", "0555"))
            app.Main.btnFilter.PerformClick()
            Assert.Equal({"020 7946 0958", "0113 496 0123", "0117 496 0556", "0118 496 0777"}, Numbers(app))
            ' Row positions are renumbered 1 to 4 after filtering.
            Assert.Equal({"1", "2", "3", "4"}, app.Main.NumberslistView.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
            app.Main.btnRemoveFilter.PerformClick()
            Assert.Equal(App.Mails + 7, Numbers(app).Count)
            ' The 10-digit bulk numbers go on their digit count, and of the rest only the four
            ' that start with 011 are kept.
            app.Answer(Filter("rem_t_digitnumber", "10", "keep_t_startwith", "011"))
            app.Main.btnFilter.PerformClick()
            Assert.Equal({"0113 496 0123", "0117 496 0555", "0117 496 0556", "0118 496 0777"}, Numbers(app))
            app.Main.btnRemoveFilter.PerformClick()
            app.Answer(Filter("keep_t_digitnumber", "13", "keep_t_endwith", "0123"))
            app.Main.btnFilter.PerformClick()
            ' A number matching any keep filter stays: two end with 0123, and +44 7700 900321 is
            ' the only one 13 characters long without spaces.
            Assert.Equal({"+44 7700 900321", "0113 496 0123", "0300 100123"}, Numbers(app))
        End Using
    End Sub

    <Fact>
    Sub RemoveSelectedAndEmptyList_OnBothLists_AndToolsMenuFollowsTheShownTab()
        Using app As New App()
            ' Extract fills 602 rows, and removing the first two leaves 600 with Person 1 first.
            app.Click("btnExtract")
            Dim contacts = app.Main.lstContactDetails
            contacts.Items(0).Selected = True
            contacts.Items(1).Selected = True
            app.Main.mnuRemoveSelected.PerformClick()
            Assert.Equal(App.Contacts, contacts.Items.Count)
            Assert.Equal("Person 1", contacts.Items(0).Text)
            app.Answer(App.Reply(DialogResult.Yes))
            app.Main.mnuEmpty.PerformClick()
            Assert.Empty(contacts.Items)
            AddArchiveAndScan(app)
            ' The Tools menu acts on the list of the tab that is shown, which here is the numbers.
            app.Find(Of TabControl)("tabControl3").SelectedIndex = 1
            Dim numbers = app.Main.NumberslistView
            numbers.Items(0).Selected = True
            app.Answer(App.Reply(DialogResult.Yes))
            app.Main.mnuRemoveSelected.PerformClick()
            Assert.Equal(App.Mails + 6, numbers.Items.Count)
            Assert.Equal((App.Mails + 6).ToString(), app.Main.lblCounter.Text)
            app.Answer(App.Reply(DialogResult.No))
            app.Main.mnuEmpty.PerformClick()
            ' No to Empty keeps all 606 numbers.
            Assert.Equal(App.Mails + 6, numbers.Items.Count)
            app.Answer(App.Reply(DialogResult.Yes))
            app.Main.btnPSTEmpty.PerformClick()
            Assert.Empty(numbers.Items)
            ' Removing the selection from the contacts list asked nothing, while the numbers list
            ' asked first. The two Clear List prompts come from the menu's Empty and from
            ' btnPSTEmpty.
            Assert.Equal({"Do you want to clear list?", "Do You Want to Remove", "Do You Want to Clear List", "Do You Want to Clear List"}, app.Messages)
        End Using
    End Sub
End Class
