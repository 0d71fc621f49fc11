''' <summary>
''' Checks the contact side of the main form against App's store, which is the sample plus 600 bulk
''' contacts and 600 mails. Each test builds a fresh logged-in App, changes check boxes or presses
''' menus and buttons, then reads back the list rows, column widths, the counter label and the
''' message-box texts that App noted. The Using block matters: App's Dispose stops the dialog
''' watcher before the next test starts its own.
''' </summary>
Public Class ContactTests

    <Fact>
    Sub SelectProfile_ShowsProfileName()
        Using app As New App()
            Dim label = app.Find(Of Label)("lblProfileName")
            ' A marker is set first, so the assert proves that the menu wrote the name rather than
            ' finding it already there.
            label.Text = "#"
            app.Main.mnuSelectProfile.PerformClick()
            ' The profile name is the store file name, TestOutlook.txt, without its extension.
            Assert.Equal("TestOutlook", label.Text)
        End Using
    End Sub

    <Fact>
    Sub StartExtract_FillsTickedFieldsAndSkipsItemsThatAreNotContacts()
        Using app As New App()
            app.Main.mnuAddFolder.PerformClick()
            Dim list = app.Main.lstContactDetails
            ' The sample's two contacts, Ann Lee and Bob Stone, come before App's 600 bulk ones,
            ' giving 602 rows. The mail items add none.
            app.WaitFor(Function() list.Items.Count = App.Contacts + 2)
            ' Each column follows a ticked field. Missing values read Nothing or None as the form
            ' writes them, and two values in one column are joined with " | ".
            Assert.Equal("Ann Lee|Acme Ltd|Nothing|020 7946 0001 | 020 7946 0002|None|01632 960001|Nothing|ann@example.com|www.example.com|Nothing|1 High Street, London|Nothing|Nothing|TestOutlook", app.Rows(list)(0))
            Assert.Equal("Bob Stone|None|Nothing|None|None|07700 900123|Nothing|bob@example.org | bob.stone@example.net|None|Nothing|None|Nothing|Nothing|TestOutlook", app.Rows(list)(1))
            Assert.Equal((App.Contacts + 2).ToString(), app.Main.lblCounter.Text)
            Assert.Empty(app.Messages)
            app.Find(Of CheckBox)("chkMiddleName").Checked = False
            ' The second Add Folder asks a question first. No keeps the existing rows, so row 0
            ' still starts with Ann Lee.
            app.Answer(App.Reply(DialogResult.No))
            app.Main.mnuAddFolder.PerformClick()
            Assert.StartsWith("Ann Lee|", app.Rows(list)(0))
        End Using
    End Sub

    <Fact>
    Sub StartExtract_StopEndsTheRun()
        Using app As New App()
            app.OnProgress = Sub(f) CType(f, frmProcessing).btnStop.PerformClick()
            app.Click("btnExtract")
            ' Where Stop lands depends on timing, so the test only requires a short list: at most
            ' 601 of the 602 rows.
            Assert.InRange(app.Main.lstContactDetails.Items.Count, 0, App.Contacts + 1)
            Assert.Empty(app.Messages)
        End Using
    End Sub

    <Fact>
    Sub StartExtract_NothingTicked_GivesTheMessage()
        Using app As New App()
            For Each c In {"chkFullName", "chkFirstName", "chkMiddleName", "chkLastName", "chkCompany", "chkJobtitle", "chkBsnsPhone", "chkBsnsFax", "chkHomePhone", "chkEmail", "chkWeb", "chkIm", "chkBusiness", "chkHome", "chkOther", "chkBusinessNum"}
                app.Find(Of CheckBox)(c).Checked = False
            Next
            ' OK answers the single message box that an empty selection brings up.
            app.Answer(App.Reply(DialogResult.OK))
            app.Click("btnExtract")
            Assert.Equal({"You haven't check any item from check list"}, app.Messages)
            Assert.Empty(app.Main.lstContactDetails.Items)
        End Using
    End Sub

    <Fact>
    Sub FieldCheckBoxes_ShowAndHideTheirColumns()
        Using app As New App()
            Dim columns = app.Main.lstContactDetails.Columns
            app.Find(Of CheckBox)("chkCompany").Checked = False
            app.Find(Of CheckBox)("chkAllPhone").Checked = True
            ' A hidden column has width 0 and a shown one 120. chkAllPhone shows or hides columns
            ' 3 to 6 together.
            Assert.Equal(0, columns(1).Width)
            Assert.Equal({120, 120, 120, 120}, {columns(3).Width, columns(4).Width, columns(5).Width, columns(6).Width})
            app.Find(Of CheckBox)("chkCompany").Checked = True
            app.Find(Of CheckBox)("chkAllPhone").Checked = False
            Assert.Equal(120, columns(1).Width)
            Assert.Equal({0, 0, 0, 0}, {columns(3).Width, columns(4).Width, columns(5).Width, columns(6).Width})
            app.Find(Of CheckBox)("chkFirstName").Checked = False
            app.Find(Of CheckBox)("chkMiddleName").Checked = False
            ' Column 0 stays shown with First and Middle off, and hides only once Last is off as
            ' well, even though chkFullName is left ticked.
            Assert.NotEqual(0, columns(0).Width)
            app.Find(Of CheckBox)("chkLastName").Checked = False
            Assert.Equal(0, columns(0).Width)
        End Using
    End Sub
End Class
