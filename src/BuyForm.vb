Imports Newtonsoft.Json

Public Class BuyForm

    Private Sub BuyForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblDeviceID.Text = DeviceIDinLM
    End Sub

    ''' <summary>
    ''' Sends the trimmed key, the login address and the hardware IDs to the licence server. Only a
    ''' reply whose Status is OK registers the key and closes the form.
    ''' </summary>
    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        If txtKey.Text.Trim() = "" Then
            MessageBox.Show("Please enter the activation key", "Activate")
            Exit Sub
        End If
        Dim a As New WebConnectClass.ActiveObj With {
            .Email = loginID,
            .KeyCode = txtKey.Text.Trim(),
            .HddID = HardDrive_ID,
            .MacID = MAC_ID,
            .ProcID = Processor_ID,
            .ProductCode = ProductCode
        }
        Dim source As String = WebConnectClass.SourceContains("activate/license", a)
        Try
            Dim m As WebConnectClass.MessageStatus = JsonConvert.DeserializeObject(Of WebConnectClass.MessageStatus)(source)
            If m.Status = "OK" Then
                RegisterME(txtKey.Text.Trim())
                IsRegistered = True
                Me.Close()
            Else
                ' A refusal shows the server's Data text, such as NOT REGISTERED, and leaves the
                ' form open for another key.
                MessageBox.Show(m.Data, "Activate")
            End If
        Catch ex As Exception
            ' A reply that doesn't deserialize, or an empty one that leaves m as Nothing, ends up
            ' here and is shown as received.
            MessageBox.Show(source, "Activate")
        End Try
    End Sub
End Class
