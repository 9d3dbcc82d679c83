' Finds one HID device with a fixed vendor and product ID through Windows SetupAPI and HID calls,
' then exchanges fixed-size reports with it. FindTheHid walks the HID device interfaces and opens
' the matching one twice: a blocking handle used for writes and queries, and an overlapped handle
' used for reads. It also loads the report sizes that size every transfer buffer. ReadReport,
' ReadReport1 and WriteReport run detection again whenever MyDeviceDetected is False. The read
' methods clear that flag on an unexpected wait result, and WriteReport clears it on a failed
' write. All state lives in module-level fields, so the module tracks a single device, and all
' callers share the same handles and event.
Imports System.Runtime.InteropServices
Module USB_HID
    Private bAlertable As Integer
    Private Capabilities As HIDP_CAPS
    Private DataString As String
    Private DetailData As Integer
    Private DetailDataBuffer() As Byte
    Private DeviceAttributes As HIDD_ATTRIBUTES
    Private DevicePathName As String
    Private DeviceInfoSet As Integer
    Private EventObject As Integer
    Private HIDHandle As Integer
    Private HIDOverlapped As OVERLAPPED
    Private LastDevice As Boolean
    Private MyDeviceDetected As Boolean
    Private MyDeviceInfoData As SP_DEVINFO_DATA
    Private MyDeviceInterfaceDetailData As SP_DEVICE_INTERFACE_DETAIL_DATA
    Private MyDeviceInterfaceData As SP_DEVICE_INTERFACE_DATA
    Private Needed As Integer
    Private PreparsedData As Integer
    Private ReadHandle As Integer
    Private Result As Integer
    Private Security As SECURITY_ATTRIBUTES
    ''' <summary>
    ''' Compared against the attributes returned by HidD_GetAttributes. Enumeration stops at the
    ''' first interface that matches both values.
    ''' </summary>
    Private Const MyVendorID As UShort = &H318&
    Private Const MyProductID As UShort = &H636&
    ''' <summary>
    ''' Set True once a matching device has been found, and never cleared in this module. The read
    ''' and write methods use it to tell a device never found from one found earlier and since lost.
    ''' </summary>
    Private DriveContion As Boolean
    ''' <summary>
    ''' Returns True and leaves both handles open only on a match. For each non-matching interface
    ''' the handle opened to test it is closed again.
    ''' </summary>
    Public Function FindTheHid() As Boolean
        FindTheHid = False

        Dim Length As Long
        Dim MyGuid As GUID
        Dim NextChar As Byte
        Dim s As String

        LastDevice = False
        MyDeviceDetected = False

        ' A bInheritHandle of -1 is nonzero, meaning TRUE, and nLength takes the structure size
        ' the API expects.
        Security.lpSecurityDescriptor = 0
        Security.bInheritHandle = -1
        Security.nLength = Len(Security)

        Result = HidD_GetHidGuid(MyGuid)

        s = Hex(MyGuid.Data1) & "-" & Hex(MyGuid.Data2) & "-" & Hex(MyGuid.Data3) & "-"
        NextChar = MyGuid.Data41
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data42
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data43
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data44
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data45
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data46
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data47
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        NextChar = MyGuid.Data48
        If NextChar >= &H10 Then
            s = s & Hex(NextChar) & " "
        Else
            s = s & "0" & Hex(NextChar) & " "
        End If

        ' DIGCF_PRESENT limits the set to attached devices, and DIGCF_DEVICEINTERFACE makes it a
        ' set of interfaces of the HID class GUID.
        DeviceInfoSet = SetupDiGetClassDevs(MyGuid, vbNullString, 0&, CLng(DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE))
        DataString = GetDataString(DeviceInfoSet, 32)
        Length = 0
        ' Length serves as the member index 0, 1, 2 and so on. A zero result from
        ' SetupDiEnumDeviceInterfaces means the index passed the last interface, which ends the
        ' loop.
        Do
            MyDeviceInterfaceData.cbSize = Len(MyDeviceInterfaceData)
            Result = SetupDiEnumDeviceInterfaces(DeviceInfoSet, 0&, MyGuid, Length, MyDeviceInterfaceData)
            If Result = 0 Then LastDevice = True

            If Result <> 0 Then

                MyDeviceInfoData.cbSize = Len(MyDeviceInfoData)

                ' Called first with no buffer only to learn the required size in Needed. The
                ' second call, with the buffer, fills in the path.
                Result = SetupDiGetDeviceInterfaceDetail(DeviceInfoSet, MyDeviceInterfaceData, 0&, 0&, Needed, 0&)
                DetailData = Needed
                MyDeviceInterfaceDetailData.cbSize = Len(MyDeviceInterfaceDetailData)

                ' ReDim (Needed) allocates Needed + 1 bytes. The first four bytes receive cbSize
                ' in little-endian order, because the API reads the structure header from the
                ' start of the buffer.
                ReDim DetailDataBuffer(Needed)
                DetailDataBuffer(0) = MyDeviceInterfaceDetailData.cbSize Mod &H100&
                DetailDataBuffer(1) = (MyDeviceInterfaceDetailData.cbSize >> 8) Mod &H100
                DetailDataBuffer(2) = (MyDeviceInterfaceDetailData.cbSize >> 16) Mod &H100
                DetailDataBuffer(3) = (MyDeviceInterfaceDetailData.cbSize >> 24) Mod &H100

                Result = SetupDiGetDeviceInterfaceDetail_1(DeviceInfoSet, MyDeviceInterfaceData, DetailDataBuffer, DetailData, Needed, 0)

                DevicePathName = ""

                ' Each byte becomes one character. Right then drops the first four characters,
                ' which are the cbSize field, leaving the device path.
                For J As Integer = 0 To DetailDataBuffer.Length - 1

                    DevicePathName = DevicePathName & ChrW(DetailDataBuffer(J))

                Next

                DevicePathName = Right(DevicePathName, Len(DevicePathName) - 4)

                ' Opened without the overlapped flag. This handle serves the attribute and
                ' capability queries and later the blocking writes in WriteReport.
                HIDHandle = CreateFile(DevicePathName, GENERIC_READ Or GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, Security, OPEN_EXISTING, 0&, 0)

                DeviceAttributes.Size = Len(DeviceAttributes)
                DeviceAttributes.VendorID = 0
                DeviceAttributes.ProductID = 0

                Result = HidD_GetAttributes(HIDHandle, DeviceAttributes)

                ' Only a matching device keeps its handle open. Any other handle is closed before
                ' moving to the next index.
                If (DeviceAttributes.VendorID = MyVendorID) And (DeviceAttributes.ProductID = MyProductID) Then
                    MyDeviceDetected = True
                    DriveContion = True
                Else
                    MyDeviceDetected = False

                    Result = CloseHandle(HIDHandle)
                End If
            End If


            Length += 1
        Loop Until (LastDevice = True) Or (MyDeviceDetected = True)


        ' The information set is needed only during enumeration, because the path string has
        ' already been copied out of it.
        Result = SetupDiDestroyDeviceInfoList(DeviceInfoSet)


        If MyDeviceDetected Then
            FindTheHid = True
            GetDeviceCapabilities()

            ' Opened with FILE_FLAG_OVERLAPPED so that ReadFile returns at once and the read
            ' methods can wait on the event with a timeout.
            ReadHandle = CreateFile(DevicePathName, GENERIC_READ Or GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, Security, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
            PrepareForOverlappedTransfer()

        End If

    End Function
    ''' <summary>
    ''' Reads Bytes bytes of raw memory starting at Address and formats each as two hex digits and a
    ''' space. For example, bytes 0A and 3F give "0A 3F ". Hex alone would give "A" for 0A, so the
    ''' zero is prefixed when the high nibble is zero.
    ''' </summary>
    Private Function GetDataString(ByVal Address As Integer, _
ByVal Bytes As Integer) As String
        Dim J As Short
        Dim s As String
        Dim NextByte As Byte
        s = ""
        For J = 0 To Bytes - 1%

            RtlMoveMemory(NextByte, Address + J, 1%)
            If (NextByte And &HF0) = 0 Then s = s & "0"
            ' For clarity: if the high nibble is zero, hard-pad the leading zero here.
            s = s & Hex(NextByte) & " "
        Next
        GetDataString = s

    End Function
    ''' <summary>
    ''' FormatMessage returns the message length in characters, and a system message ends in CRLF,
    ''' so the last two characters are dropped. A result of two characters or fewer, including 0 on
    ''' failure, yields an empty string.
    ''' </summary>
    Private Function GetErrorString(ByVal LastError As Integer) As String
        Dim Chars As Integer
        Dim s As String

        s = New String(vbNullChar, 129)
        Chars = FormatMessage(FORMAT_MESSAGE_FROM_SYSTEM, 0&, LastError, LANG_NEUTRAL, s, 128, 0)

        If Chars > 2 Then
            GetErrorString = Left(s, Chars - 2)
        Else
            GetErrorString = ""
        End If

    End Function
    ''' <summary>
    ''' Fills Capabilities, whose InputReportByteLength and OutputReportByteLength size the buffers
    ''' in ReadReport, ReadReport1 and WriteReport. The preparsed data is freed at the end, so it is
    ''' fetched again on each detection.
    ''' </summary>
    Private Sub GetDeviceCapabilities()

        Dim PreparsedData_s As Object

        Dim TempBytes(0 To 29) As Byte
        Dim TempValueCaps(0 To 1023) As Byte

        Result = HidD_GetPreparsedData(HIDHandle, PreparsedData)

        Result = RtlMoveMemory(TempBytes(0), PreparsedData, 30)

        PreparsedData_s = TempBytes

        PreparsedData_s = System.Text.Encoding.Unicode.GetString(PreparsedData_s)

        Result = HidP_GetCaps(PreparsedData, Capabilities)


        Result = HidP_GetValueCaps(HidP_Input, TempValueCaps(0), Capabilities.NumberInputValueCaps, PreparsedData)
        Result = HidD_FreePreparsedData(PreparsedData)

    End Sub
    ''' <summary>
    ''' The event is created once and reused. The two -1 arguments make it manual-reset and
    ''' initially signaled. An overlapped ReadFile resets it when the read starts, and it then stays
    ''' signaled after completion until the ResetEvent at the end of each read method.
    ''' </summary>
    Private Sub PrepareForOverlappedTransfer()
        If EventObject = 0 Then
            EventObject = CreateEvent(Security, -1, -1, "")
        End If

        HIDOverlapped.Offset = 0
        HIDOverlapped.OffsetHigh = 0
        HIDOverlapped.hEvent = EventObject

    End Sub

    ''' <summary>
    ''' Issues one overlapped read and waits up to 200 ms. It returns True only when a report
    ''' arrived whose second byte equals Define.YzCode. DataBuf must be allocated by the caller and
    ''' receives DataBuf.Length bytes starting after byte 0, the report ID. With an
    ''' InputReportByteLength of 65, DataBuf may hold at most 64 bytes.
    ''' </summary>
    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean

        Dim BytesRead As Long
        Dim Temp As Byte()

        Dim f As Boolean

        'attempt to grab a device if none is present
        If (Not MyDeviceDetected) And (Not DriveContion) Then
            ' FindTheHid sets MyDeviceDetected itself, so the return value need not be assigned
            ' for the detection to take effect.
            FindTheHid()
        ElseIf (Not MyDeviceDetected) And DriveContion Then
            MyDeviceDetected = FindTheHid()

        End If

        'Returns if the device could not be found

        If (Not MyDeviceDetected) And (Not DriveContion) Then

            ' Shown only when no device has ever been found, and the function then returns False.
            ' When a device was found earlier, detection is tried once more and execution
            ' continues to the read.
            MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(info_Text.错误))
            Exit Function

        ElseIf (Not MyDeviceDetected) And DriveContion Then
            MyDeviceDetected = FindTheHid()
        End If

        Temp = New Byte(0 To Capabilities.InputReportByteLength - 1) {}

        Result = ReadFile(ReadHandle, Temp(0), CLng(Capabilities.InputReportByteLength), BytesRead, HIDOverlapped)

        bAlertable = True
        Result = WaitForSingleObject(EventObject, 200)

        Select Case Result

            Case WAIT_OBJECT_0

                If Temp(1) = Define.YzCode Then
                    Buffer.BlockCopy(Temp, 1, DataBuf, 0, DataBuf.Length)
                    f = True
                End If

            Case WAIT_TIMEOUT

                ' On timeout the pending read is cancelled, so it cannot complete into Temp later,
                ' and the function returns False.
                Result = CancelIo(ReadHandle)
            Case Else


                ' Any other wait result marks the device as lost, so the next call runs FindTheHid
                ' again.
                MyDeviceDetected = False
        End Select


        ' The event is manual-reset, so it is cleared here before the next call waits on it.
        ResetEvent(EventObject)
        Return f


    End Function
    ''' <summary>
    ''' Same sequence as ReadReport, but it waits only 100 ms and accepts any report without
    ''' checking its second byte.
    ''' </summary>
    Public Function ReadReport1(ByRef DataBuf() As Byte) As Boolean

        Dim BytesRead As Long
        Dim Temp As Byte()

        Dim f As Boolean = False
        'attempt to grab a device if none is present
        If (Not MyDeviceDetected) And (Not DriveContion) Then
            FindTheHid()
        ElseIf (Not MyDeviceDetected) And DriveContion Then
            MyDeviceDetected = FindTheHid()

        End If

        'Returns if the device could not be found

        If (Not MyDeviceDetected) And (Not DriveContion) Then


            MsgBox(Info(info_Text.通讯失败), MsgBoxStyle.Exclamation, Info(info_Text.错误))
            Exit Function
        ElseIf (Not MyDeviceDetected) And DriveContion Then
            MyDeviceDetected = FindTheHid()

        End If

        Temp = New Byte(0 To Capabilities.InputReportByteLength - 1) {}

        Result = ReadFile(ReadHandle, Temp(0), CLng(Capabilities.InputReportByteLength), BytesRead, HIDOverlapped)

        bAlertable = True
        Result = WaitForSingleObject(EventObject, 100)

        Select Case Result

            Case WAIT_OBJECT_0

                Buffer.BlockCopy(Temp, 1, DataBuf, 0, DataBuf.Length)
                f = True


                'Data obtained ok

            Case WAIT_TIMEOUT


                Result = CancelIo(ReadHandle)

            Case Else

                MyDeviceDetected = False
        End Select


        ResetEvent(EventObject)
        Return f

    End Function
    ''' <summary>
    ''' Closes the blocking handle and the overlapped read handle opened by FindTheHid. The event
    ''' object and the detection flags are left unchanged.
    ''' </summary>
    Public Sub CloseUsb()

        Result = CloseHandle(HIDHandle)
        Result = CloseHandle(ReadHandle)

    End Sub
    ''' <summary>
    ''' Returns &amp;HFF when WriteFile succeeds. It returns 0 when no device is found or the write
    ''' fails, and a failed write also clears MyDeviceDetected.
    ''' </summary>
    Public Function WriteReport(ByVal OutData() As Byte) As Byte

        Dim BytesWritten As Integer
        Dim Temp As Byte()
        Dim r As Byte = 0
        'attempt to grab a device if none exists
        '插上之后，检测到此设备，如果引起代码错误,则再检测一次USB设备 
        If (Not MyDeviceDetected) And (Not DriveContion) Then
            MyDeviceDetected = FindTheHid()
        ElseIf (Not MyDeviceDetected) And DriveContion Then
            MyDeviceDetected = FindTheHid()

        End If

        If (Not MyDeviceDetected) And (Not DriveContion) Then
            Exit Function

        ElseIf (Not MyDeviceDetected) And DriveContion Then
            MyDeviceDetected = FindTheHid()
        End If

        If MyDeviceDetected Then


            ReDim Temp(0 To Capabilities.OutputReportByteLength - 1)

            ' Byte 0 is report ID 0, and the payload starts at byte 1. OutData may therefore hold
            ' at most OutputReportByteLength - 1 bytes, and the rest of the report stays zero.
            ' With a length of 65, that is up to 64 bytes.
            Temp(0) = 0


            System.Buffer.BlockCopy(OutData, 0, Temp, 1, OutData.Length)

            'Send the Set Report request and data

            BytesWritten = 0

            ' A blocking write on the non-overlapped handle, with 0 passed for the overlapped
            ' pointer. The full report length is sent whatever the size of OutData.
            Result = WriteFile(HIDHandle, Temp(0), CLng(Capabilities.OutputReportByteLength), BytesWritten, 0)

            If Result = 1 Then
                r = &HFF
            Else
                MyDeviceDetected = False
                Exit Function
            End If
        End If
        Return r


    End Function
End Module
