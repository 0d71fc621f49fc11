Imports System.IO
Imports System.Net
Imports Newtonsoft.Json

Class WebConnectClass
    Private Shared request As HttpWebRequest
    Private Shared response As WebResponse
    Private Shared Source As String = ""

    Shared Function SourceContains(command As String, input As Object) As String
        Try

            Using client = New System.Net.WebClient()
                client.BaseAddress = "https://" & GlobalVariables.ServerName & "/api/v1/"
                Dim url = command

                client.Headers.Add("user-agent", "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.2; .NET CLR 1.0.3705;)")
                client.Headers.Add("Custom", GlobalVariables.Token)
                client.Headers(HttpRequestHeader.ContentType) = "application/json"
                Dim str As String = Newtonsoft.Json.JsonConvert.SerializeObject(input)
                Dim rs As String = client.UploadString(url, str)
                Return rs

            End Using
        Catch ex As Exception
            ' Builds {"status":"FAILED","data":<exception text>}. JsonConvert.ToString quotes and
            ' escapes the text so the result stays valid JSON. Its keys differ from MessageStatus
            ' only in letter case, which Json.NET's default deserialization ignores.
            Dim cx As String = "{" & """".ToString + "status" & """".ToString + ":" & """".ToString + "FAILED" & """".ToString + "," & """".ToString + "data" & """".ToString + ":" & JsonConvert.ToString(ex.ToString) + "}"
            Return cx
        End Try

    End Function


    ''' <summary>
    ''' Performs a GET and leaves the body, or the exception message on failure, in the shared
    ''' Source field, overwriting the previous result. The request and response fields are also
    ''' shared across calls.
    ''' </summary>
    Public Shared Sub ExecuteURL(ByVal url As String)

        Try

            request = WebRequest.Create(url)
            response = request.GetResponse()
            Dim dataStream As Stream = response.GetResponseStream()
            Dim reader As New StreamReader(dataStream)
            Source = reader.ReadToEnd()

            request.Abort()
        Catch ex As Exception
            Source = ex.Message
        End Try

    End Sub

    ''' <summary>
    ''' JsonProperty fixes the wire names, so renaming a property does not change the JSON the
    ''' server sees.
    ''' </summary>
    Class CreateUserObj
        <JsonProperty("EmailId")>
        Public Property EmailId() As String
        <JsonProperty("Password")>
        Public Property Password() As String
        <JsonProperty("FullName")>
        Public Property FullName() As String
        <JsonProperty("UserStatus")>
        Public Property UserStatus() As String
        <JsonProperty("UserType")>
        Public Property UserType() As String
        <JsonProperty("Trialcode")>
        Public Property Trialcode() As String
    End Class

    Public Class MessageStatus
        <JsonProperty("Data")>
        Public Property Data() As String
        <JsonProperty("Status")>
        Public Property Status() As String
    End Class

    ''' <summary>
    ''' UserObj and ActiveObj share their hardware and product fields and differ only in Passcode
    ''' versus KeyCode.
    ''' </summary>
    Class UserObj
        <JsonProperty("Email")>
        Public Property Email() As String
        <JsonProperty("Passcode")>
        Public Property Passcode() As String
        <JsonProperty("HddID")>
        Public Property HddID() As String
        <JsonProperty("MacID")>
        Public Property MacID() As String
        <JsonProperty("ProcID")>
        Public Property ProcID() As String
        <JsonProperty("ProductCode")>
        Public Property ProductCode() As String
    End Class

    Class ActiveObj
        <JsonProperty("Email")>
        Public Property Email() As String
        <JsonProperty("KeyCode")>
        Public Property KeyCode() As String
        <JsonProperty("HddID")>
        Public Property HddID() As String
        <JsonProperty("MacID")>
        Public Property MacID() As String
        <JsonProperty("ProcID")>
        Public Property ProcID() As String
        <JsonProperty("ProductCode")>
        Public Property ProductCode() As String
    End Class
End Class
