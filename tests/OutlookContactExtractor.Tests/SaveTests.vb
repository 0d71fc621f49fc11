''' <summary>
''' Exercises the main form's two save paths, the contact list and the scanned numbers list, through
''' the App test harness. Each test queues replies for upcoming dialogs with app.Answer before the
''' click that opens them, then checks the texts gathered in app.Messages and the files written to
''' temp paths. The shared IsRegistered flag gates saving, so each test checks the unregistered
''' prompts before setting it to True.
''' </summary>
Public Class SaveTests

    ''' <summary>
    ''' A GUID name keeps every loop pass and test run on its own file.
    ''' </summary>
    Private Shared Function NewFile(extension As String) As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & extension)
    End Function

    <Fact>
    Sub SaveList_WritesEachOption()
        Using app As New App()
            app.Click("btnExtract")
            ' Registration is set after extraction so every option below reaches the file chooser.
            IsRegistered = True
            Dim saved As New List(Of String())
            For Each opt In {"chkAllNum", "chkBusinessNum", "chkHomeNum"}
                Dim file = NewFile(If(opt = "chkHomeNum", ".txt", ".csv"))
                app.Main.tlbSave.PerformClick()
                app.Find(Of CheckBox)(opt).Checked = True
                ' The chooser reply targets the form's private "save" dialog, read through
                ' App.Field, and must be queued before btnSave.
                app.Answer(App.ChooseFile(CType(App.Field(app.Main, "save"), FileDialog), file))
                app.Click("btnSave")
                saved.Add(IO.File.ReadAllLines(file))
            Next
            ' The all-numbers file has App.Contacts plus two lines, while the business file keeps
            ' only Ann Lee and the home file keeps Ann Lee and Bob Stone.
            Assert.Equal(App.Contacts + 2, saved(0).Length)
            Assert.Equal("Ann Lee, 020 7946 0001 | 020 7946 0002, None, 01632 960001, Nothing", saved(0)(0))
            Assert.Equal({"Ann Lee, 020 7946 0001 | 020 7946 0002, "}, saved(1))
            Assert.Equal({"Ann Lee, 01632 960001, ", "Bob Stone, 07700 900123, "}, saved(2))
            Assert.Empty(app.Messages)
        End Using
    End Sub

    <Fact>
    Sub SaveList_EmptyListNoOptionAndUnregistered_GiveTheirMessages()
        Using app As New App()
            Dim shown As String = Nothing
            ' This OK answers "Contact List is empty", raised because nothing has been extracted
            ' yet.
            app.Answer(App.Reply(DialogResult.OK))
            app.Main.tlbSave.PerformClick()
            app.Click("btnExtract")
            app.Main.tlbSave.PerformClick()
            app.Find(Of CheckBox)("chkBusinessNum").Checked = False
            app.Answer(App.Reply(DialogResult.OK))
            app.Click("btnSave")
            app.Find(Of CheckBox)("chkHomeNum").Checked = True
            ' Still unregistered, so Yes at the activation prompt opens a form, and the callback
            ' records its name and closes it.
            app.Answer(App.Reply(DialogResult.Yes), Sub(f)
                                                         shown = f.Name
                                                         f.Close()
                                                     End Sub)
            app.Click("btnSave")
            Dim first = app.Main.lstContactDetails.Items(0)
            ' Re-extracting first asks whether to save. Yes leads to the activation prompt again,
            ' and No there must leave the first list item as the same object.
            app.Answer(App.Reply(DialogResult.Yes), App.Reply(DialogResult.No))
            app.Click("btnExtract")
            Assert.Same(first, app.Main.lstContactDetails.Items(0))
            Assert.Equal({"Contact List is empty", "You Have Not Choose any option", "Please Activate to unlock Save Option." & vbCrLf & "Do you want to Activate it now ?", "Do You Want Save Extracted List", "Please Activate to unlock Save Option." & vbCrLf & "Do you want to Activate it now ?"}, app.Messages)
            Assert.Equal("BuyForm", shown)
            Assert.False(IsRegistered)
        End Using
    End Sub

    <Fact>
    Sub SaveNumbers_WritesTheNumbersList_BehindTheLicence()
        Using app As New App()
            app.Answer(App.Reply(DialogResult.OK))
            app.Main.btnPSTSave.PerformClick()
            PstTests.AddArchiveAndScan(app)
            ' After the scan, No at the activation prompt leaves the numbers unsaved.
            app.Answer(App.Reply(DialogResult.No))
            app.Main.btnPSTSave.PerformClick()
            Dim first = app.Main.NumberslistView.Items(0)
            ' Starting a new scan asks whether to save. Yes then No keeps the existing items and
            ' must leave IsBusy false.
            app.Answer(App.Reply(DialogResult.Yes), App.Reply(DialogResult.No))
            app.Main.btnStartPST.PerformClick()
            Assert.Same(first, app.Main.NumberslistView.Items(0))
            Assert.False(IsBusy)
            IsRegistered = True
            Dim file = NewFile(".csv")
            app.Answer(App.ChooseFile(CType(App.Field(app.Main, "save"), FileDialog), file))
            app.Main.btnPSTSave.PerformClick()
            ' The fourth message is the activation prompt repeated during the rescan.
            Assert.Equal(4, app.Messages.Count)
            Assert.Equal("Number List is empty", app.Messages(0))
            Assert.StartsWith("Please Activate to unlock Save Option.", app.Messages(1))
            Assert.Equal("Do you want to save extracted Phone Numbers?", app.Messages(2))
            Dim lines = IO.File.ReadAllLines(file)
            Assert.Equal(App.Mails + 7, lines.Length)
            Assert.Equal("1, 0161 496 0000, ", lines(0))
        End Using
    End Sub
End Class
