Public Class LicenceTests

    <Fact>
    Sub Start_RefusesEmptyEmail_ThenLicenceCheckLeavesUnregistered()
        Using app As New App(App.Login(""), App.Reply(DialogResult.OK), App.Login("ann@example.com"))
            Assert.Equal({"Please enter your e-mail address"}, app.Messages)
            Assert.Equal("ann@example.com", loginID)
            Assert.Equal("NOT REGISTERED", DeviceIDinLM)
            Assert.False(IsRegistered)
        End Using
    End Sub
End Class
