''' <summary>
''' The program's settings and state, shared by every form for the life of the process.
''' </summary>
Module GlobalVariables
    Friend ProductCode As String = "OCDE01"
    Friend BuildVersion As Integer = 1
    Friend super_category As String = "OutlookTools"
    Friend ProductRegistryKey As String = "OutlookContactExtractor"
    ''' <summary>The licence server's host and port: the environment variable LICENSE_SERVER.</summary>
    Friend ServerName As String = If(Environment.GetEnvironmentVariable("LICENSE_SERVER"), "localhost:8443")
    Friend Help As String = "https://" & ServerName & "/help"
    Friend Token As String = ""

    Friend ActivationCode As String = ""
    Friend Processor_ID As String = ""
    Friend MAC_ID As String = ""
    Friend HardDrive_ID As String = ""
    Friend System_ID As String = ""
    Friend DeviceIDinLM As String = ""
    Friend loginID As String = ""
    Friend IsRegistered As Boolean = False
    Friend logInShown As Boolean = False

    Friend IsBusy As Boolean = False
    Friend ExitState As Boolean = False
    Friend StopState As Boolean = False
    Friend SearchDuplicates As Boolean = False
    Friend SearchAnyNumber As Boolean = False
End Module
