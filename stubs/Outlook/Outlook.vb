' Stand-in for Outlook (Microsoft.Office.Interop.Outlook), which is a host program that this
' machine lacks. It holds only the members that the program calls, and reads its stores from plain
' text files: a line "[Inbox/Clients]" opens that folder, every other non-empty line is one item
' of it, written as TAB-separated Field=Value pairs. The default store is the file that the
' environment variable OUTLOOK_STORE names.
Namespace Microsoft.Office.Interop.Outlook

    Public Enum OlDefaultFolders
        olFolderContacts = 10
    End Enum

    Public Enum OlStoreType
        olStoreUnicode = 1
        olStoreDefault = 2
        olStoreANSI = 3
    End Enum

    ''' <summary>The stores of the one running Outlook: kept for the whole process.</summary>
    Module Session
        Friend ReadOnly AllStores As New List(Of Store)
        Friend ReadOnly FoldersByID As New Dictionary(Of String, MAPIFolder)
        Friend ReadOnly DefaultStore As Store = Open(Environment.GetEnvironmentVariable("OUTLOOK_STORE"))

        Friend Function Open(path As String) As Store
            If String.IsNullOrEmpty(path) Then Return Nothing
            Dim s As New Store(path)
            SyncLock AllStores
                AllStores.Add(s)
            End SyncLock
            Return s
        End Function
    End Module

    Public Class Application
        ''' <summary>
        ''' This stub ignores type, whereas Outlook supports only the "MAPI" type. Each call returns
        ''' a new NameSpace over the same shared stores.
        ''' </summary>
        Public Function GetNamespace(type As String) As [NameSpace]
            Return New [NameSpace]()
        End Function

        ''' <summary>
        ''' Does nothing in this stub, unlike Outlook, where Quit closes the application.
        ''' </summary>
        Public Sub Quit()
        End Sub
    End Class

    Public Class [NameSpace]
        ''' <summary>
        ''' This stub ignores all four arguments and starts no session, unlike Outlook, which logs
        ''' on to a MAPI profile.
        ''' </summary>
        Public Sub Logon(Optional Profile As Object = Nothing, Optional Password As Object = Nothing, Optional ShowDialog As Object = Nothing, Optional NewSession As Object = Nothing)
        End Sub

        Public Sub Logoff()
        End Sub

        Public ReadOnly Property CurrentProfileName As String
            Get
                Return If(DefaultStore Is Nothing, "", Path.GetFileNameWithoutExtension(DefaultStore.FilePath))
            End Get
        End Property

        Public ReadOnly Property Session As [NameSpace]
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property Folders As Folders
            Get
                Return New Folders(AllStores.Select(Function(s) s.Root))
            End Get
        End Property

        Public ReadOnly Property Stores As Stores
            Get
                Return New Stores()
            End Get
        End Property

        ''' <summary>
        ''' This stub ignores Type and reads the path as a text store, unlike Outlook, which adds a
        ''' .pst of that format to the profile.
        ''' </summary>
        Public Sub AddStoreEx(Store As Object, Type As OlStoreType)
            If Not AllStores.Any(Function(s) s.FilePath = Store) Then Open(Store)
        End Sub

        Public Function GetFolderFromID(EntryIDFolder As String) As MAPIFolder
            Return FoldersByID(EntryIDFolder)
        End Function

        ''' <summary>
        ''' This stub ignores FolderType and always returns the default store's top-level folder
        ''' named Contacts, unlike Outlook, which returns the default folder of the given type.
        ''' </summary>
        Public Function GetDefaultFolder(FolderType As OlDefaultFolders) As MAPIFolder
            Return DefaultStore.Root.Folders.Cast(Of MAPIFolder).First(Function(f) f.Name = "Contacts")
        End Function
    End Class

    Public Class Store
        Public ReadOnly Property FilePath As String
        Friend ReadOnly Root As MAPIFolder

        ''' <summary>Reads the whole file; a file that can't be read throws.</summary>
        Friend Sub New(path As String)
            FilePath = path
            Root = New MAPIFolder(IO.Path.GetFileNameWithoutExtension(path))
            Dim folder As MAPIFolder = Nothing
            For Each line As String In File.ReadAllLines(path)
                If line.Trim() = "" Then Continue For
                If line.StartsWith("[") Then
                    folder = Root
                    For Each name As String In line.Trim("["c, "]"c).Split("/"c)
                        folder = folder.Child(name)
                    Next
                Else
                    folder.Items.List.Add(ReadItem(line))
                End If
            Next
        End Sub

        Private Shared Function ReadItem(line As String) As Object
            Dim fields = line.Split(ControlChars.Tab).Select(Function(p) p.Split(New Char() {"="c}, 2)).ToList()
            Dim item As Object = If(fields.All(Function(f) f(0) = "Subject" Or f(0) = "Body"), New MailItem(), New ContactItem())
            For Each f In fields
                item.GetType().GetProperty(f(0)).SetValue(item, f(1))
            Next
            Return item
        End Function
    End Class

    Public Class Stores
        Public ReadOnly Property Count As Integer
            Get
                Return AllStores.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Object) As Store
            Get
                Return AllStores(index - 1)
            End Get
        End Property
    End Class

    Public Class MAPIFolder
        Private Shared lastID As Integer
        Public ReadOnly Property EntryID As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property Folders As New Folders(New List(Of MAPIFolder))
        Public ReadOnly Property Items As New Items()

        Friend Sub New(name As String)
            Me.Name = name
            SyncLock FoldersByID
                lastID += 1
                ' In this stub EntryIDs are a 16-digit hex counter valid only within this process,
                ' unlike Outlook's, which stay with the folder across sessions.
                EntryID = lastID.ToString("X16")
                FoldersByID.Add(EntryID, Me)
            End SyncLock
        End Sub

        Public ReadOnly Property Session As [NameSpace]
            Get
                Return New [NameSpace]()
            End Get
        End Property

        Friend Function Child(name As String) As MAPIFolder
            Dim f = Folders.List.FirstOrDefault(Function(c) c.Name = name)
            If f Is Nothing Then
                f = New MAPIFolder(name)
                Folders.List.Add(f)
            End If
            Return f
        End Function
    End Class

    Public Class Folders
        Implements IEnumerable
        Friend ReadOnly List As List(Of MAPIFolder)

        Friend Sub New(folders As IEnumerable(Of MAPIFolder))
            List = folders.ToList()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Object) As MAPIFolder
            Get
                Return List(index - 1)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.GetEnumerator()
        End Function
    End Class

    Public Class Items
        Friend ReadOnly List As New List(Of Object)

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Object) As Object
            Get
                Return List(index - 1)
            End Get
        End Property
    End Class

    ''' <summary>An item that is not a contact.</summary>
    Public Class MailItem
        Public Property Subject As String
        Public Property Body As String
    End Class

    Public Class ContactItem
        Public Property FullName As String
        Public Property FirstName As String
        Public Property MiddleName As String
        Public Property LastName As String
        Public Property CompanyName As String
        Public Property JobTitle As String
        Public Property BusinessTelephoneNumber As String
        Public Property Business2TelephoneNumber As String
        Public Property CarTelephoneNumber As String
        Public Property CallbackTelephoneNumber As String
        Public Property BusinessFaxNumber As String
        Public Property HomeTelephoneNumber As String
        Public Property Home2TelephoneNumber As String
        Public Property MobileTelephoneNumber As String
        Public Property HomeFaxNumber As String
        Public Property Email1Address As String
        Public Property Email2Address As String
        Public Property Email3Address As String
        Public Property WebPage As String
        Public Property IMAddress As String
        Public Property BusinessAddress As String
        Public Property HomeAddress As String
        Public Property OtherAddress As String
        Public Property Body As String
    End Class
End Namespace
