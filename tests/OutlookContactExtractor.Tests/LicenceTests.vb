Imports Microsoft.Win32

Public Class LicenceTests

    ''' <summary>
    ''' RegisterME writes under this HKCU path. Tests create or delete it to control whether a
    ''' registration gets stored.
    ''' </summary>
    Private Shared ReadOnly KeyPath As String = "software\" & super_category & "\" & ProductRegistryKey

    <Fact>
    Sub Start_RefusesEmptyEmail_ThenLicenceCheckLeavesUnregistered()
        ' Answers in order: a blank e-mail, OK to the message that follows, then a valid address.
        Using app As New App(App.Login(""), App.Reply(DialogResult.OK), App.Login("ann@example.com"))
            Assert.Equal({"Please enter your e-mail address"}, app.Messages)
            Assert.Equal("ann@example.com", loginID)
            ' The licence check writes the server's refusal text, NOT REGISTERED, into
            ' DeviceIDinLM.
            Assert.Equal("NOT REGISTERED", DeviceIDinLM)
            Assert.False(IsRegistered)
        End Using
    End Sub

    <Fact>
    Sub Start_ServerDown_LeavesUnregistered_WithTheErrorAsDeviceID()
        Dim server = ServerName
        ' Nothing listens on port 1, so the check fails to connect. Finally restores the shared
        ' ServerName for later tests.
        ServerName = "localhost:1"
        Try
            Using app As New App()
                ' The failed request's exception text ends up in DeviceIDinLM.
                Assert.Contains("System.Net.WebException", DeviceIDinLM)
                Assert.False(IsRegistered)
            End Using
        Finally
            ServerName = server
        End Try
    End Sub

    <Fact>
    Sub Activate_EmptyKeyGivesTheMessage_AndTheStandInRefusesAKey()
        ' With the key present, any registration would write Act_Code, and the last assert checks
        ' that it is absent.
        Registry.CurrentUser.CreateSubKey(KeyPath).Close()
        Using app As New App()
            Dim device As String = Nothing
            ' Five answers in order: press Activate with no key, OK the prompt, type KEY-1 and
            ' activate, OK the refusal, then close the form.
            app.Answer(Sub(f) CType(f, BuyForm).btnActivate.PerformClick(), App.Reply(DialogResult.OK),
                       Sub(f)
                           device = CType(f, BuyForm).lblDeviceID.Text
                           CType(f, BuyForm).txtKey.Text = "KEY-1"
                           CType(f, BuyForm).btnActivate.PerformClick()
                       End Sub, App.Reply(DialogResult.OK), Sub(f) f.Close())
            app.Main.mnuActivate.PerformClick()
            ' The second message is the server's refusal, which BuyForm shows.
            Assert.Equal({"Please enter the activation key", "NOT REGISTERED"}, app.Messages)
            Assert.Equal("NOT REGISTERED", device)
            Assert.False(IsRegistered)
            Assert.Null(Registry.CurrentUser.OpenSubKey(KeyPath).GetValue("Act_Code"))
        End Using
    End Sub

    <Fact>
    Sub RegisterME_StoresTheEncryptedCodes_WhenTheKeyExists()
        Registry.CurrentUser.DeleteSubKeyTree("software\" & super_category, False)
        HardDrive_ID = "HD-42"
        GlobalClass.RegisterME("ABCD-1234")
        ' Without the product key, RegisterME stores nothing and does not create the key.
        Assert.Null(Registry.CurrentUser.OpenSubKey(KeyPath))
        Registry.CurrentUser.CreateSubKey(KeyPath).Close()
        GlobalClass.RegisterME("ABCD-1234")
        Dim key = Registry.CurrentUser.OpenSubKey(KeyPath)
        Dim ed As New EncrypticDecryptic()
        ' The stored values are encrypted: the raw value differs from the key, and Decrypt
        ' restores it. HDID holds HardDrive_ID.
        Assert.NotEqual("ABCD-1234", key.GetValue("Act_Code"))
        Assert.Equal("ABCD-1234", ed.Decrypt(key.GetValue("Act_Code")))
        Assert.Equal("HD-42", ed.Decrypt(key.GetValue("HDID")))
        ' Removes the whole tree so that other tests start without it.
        Registry.CurrentUser.DeleteSubKeyTree("software\" & super_category)
    End Sub

    <Fact>
    Sub Close_AnsweredNo_KeepsTheWindowOpen_AfterOnePrompt()
        Using app As New App()
            app.Answer(App.Reply(DialogResult.No))
            ' Closing asks one question, and No must cancel the close and leave the form shown.
            app.Main.Close()
            Assert.Equal({"Do You Want to quit"}, app.Messages)
            Assert.True(app.Main.Visible)
        End Using
    End Sub

    <Fact>
    Sub About_OpensTheAboutDialog()
        Using app As New App()
            Dim version As String = Nothing
            app.Answer(Sub(f)
                           version = CType(f, AboutBox1).lblVersion.Text
                           ' The label is read before OK closes the dialog.
                           CType(f, AboutBox1).OKButton.PerformClick()
                       End Sub)
            app.Main.AboutToolStripMenuItem.PerformClick()
            Assert.StartsWith("Version ", version)
        End Using
    End Sub
End Class
