Imports System.Runtime.InteropServices

''' <summary>
''' Reads hardware identifiers: raw identify data from physical drive 0 through DeviceIoControl, and
''' the processor ID and MAC through WMI, then shapes them into padded strings.
''' </summary>
Class SystemAPIs
    <DllImport("Kernel32.dll", SetLastError:=True)> _
    Public Shared Function CloseHandle(ByVal hObject As Integer) As Boolean
    End Function

    <DllImport("Kernel32.dll", SetLastError:=True)> _
    Public Shared Function CreateFile(ByVal FileName As String, ByVal Access As Integer, ByVal Mode As Integer, ByVal SecDesc As Integer, ByVal Disposition As Integer, ByVal FlagsAttr As Integer, ByVal TempAttr As Integer) As Integer
    End Function

    <DllImport("Kernel32.dll", SetLastError:=True)> _
    Public Shared Function DeviceIoControl(
    ByVal hDevice As Integer,
    ByVal dwIoControlCode As Integer,
    ByVal lpInBuffer As IntPtr,
    ByVal nInBufferSize As Integer,
    ByVal pOutBuffer As IntPtr,
    ByVal nOutBufferSize As Integer,
    ByRef lpBytesReturned As Integer,
    ByVal lpOverlapped As IntPtr) As Integer

    End Function

    <DllImport("user32.dll", SetLastError:=True)> _
    Public Shared Function SetWindowText(ByVal hWnd As IntPtr, ByVal lpString As String) As Object
    End Function

    Private Const GENERIC_READ As Integer = &H80000000
    Private Const GENERIC_WRITE As Integer = &H40000000

    Private Const FILE_SHARE_READ As Integer = 1
    Private Const FILE_SHARE_WRITE As Integer = 2

    Private Const CREATE_NEW As Integer = 1
    Private Const OPEN_EXISTING As Integer = 3

    Private Const INVALID_HANDLE_VALUE As Integer = -1

    Private Const VER_PLATFORM_WIN32_NT As Short = 2
    Private Const DFP_RECEIVE_DRIVE_DATA As Integer = &H7C088
    Private Const DFP_SEND_DRIVE_COMMAND As Integer = &H7C084
    Private Const DFP_GET_VERSION As Integer = &H74080
    Private Const SMART_CYL_LOW As Byte = &H4F
    Private Const SMART_CYL_HI As Byte = &HC2
    Private Const IDENTIFY_BUFFER_SIZE As Integer = 512
    Private Const OUTPUT_DATA_SIZE As Integer = 528
    Private Const IDE_ID_FUNCTION As Integer = &HEC
    Private Const IDE_ATAPI_IDENTIFY As Integer = &HA1
    Private Const IDE_ATA_IDENTIFY = &HEC
    Private Const IDE_EXECUTE_SMART_FUNCTION As Byte = &HB0
    Private Const SMART_ENABLE_SMART_OPERATIONS As Byte = &HD8
    ''' <summary>
    ''' State shared between calls: SmartGetVersion overwrites it and GetHardDiskSerialNumber reads
    ''' it when building the command, so the version query must run first.
    ''' </summary>
    Private bIDCmd As Byte = IDE_ID_FUNCTION

    ''' <summary>
    ''' Both ByRef outputs are set to "" first, so a missing drive handle, a failed version query or
    ''' a failed ioctl leaves them empty. The unmanaged buffers and the handle are released in
    ''' Finally.
    ''' </summary>
    Friend Sub GetHardDiskSerialNumber(ByRef SerialNumber As String, ByRef ModelNumber As String)
        Dim pScip As IntPtr, pHardDiskInfo As IntPtr
        Dim hDrive As Integer = INVALID_HANDLE_VALUE
        Dim cbBytesReturned As Integer
        Try
            SerialNumber = ""
            ModelNumber = ""
            hDrive = SmartOpen(0) ' Check the first physical drive
            If hDrive <> INVALID_HANDLE_VALUE Then
                If SmartGetVersion(hDrive) Then
                    Dim scip As SENDCMDINPARAMS = Nothing
                    Dim hardDiskInfo As IDSECTOR

                    scip = Nothing
                    hardDiskInfo = New IDSECTOR

                    scip.cBufferSize = IDENTIFY_BUFFER_SIZE
                    scip.bDriveNumber = 0
                    scip.bFeaturesReg = 0
                    scip.bSectorCountReg = 1
                    scip.bSectorNumberReg = 1
                    scip.bCylLowReg = 0
                    scip.bCylHighReg = 0
                    scip.bDriveHeadReg = &HA0
                    scip.bCommandReg = bIDCmd ' Identify command

                    ' Both buffers live in unmanaged memory until Finally. The output buffer is
                    ' OUTPUT_DATA_SIZE bytes, which is larger than the 511 bytes copied out of it
                    ' below.
                    pScip = Marshal.AllocHGlobal(Marshal.SizeOf(scip))
                    Marshal.StructureToPtr(scip, pScip, False)
                    pHardDiskInfo = Marshal.AllocHGlobal(OUTPUT_DATA_SIZE)

                    If DeviceIoControl(hDrive, DFP_RECEIVE_DRIVE_DATA, pScip, Marshal.SizeOf(scip), pHardDiskInfo, OUTPUT_DATA_SIZE, cbBytesReturned, IntPtr.Zero) > 0 Then
                        Dim _ID(IDENTIFY_BUFFER_SIZE - 1) As Byte
                        Marshal.Copy(pHardDiskInfo, _ID, 0, 511)
                        hardDiskInfo = CType(Marshal.PtrToStructure(Marshal.UnsafeAddrOfPinnedArrayElement(_ID, 19), hardDiskInfo.GetType), IDSECTOR)
                        _ID = Nothing

                        Dim value As String
                        ' Spaces and every "1" character are removed. Replace(1, "") binds to the
                        ' string overload, so the integer becomes "1".
                        value = hardDiskInfo.sModelNumber.Replace(" ", "")
                        value = value.Replace(1, "")
                        ModelNumber = SwapBytes(value)

                        value = hardDiskInfo.sSerialNumber.Replace(" ", "")
                        value = value.Replace(1, "")
                        ' Only the serial goes through EncryptID. SwapBytes always returns at
                        ' least 8 characters, so SerialNumber ends as 16 uppercase characters,
                        ' while ModelNumber keeps the raw SwapBytes result.
                        SerialNumber = EncryptID(SwapBytes(value))
                    End If
                End If
            End If

        Finally
            Marshal.FreeHGlobal(pScip)
            Marshal.FreeHGlobal(pHardDiskInfo)
            CloseHandle(hDrive)
        End Try

    End Sub

    ''' <summary>
    ''' Maps an index from 0 to 15 to a fixed hex digit, with each of the 16 digits used once; any
    ''' other n returns "". ValidID and SwapBytes pad by position with it, so the padding depends
    ''' only on how long the input already is.
    ''' </summary>
    Public Function ComplementCharAt(ByVal n As Integer) As String
        Dim str As String = ""
        Select Case n
            Case 0 : str = "A"
            Case 1 : str = "3"
            Case 2 : str = "C"
            Case 3 : str = "4"
            Case 4 : str = "E"
            Case 5 : str = "9"
            Case 6 : str = "6"
            Case 7 : str = "2"
            Case 8 : str = "D"
            Case 9 : str = "5"
            Case 10 : str = "0"
            Case 11 : str = "7"
            Case 12 : str = "F"
            Case 13 : str = "1"
            Case 14 : str = "B"
            Case 15 : str = "8"
        End Select
        Return str
    End Function

    ''' <summary>
    ''' Pads the string to at least 8 characters by appending ComplementCharAt of the current
    ''' length, so "AB" gains the digits for positions 2 to 7. It then rewrites the pairs at
    ''' positions (0,1), (3,4), (6,7) and so on, leaving positions 2, 5 and 8 unchanged.
    ''' </summary>
    Public Function SwapBytes(ByVal str As String) As String
        While str.Length < 8
            str += ComplementCharAt(str.Length)
        End While

        Dim c() As Char = str.ToCharArray, i As Integer = 0
        ' Each step applies VB's ^ operator, which is exponentiation, to the Val digit values and
        ' stores the number back as a character with ChrW. Val gives 0 for any non-digit
        ' character.
        For i = 1 To c.Length - 1 Step 3
            c(i - 1) = ChrW(Val(c(i - 1)) ^ Val(c(i)))
            c(i) = ChrW(Val(c(i - 1)) ^ Val(c(i)))
            c(i - 1) = ChrW(Val(c(i - 1)) ^ Val(c(i)))
        Next
        str = New String(c)
        c = Nothing
        Return str
    End Function

    ''' <summary>
    ''' Keeps at most the first 8 characters and turns each into the hex text of its Val value: a
    ''' digit character gives that digit, and any other character gives 0. It then pads to 16 with
    ''' ValidID and uppercases the result. Null or empty input returns "" without padding.
    ''' </summary>
    Public Function EncryptID(ByVal ID As String) As String
        If ID Is Nothing Or ID = "" Then Return ""

        Dim c() As Char = ID.ToCharArray
        Dim i As Integer = 0
        ID = ""
        While i < c.Length And i < 8
            ID &= Val(c(i)).ToString("x")
            i += 1
        End While
        c = Nothing
        ValidID(ID)
        ID = ID.ToUpper
        Return ID
    End Function

    ''' <summary>
    ''' Sends the SMART enable command and reports only whether DeviceIoControl succeeded; the
    ''' output copied back into scop is not examined. Both buffers are freed on either branch.
    ''' </summary>
    Public Function SmartCheckEnabled(ByVal hDrive As Integer) As Boolean
        Dim scip As SENDCMDINPARAMS = New SENDCMDINPARAMS()
        Dim scop As New SENDCMDOUTPARAMS()
        Dim dwOutBytes As Integer = 0

        scip.cBufferSize = 0
        scip.bFeaturesReg = SMART_ENABLE_SMART_OPERATIONS
        scip.bSectorCountReg = 1
        scip.bSectorNumberReg = 1
        scip.bCylLowReg = SMART_CYL_LOW
        scip.bCylHighReg = SMART_CYL_HI
        scip.bDriveHeadReg = &HA0
        scip.bCommandReg = IDE_EXECUTE_SMART_FUNCTION
        scip.bDriveNumber = 0

        Dim pArg As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(scip)), _
            pData As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(scop))

        Marshal.StructureToPtr(scip, pArg, True)
        Marshal.StructureToPtr(scop, pData, True)

        If DeviceIoControl(hDrive, DFP_SEND_DRIVE_COMMAND, _
                    pArg, Marshal.SizeOf(scip), _
                    pData, Marshal.SizeOf(scop), _
                    dwOutBytes, IntPtr.Zero) > 0 Then

            scop = CType(Marshal.PtrToStructure(pData, scop.GetType()), SENDCMDOUTPARAMS)

            Marshal.FreeHGlobal(pArg)
            Marshal.FreeHGlobal(pData)

            Return True
        Else
            Marshal.FreeHGlobal(pArg)
            Marshal.FreeHGlobal(pData)

            Return False
        End If
    End Function

    ''' <summary>
    ''' Queries the driver's version data. When the device map is non-zero, bit &amp;H10 chooses
    ''' IDE_ATAPI_IDENTIFY and otherwise IDE_ID_FUNCTION as bIDCmd. A zero map leaves bIDCmd
    ''' unchanged.
    ''' </summary>
    Public Function SmartGetVersion(ByVal hDrive As Integer) As Boolean
        Dim dwBytesReturned As Integer = 0
        Dim vip As New GETVERSIONOUTPARAMS()
        Dim pVersionInParams As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(vip))

        Marshal.StructureToPtr(vip, pVersionInParams, True)

        If DeviceIoControl(hDrive, DFP_GET_VERSION, _
                    IntPtr.Zero, 0, _
                    pVersionInParams, Marshal.SizeOf(vip), _
                    dwBytesReturned, Nothing) > 0 Then

            vip = CType(Marshal.PtrToStructure(pVersionInParams, vip.GetType()), GETVERSIONOUTPARAMS)

            If vip.bIDEDeviceMap > 0 Then
                If (vip.bIDEDeviceMap >> 0 And &H10) > 0 Then bIDCmd = IDE_ATAPI_IDENTIFY Else bIDCmd = IDE_ID_FUNCTION
            End If

            Marshal.FreeHGlobal(pVersionInParams)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Opens \\.\PhysicalDriveN for read and write with shared access, and only on Win32NT
    ''' platforms. Off NT, or when CreateFile fails, the result is INVALID_HANDLE_VALUE (-1), the
    ''' only value callers test.
    ''' </summary>
    Friend Function SmartOpen(ByVal drvNumber As Integer) As Integer
        Dim hDrive As Integer = INVALID_HANDLE_VALUE
        Dim os As OperatingSystem = Environment.OSVersion

        If os.Platform = PlatformID.Win32NT Then
            hDrive = CreateFile("\\.\PhysicalDrive" & drvNumber.ToString, _
                                GENERIC_READ Or GENERIC_WRITE, _
                                FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                0, OPEN_EXISTING, 0, 0)
        End If

        Return hDrive
    End Function

    ''' <summary>
    ''' Appends ComplementCharAt(i) for i from the trimmed length up to 15. A 5-character ID gains
    ''' 11 characters and reaches 16, an empty string becomes all 16 digits, and IDs of 16 or more
    ''' characters are unchanged. A Nothing argument throws.
    ''' </summary>
    Friend Sub ValidID(ByRef id As String)
        For i As Integer = id.Trim().Length To 15
            id += ComplementCharAt(i)
        Next
    End Sub

    ''' <summary>
    ''' Takes ProcessorID from the first non-null Win32_Processor instance. ValidID runs in Finally,
    ''' so the value is padded to 16 even when nothing is found, and any exception still propagates
    ''' after the padding.
    ''' </summary>
    Friend Sub GetProcessorID(ByRef SerialNumber As String)
        Dim query As New System.Management.ManagementObjectSearcher("select ProcessorID from Win32_Processor")
        Try
            Dim queryCollection As System.Management.ManagementObjectCollection = query.Get()
            For Each moitem As System.Management.ManagementObject In queryCollection
                If Not moitem Is Nothing Then
                    SerialNumber = moitem.GetPropertyValue("ProcessorID").ToString
                    Exit For
                End If
            Next
            queryCollection = Nothing
        Finally
            query = Nothing
            ValidID(SerialNumber)
        End Try

    End Sub

    ''' <summary>
    ''' Takes MacAddress from the first adapter whose IPEnabled is True and strips its colons. Any
    ''' exception yields "". With no enabled adapter, the argument keeps the value it came in with.
    ''' </summary>
    Friend Sub GetMACID(ByRef _MACNumber As String)
        Try
            Dim manClass As System.Management.ManagementClass = New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")

            Dim manObjColl As System.Management.ManagementObjectCollection = manClass.GetInstances()

            Dim manObj As System.Management.ManagementObject

            For Each manObj In manObjColl
                If CType(manObj("IPEnabled"), Boolean) = True Then
                    _MACNumber = manObj("MacAddress").ToString()
                    Exit For
                End If
            Next

            manObjColl = Nothing
            manClass = Nothing

        Catch
            _MACNumber = ""
        Finally
            _MACNumber = _MACNumber.Replace(":", "")
        End Try

    End Sub
End Class
