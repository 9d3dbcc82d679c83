Imports System.Runtime.InteropServices
''' <summary>
''' Win32 functions, structures and constants USB_HID calls (hid.dll, setupapi.dll, kernel32).
''' Handles and pointers are 32-bit Integers and strings are ANSI (the A entry points), so the
''' program must run as a 32-bit process. These DLLs exist only on Windows.
''' </summary>
Module USB_HID_Declare

#Region "结构"
    ''' <summary>
    ''' Native GUID layout. Named GUID so that USB_HID's "As GUID" binds here, not to System.Guid.
    ''' </summary>
    Public Structure GUID
        ''' <summary>
        ''' Fields follow the native GUID order: a 32-bit part, two 16-bit parts, then eight single
        ''' Bytes instead of an array, so the 16 bytes marshal inline with no array attribute.
        ''' </summary>
        Public Data1 As Integer
        Public Data2 As Short
        Public Data3 As Short
        Public Data41 As Byte
        Public Data42 As Byte
        Public Data43 As Byte
        Public Data44 As Byte
        Public Data45 As Byte
        Public Data46 As Byte
        Public Data47 As Byte
        Public Data48 As Byte
    End Structure

    ''' <summary>
    ''' The caller sets cbSize to the structure size before SetupDiEnumDeviceInterfaces fills the
    ''' rest; with the 16-byte GUID and three Integers that is 28 bytes.
    ''' </summary>
    Public Structure SP_DEVICE_INTERFACE_DATA
        Public cbSize As Integer
        Public InterfaceClassGuid As GUID
        Public Flags As Integer
        Public Reserved As Integer
    End Structure

    ''' <summary>
    ''' Pointer-sized native fields such as Reserved are held as Integer, which matches only in a
    ''' 32-bit process.
    ''' </summary>
    Public Structure SP_DEVINFO_DATA
        Public cbSize As Integer
        Public ClassGuid As GUID
        Public DevInst As Integer
        Public Reserved As Integer
    End Structure

    ''' <summary>
    ''' Len() gives 5, the cbSize the 32-bit ANSI API expects in the detail buffer's header.
    ''' </summary>
    Public Structure SP_DEVICE_INTERFACE_DETAIL_DATA
        ''' <summary>
        ''' DevicePath is only the first byte of the path; the rest runs on in the caller's buffer,
        ''' which is why SetupDiGetDeviceInterfaceDetail_1 takes a byte array.
        ''' </summary>
        Public cbSize As Integer
        Public DevicePath As Byte
    End Structure

    ''' <summary>
    ''' nLength carries the structure size (12 bytes); the structure is passed ByRef to CreateFile
    ''' and CreateEvent.
    ''' </summary>
    Public Structure SECURITY_ATTRIBUTES
        Public nLength As Integer
        Public lpSecurityDescriptor As Integer
        Public bInheritHandle As Integer
    End Structure

    ''' <summary>
    ''' The 20-byte 32-bit layout; hEvent holds a handle from CreateEvent that the system signals
    ''' when an overlapped read completes, and that WaitForSingleObject waits on.
    ''' </summary>
    Public Structure OVERLAPPED
        Public Internal As Integer
        Public InternalHigh As Integer
        Public Offset As Integer
        Public OffsetHigh As Integer
        Public hEvent As Integer
    End Structure

    Public Structure HIDD_ATTRIBUTES
        Public Size As Integer
        ''' <summary>
        ''' The native IDs are unsigned 16-bit values held in Short, so an ID of &amp;H8000 reads as
        ''' -32768.
        ''' </summary>
        Public VendorID As Short
        Public ProductID As Short
        Public VersionNumber As Short
    End Structure

    Public Structure HIDP_CAPS
        Public Usage As Short
        Public UsagePage As Short
        Public InputReportByteLength As Short
        Public OutputReportByteLength As Short
        Public FeatureReportByteLength As Short
        ''' <summary>
        ''' The 17 reserved words keep the counts below at their native offsets; a different
        ''' SizeConst would shift every following field.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Public Reserved() As Short
        Public NumberLinkCollectionNodes As Short
        Public NumberInputButtonCaps As Short
        Public NumberInputValueCaps As Short
        Public NumberInputDataIndices As Short
        Public NumberOutputButtonCaps As Short
        Public NumberOutputValueCaps As Short
        Public NumberOutputDataIndices As Short
        Public NumberFeatureButtonCaps As Short
        Public NumberFeatureValueCaps As Short
        Public NumberFeatureDataIndices As Short
    End Structure
#End Region

#Region "常量"
    Public Const DIGCF_PRESENT As Integer = &H2
    Public Const DIGCF_DEVICEINTERFACE As Integer = &H10
    ''' <summary>
    ''' As an Integer this is negative (-2147483648); combined with GENERIC_WRITE by Or it still
    ''' gives the native access bits.
    ''' </summary>
    Public Const GENERIC_READ As Integer = &H80000000
    Public Const GENERIC_WRITE As Integer = &H40000000
    Public Const FILE_SHARE_READ As Integer = &H1
    Public Const FILE_SHARE_WRITE As Integer = &H2
    Public Const OPEN_EXISTING As Integer = 3
    ''' <summary>
    ''' Same value as GENERIC_WRITE, but it belongs in CreateFile's flags argument, not the access
    ''' argument.
    ''' </summary>
    Public Const FILE_FLAG_OVERLAPPED As Integer = &H40000000
    Public Const WAIT_OBJECT_0 As Integer = 0
    ''' <summary>
    ''' WaitForSingleObject returns this when the time runs out, or WAIT_OBJECT_0 when the event is
    ''' signalled.
    ''' </summary>
    Public Const WAIT_TIMEOUT As Integer = &H102
    Public Const FORMAT_MESSAGE_FROM_SYSTEM As Integer = &H1000
    Public Const LANG_NEUTRAL As Integer = 0
    ''' <summary>
    ''' HIDP_REPORT_TYPE value of input reports.
    ''' </summary>
    Public Const HidP_Input As Integer = 0
#End Region

#Region "hid.dll"
    ''' <summary>
    ''' Native void; declared as a Function because USB_HID assigns its result.
    ''' </summary>
    Public Declare Function HidD_GetHidGuid Lib "hid.dll" (ByRef HidGuid As GUID) As Integer
    Public Declare Function HidD_GetAttributes Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByRef Attributes As HIDD_ATTRIBUTES) As Integer
    ''' <summary>
    ''' The out value is a native pointer held as Integer; it must go to HidP_GetCaps and then back
    ''' to HidD_FreePreparsedData.
    ''' </summary>
    Public Declare Function HidD_GetPreparsedData Lib "hid.dll" (ByVal HidDeviceObject As Integer, ByRef PreparsedData As Integer) As Integer
    Public Declare Function HidD_FreePreparsedData Lib "hid.dll" (ByVal PreparsedData As Integer) As Integer
    Public Declare Function HidP_GetCaps Lib "hid.dll" (ByVal PreparsedData As Integer, ByRef Capabilities As HIDP_CAPS) As Integer
    ''' <summary>
    ''' Passing a byte array's first element ByRef hands over the array's address so the whole
    ''' buffer is filled; ValueCapsLength is an in/out count.
    ''' </summary>
    Public Declare Function HidP_GetValueCaps Lib "hid.dll" (ByVal ReportType As Integer, ByRef ValueCaps As Byte, ByRef ValueCapsLength As Short, ByVal PreparsedData As Integer) As Integer
#End Region

#Region "setupapi.dll"
    ''' <summary>
    ''' Returns a device-information-set handle that SetupDiDestroyDeviceInfoList must release;
    ''' Nothing for Enumerator passes a null string.
    ''' </summary>
    Public Declare Function SetupDiGetClassDevs Lib "setupapi.dll" Alias "SetupDiGetClassDevsA" (ByRef ClassGuid As GUID, ByVal Enumerator As String, ByVal hwndParent As Integer, ByVal Flags As Integer) As Integer
    ''' <summary>
    ''' DeviceInfoData is an Integer so 0 passes null; MemberIndex counts up from 0 until the call
    ''' returns 0.
    ''' </summary>
    Public Declare Function SetupDiEnumDeviceInterfaces Lib "setupapi.dll" (ByVal DeviceInfoSet As Integer, ByVal DeviceInfoData As Integer, ByRef InterfaceClassGuid As GUID, ByVal MemberIndex As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA) As Integer
    ''' <summary>
    ''' Called with a null detail buffer to learn the size it needs.
    ''' </summary>
    Public Declare Function SetupDiGetDeviceInterfaceDetail Lib "setupapi.dll" Alias "SetupDiGetDeviceInterfaceDetailA" (ByVal DeviceInfoSet As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, ByVal DeviceInterfaceDetailData As Integer, ByVal DeviceInterfaceDetailDataSize As Integer, ByRef RequiredSize As Integer, ByVal DeviceInfoData As Integer) As Integer
    ''' <summary>
    ''' The same entry point, filling a byte buffer whose first 4 bytes hold cbSize.
    ''' </summary>
    Public Declare Function SetupDiGetDeviceInterfaceDetail_1 Lib "setupapi.dll" Alias "SetupDiGetDeviceInterfaceDetailA" (ByVal DeviceInfoSet As Integer, ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, ByVal DeviceInterfaceDetailData() As Byte, ByVal DeviceInterfaceDetailDataSize As Integer, ByRef RequiredSize As Integer, ByVal DeviceInfoData As Integer) As Integer
    Public Declare Function SetupDiDestroyDeviceInfoList Lib "setupapi.dll" (ByVal DeviceInfoSet As Integer) As Integer
#End Region

#Region "kernel32"
    ''' <summary>
    ''' Declared ByRef, so a SECURITY_ATTRIBUTES value has to be supplied, not null.
    ''' </summary>
    Public Declare Function CreateFile Lib "kernel32" Alias "CreateFileA" (ByVal lpFileName As String, ByVal dwDesiredAccess As Integer, ByVal dwShareMode As Integer, ByRef lpSecurityAttributes As SECURITY_ATTRIBUTES, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As Integer
    ''' <summary>
    ''' lpBuffer takes a byte array's first element by reference, so the read fills the array from
    ''' that position.
    ''' </summary>
    Public Declare Function ReadFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByRef lpOverlapped As OVERLAPPED) As Integer
    ''' <summary>
    ''' lpOverlapped is a plain Integer here, so 0 passes no OVERLAPPED structure.
    ''' </summary>
    Public Declare Function WriteFile Lib "kernel32" (ByVal hFile As Integer, ByRef lpBuffer As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As Integer) As Integer
    Public Declare Function CreateEvent Lib "kernel32" Alias "CreateEventA" (ByRef SecurityAttributes As SECURITY_ATTRIBUTES, ByVal bManualReset As Integer, ByVal bInitialState As Integer, ByVal lpName As String) As Integer
    Public Declare Function ResetEvent Lib "kernel32" (ByVal hEvent As Integer) As Integer
    Public Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
    ''' <summary>
    ''' Cancels I/O this thread started on the handle and still pending.
    ''' </summary>
    Public Declare Function CancelIo Lib "kernel32" (ByVal hFile As Integer) As Integer
    Public Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    ''' <summary>
    ''' Copies Length bytes from a native address into a byte array whose first element is passed as
    ''' Destination.
    ''' </summary>
    Public Declare Function RtlMoveMemory Lib "kernel32" (ByRef Destination As Byte, ByVal Source As Integer, ByVal Length As Integer) As Integer
    ''' <summary>
    ''' lpBuffer is a String passed by value, so the caller has to fill it to nSize characters first
    ''' and trim the text afterwards.
    ''' </summary>
    Public Declare Function FormatMessage Lib "kernel32" Alias "FormatMessageA" (ByVal dwFlags As Integer, ByVal lpSource As Integer, ByVal dwMessageId As Integer, ByVal dwLanguageId As Integer, ByVal lpBuffer As String, ByVal nSize As Integer, ByVal Arguments As Integer) As Integer
#End Region

End Module
