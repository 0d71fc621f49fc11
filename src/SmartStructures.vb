Imports System.Runtime.InteropServices

' The SMART drive IOCTL structures that SystemAPIs passes to DeviceIoControl, in Windows' packed
' layout. The drive registers (IDEREGS) stand inline in SENDCMDINPARAMS.

<StructLayout(LayoutKind.Sequential, Pack:=1)>
Structure GETVERSIONOUTPARAMS
    Public bVersion As Byte
    Public bRevision As Byte
    Public bReserved As Byte
    ''' <summary>
    ''' Holds one bit for each IDE device that the driver reports.
    ''' </summary>
    Public bIDEDeviceMap As Byte
    Public fCapabilities As Integer
    ''' <summary>
    ''' With the four bytes before it and fCapabilities, this makes the structure 24 bytes.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public dwReserved() As Integer
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1)>
Structure SENDCMDINPARAMS
    ''' <summary>
    ''' Size in bytes of the data that starts at bBuffer.
    ''' </summary>
    Public cBufferSize As Integer
    Public bFeaturesReg As Byte
    Public bSectorCountReg As Byte
    Public bSectorNumberReg As Byte
    Public bCylLowReg As Byte
    Public bCylHighReg As Byte
    Public bDriveHeadReg As Byte
    Public bCommandReg As Byte
    Public bReserved As Byte
    ''' <summary>
    ''' Chooses which drive on the controller gets the command.
    ''' </summary>
    Public bDriveNumber As Byte
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public bReserved2() As Byte
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public dwReserved() As Integer
    ''' <summary>
    ''' Only the first byte of the data area is declared, so Marshal.SizeOf gives 33 bytes: 32 of
    ''' header plus this one. Any longer data lies past the structure's end.
    ''' </summary>
    Public bBuffer As Byte
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1)>
Structure SENDCMDOUTPARAMS
    Public cBufferSize As Integer
    Public bDriverError As Byte
    Public bIDEError As Byte
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public bReserved() As Byte
    ''' <summary>
    ''' The header here is 16 bytes: the size, two error bytes, two reserved bytes and these two
    ''' integers.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public dwReserved() As Integer
    ''' <summary>
    ''' As in SENDCMDINPARAMS, the returned data, such as an IDSECTOR, starts at this byte, 16 bytes
    ''' in.
    ''' </summary>
    Public bBuffer As Byte
End Structure

<StructLayout(LayoutKind.Sequential, Pack:=1, CharSet:=CharSet.Ansi)>
Structure IDSECTOR
    Public wGenConfig As Short
    Public wNumCyls As Short
    Public wReserved As Short
    Public wNumHeads As Short
    Public wBytesPerTrack As Short
    Public wBytesPerSector As Short
    Public wSectorsPerTrack As Short
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public wVendorUnique() As Short
    ''' <summary>
    ''' ATA returns these strings space-padded with each pair of characters swapped. The marshaler
    ''' copies the bytes unchanged, so it does not undo the swap.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=20)> Public sSerialNumber As String
    Public wBufferType As Short
    Public wBufferSize As Short
    Public wECCSize As Short
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=8)> Public sFirmwareRev As String
    <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=40)> Public sModelNumber As String
    Public wMoreVendorUnique As Short
    Public wDoubleWordIO As Short
    Public wCapabilities As Short
    Public wReserved1 As Short
    Public wPIOTiming As Short
    Public wDMATiming As Short
    Public wBS As Short
    Public wNumCurrentCyls As Short
    Public wNumCurrentHeads As Short
    Public wNumCurrentSectorsPerTrack As Short
    Public ulCurrentSectorCapacity As Integer
    Public wMultSectorStuff As Short
    Public ulTotalAddressableSectors As Integer
    Public wSingleWordDMA As Short
    Public wMultiWordDMA As Short
    ''' <summary>
    ''' The fields add up to 256 bytes: 128 of words and strings, then these 128 reserved bytes.
    ''' </summary>
    <MarshalAs(UnmanagedType.ByValArray, SizeConst:=128)> Public bReserved() As Byte
End Structure
