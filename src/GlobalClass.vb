Imports Microsoft.Win32
Class GlobalClass

    ''' <summary>
    ''' Stores the code in GlobalVariables, encrypts it along with the processor, MAC and hard-drive
    ''' IDs that UpdateRegistry last placed there, and writes all four under
    ''' HKCU\software\&lt;super_category&gt;\&lt;ProductRegistryKey&gt;. Every Return gives True, so
    ''' the result does not tell callers whether the write happened.
    ''' </summary>
    Friend Shared Function RegisterME(ByVal ActCode As String) As Boolean
        Dim Exepath As String = ""
        GlobalVariables.ActivationCode = ActCode
        Dim dst As String = "", sid As String = "", mac As String = "", hdid As String = ""
        Dim ed As New EncrypticDecryptic()
        Try
            dst = ed.Encrypt(GlobalVariables.ActivationCode)
            sid = ed.Encrypt(GlobalVariables.Processor_ID)
            mac = ed.Encrypt(GlobalVariables.MAC_ID)
            hdid = ed.Encrypt(GlobalVariables.HardDrive_ID)
        Catch ex As Exception
            Return True
        Finally
            ed = Nothing
        End Try

        Dim curuser As RegistryKey = Nothing
        Dim reg As RegistryKey = Nothing
        Try
            curuser = Registry.CurrentUser

            curuser = curuser.OpenSubKey("software", True)
            reg = curuser.OpenSubKey(GlobalVariables.super_category, True)
            If Not reg Is Nothing Then
                reg = reg.OpenSubKey(GlobalVariables.ProductRegistryKey, True)
            End If

            ' Nothing is created here, so both subkeys must already exist; if either is absent, no
            ' value is written.
            If reg Is Nothing Then Return True
            reg.SetValue("Act_Code", dst)
            reg.SetValue("ProcID", sid)
            reg.SetValue("NICID", mac)
            reg.SetValue("HDID", hdid)
            reg.Close()
        Catch
            Return True
        Finally
            If Not reg Is Nothing Then reg.Close()
            curuser.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Refreshes the machine IDs in GlobalVariables from a new SystemIDClass. Any exception from
    ''' the hardware queries yields False, and values assigned before the failure stay in place.
    ''' </summary>
    Friend Shared Function UpdateRegistry() As Boolean
        Dim sID As SystemIDClass = Nothing
        Try
            sID = New SystemIDClass(GlobalVariables.ProductCode)
            GlobalVariables.System_ID = sID.GetSystemID
            GlobalVariables.HardDrive_ID = sID.HrdDriveID
            GlobalVariables.Processor_ID = sID.GetProcessorID
            GlobalVariables.MAC_ID = sID.GetMACID
            ' With no disk serial, RegisterME stores the MAC-derived value as HDID instead of an
            ' empty one.
            If String.IsNullOrEmpty(GlobalVariables.HardDrive_ID) Then GlobalVariables.HardDrive_ID = GlobalVariables.MAC_ID
        Catch
            Return False
        Finally
            sID = Nothing
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Blocks until the dialog closes and then disposes it; any error is swallowed.
    ''' </summary>
    Friend Shared Sub ShowRegistrationForm(ByVal frm As BuyForm)
        Try
            frm.ShowInTaskbar = False
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
        End Try
    End Sub

End Class
