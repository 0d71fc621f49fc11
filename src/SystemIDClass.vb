''' <summary>
''' Collects the drive serial and model, the processor ID and the MAC once, in the constructor,
''' through SystemAPIs, and exposes them as read-only properties. Exceptions from the drive or
''' processor queries escape the constructor, and UpdateRegistry turns them into False. GetSystemID
''' prefers the processor ID, then the drive serial, then the MAC.
''' </summary>
Class SystemIDClass

    Private _ModelNumber As String = ""
    Private _HDNumber As String = "", _ProcNumber As String = "", _MACNumber As String = "", _ProductCode As String = ""
    Private ErrorCode = "Invalid Code"

    Sub New(ProductCode As String)
        _ProductCode = ProductCode
        Dim sysAPI As New SystemAPIs()
        sysAPI.GetHardDiskSerialNumber(_HDNumber, _ModelNumber)
        sysAPI.GetProcessorID(_ProcNumber)
        sysAPI.GetMACID(_MACNumber)
        sysAPI = Nothing

    End Sub

    Friend ReadOnly Property GetSystemID() As String
        Get
            ' Only the length of the product code is checked: fewer than 6 characters returns
            ' "Invalid Code". Otherwise the first non-empty ID wins, or "" is returned if all are
            ' empty.
            If _ProductCode.Length < 6 Then Return ErrorCode
            Dim ActualID As String = ""
            If _ProcNumber <> "" Then
                ActualID = _ProcNumber
            ElseIf _HDNumber <> "" Then
                ActualID = _HDNumber
            ElseIf _MACNumber <> "" Then
                ActualID = _MACNumber
            End If
            Return ActualID
        End Get
    End Property

    Friend ReadOnly Property HardDriveModel() As String
        Get
            Return _ModelNumber
        End Get
    End Property
    Friend ReadOnly Property HrdDriveID() As String
        Get
            Return _HDNumber
        End Get
    End Property
    Friend ReadOnly Property GetProcessorID() As String
        Get
            Return _ProcNumber
        End Get
    End Property
    Friend ReadOnly Property GetMACID() As String
        Get
            Return _MACNumber
        End Get
    End Property
End Class
