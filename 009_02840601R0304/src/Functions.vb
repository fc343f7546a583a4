' Finds one HID by vendor and product ID, opens handles to it and exchanges command packets with
' it through hid.dll, setupapi.dll, kernel32.dll and user32.dll calls, keeping Form1's connection
' flag, status label and buttons in step. FindTheHid walks the HID device paths, stores the
' matching path on Form1 and opens hidHandle, readHandle and writeHandle. RegisterMyApm registers
' FrmMy for device-change notifications and rechecks whether that path is present, and
' OnDeviceChange reacts when it arrives or is removed. UsbDataIO writes one output report and
' waits up to three seconds for one input report, and GetApmInfo uses it to read the manufacturer,
' product and firmware strings. The handles, Capabilities and Form1.ApmDeviceDetected are shared
' module state, and UsbDataIO reopens the handles whenever readHandle is Nothing, which is the
' state a removal leaves behind.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Environment
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Threading
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices

Partial Module Functions
    ''' <summary>
    ''' Passed to CreateFile for readHandle only, so ReadFile on that handle returns at once and
    ''' completion is signalled through the OVERLAPPED event rather than by blocking.
    ''' </summary>
    Friend Const FILE_FLAG_OVERLAPPED As Integer = &H40000000
    Friend Const WM_DEVICECHANGE As Integer = &H219
    ''' <summary>
    ''' Arrival and remove-complete are the only WParam values OnDeviceChange acts on; any other
    ''' device event passes through with no effect.
    ''' </summary>
    Friend Const DBT_DEVICEARRIVAL As Integer = &H8000
    Friend Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    Friend Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Friend Const FILE_SHARE_READ As Integer = &H1
    Friend Const FILE_SHARE_WRITE As Integer = &H2
    Friend Const OPEN_EXISTING As Integer = 3
    ''' <summary>
    ''' The UI suffix is needed because &amp;H80000000 does not fit a signed Integer and CreateFile
    ''' takes dwDesiredAccess as UInteger; &amp;H40000000 fits and widens without a suffix.
    ''' </summary>
    Friend Const GENERIC_READ As UInteger = &H80000000UI
    Friend Const GENERIC_WRITE As UInteger = &H40000000
    Friend Const DIGCF_PRESENT As Integer = &H2
    Friend Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = &H0
    ''' <summary>
    ''' Declared with the Short suffix and widened to Integer; UsbDataIO compares these against the
    ''' WaitForSingleObject result.
    ''' </summary>
    Friend Const WAIT_OBJECT_0 As Integer = &H0S
    Friend Const WAIT_TIMEOUT As Integer = &H102S
    ' WAIT_TIMEOUT (&H102) : the time-out interval elapsed, 
    'and the object's state is nonsignaled.
    ''' <summary>
    ''' FrmMy's window handle is the recipient registered for device notifications.
    ''' </summary>
    Friend FrmMy As Form1

    ''' <summary>
    ''' Set True by FindTheHid when the matched device refuses a read handle.
    ''' </summary>
    Dim exclusiveAccess As Boolean
    ''' <summary>
    ''' FindTheHid accepts the first enumerated HID whose attributes match both this vendor ID and
    ''' myProductID.
    ''' </summary>
    Public myVendorID As Integer = &H4D8
    Public myProductID As Integer = &HE32
    ''' <summary>
    ''' Its DeviceAttributes structure is the buffer that HidD_GetAttributes fills for each
    ''' candidate device in FindTheHid.
    ''' </summary>
    Public MyHid As New Hid
    ''' <summary>
    ''' Hid.dll imports; each takes the SafeFileHandle returned by CreateFile, and SetLastError lets
    ''' Marshal.GetLastWin32Error report the cause of a False result.
    ''' </summary>
    <DllImport("hid.dll", SetLastError:=True)> Public Function HidD_FlushQueue( _
                ByVal HidDeviceObject As SafeFileHandle) As Boolean
    End Function
    <DllImport("hid.dll", SetLastError:=True)> Public Function HidD_GetNumInputBuffers( _
                ByVal HidDeviceObject As SafeFileHandle, _
                ByRef NumberBuffers As Integer) As Boolean
    End Function
    <DllImport("hid.dll", SetLastError:=True)> Public Function HidD_SetNumInputBuffers( _
                ByVal HidDeviceObject As SafeFileHandle, _
                ByVal NumberBuffers As Integer) As Boolean
    End Function
    <DllImport("hid.dll", SetLastError:=True)> Public Sub HidD_GetHidGuid(ByRef HidGuid As Guid)
    End Sub
    <DllImport("hid.dll", SetLastError:=True)> Public Function HidD_GetAttributes( _
                ByVal HidDeviceObject As SafeFileHandle, _
                ByRef Attributes As HIDD_ATTRIBUTES) As Boolean
    End Function
    ''' <summary>
    ''' The preparsed data pointer returned here must be released with HidD_FreePreparsedData once
    ''' HidP_GetCaps has read it.
    ''' </summary>
    <DllImport("hid.dll", SetLastError:=True)> Public Function HidD_GetPreparsedData( _
                ByVal HidDeviceObject As SafeFileHandle, _
                ByRef PreparsedData As IntPtr) As Boolean
    End Function

    <DllImport("hid.dll", SetLastError:=True)> Public Function HidP_GetCaps( _
                ByVal PreparsedData As IntPtr, _
                ByRef Capabilities As HIDP_CAPS) As Integer
    End Function
    <DllImport("hid.dll", SetLastError:=True)> Public Function HidD_FreePreparsedData( _
                ByVal PreparsedData As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Returning SafeFileHandle means IsInvalid can be tested directly and Close releases the
    ''' handle; a zero access mask opens a device for attribute queries without read or write
    ''' rights.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True, CharSet:=CharSet.Auto)> Public Function CreateFile( ByVal lpFileName As String, ByVal dwDesiredAccess As UInteger, ByVal dwShareMode As Integer, ByVal lpSecurityAttributes As IntPtr, ByVal dwCreationDisposition As Integer, ByVal dwFlagsAndAttributes As Integer, ByVal hTemplateFile As Integer) As SafeFileHandle
    End Function
    <DllImport("kernel32.dll", SetLastError:=True)> Public Function CancelIo( _
        ByVal hFile As SafeFileHandle) As Int32
    End Function
    ''' <summary>
    ''' Called with a byte array and IntPtr lpOverlapped, so writes through this declaration are
    ''' synchronous unless a non-zero overlapped pointer is passed.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)> Public Function WriteFile(ByVal hFile As SafeFileHandle, ByVal lpBuffer() As Byte, ByVal nNumberOfBytesToWrite As Integer, ByRef lpNumberOfBytesWritten As Integer, ByVal lpOverlapped As IntPtr) As Boolean
    End Function
    <DllImport("kernel32.dll", SetLastError:=True, CharSet:=CharSet.Auto)> Public Function CreateEvent( _
        ByVal SecurityAttributes As IntPtr, _
        ByVal bManualReset As Boolean, _
        ByVal bInitialState As Boolean, _
        ByVal lpName As String) As IntPtr
    End Function
    ''' <summary>
    ''' The buffer is an IntPtr rather than a Byte array because an overlapped read can fill it
    ''' after ReadFile returns, so it must be unmanaged memory that the garbage collector cannot
    ''' move.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)> Public Function ReadFile(ByVal hFile As SafeFileHandle, ByVal lpBuffer As IntPtr, ByVal nNumberOfBytesToRead As Integer, ByRef lpNumberOfBytesRead As Integer, ByVal lpOverlapped As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' Used only for the raw event handle in UsbDataIO, which is an IntPtr and not a SafeHandle, so
    ''' it has to be closed by hand.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True)> Private Function CloseHandle(ByVal hObject As IntPtr) As Boolean
    End Function
    <DllImport("kernel32.dll", SetLastError:=True)> Public Function WaitForSingleObject( _
     ByVal hHandle As IntPtr, _
     ByVal dwMilliseconds As Integer) As Integer
    End Function
    ''' <summary>
    ''' With bWait False it only reports the byte count of a finished operation; with bWait True it
    ''' blocks until a cancelled operation has actually ended.
    ''' </summary>
    <DllImport("kernel32.dll", SetLastError:=True, CharSet:=CharSet.Auto)> Public Function GetOverlappedResult(
        ByVal hFile As SafeFileHandle,
        ByVal lpOverlapped As IntPtr,
        ByRef lpNumberOfBytesTransferred As Integer,
        ByVal bWait As Boolean) As Boolean
    End Function
    ''' <summary>
    ''' The device information set returned here stays allocated until SetupDiDestroyDeviceInfoList
    ''' is called, which RegisterMyApm does in its Finally block.
    ''' </summary>
    <DllImport("setupapi.dll", SetLastError:=True, CharSet:=CharSet.Auto)> Public Function SetupDiGetClassDevs( _
        ByRef ClassGuid As Guid, _
        ByVal Enumerator As IntPtr, _
        ByVal hwndParent As IntPtr, _
        ByVal Flags As Int32) As IntPtr
    End Function
    <DllImport("setupapi.dll", SetLastError:=True)> Public Function SetupDiEnumDeviceInterfaces( _
        ByVal DeviceInfoSet As IntPtr, _
        ByVal DeviceInfoData As IntPtr, _
        ByRef InterfaceClassGuid As Guid, _
        ByVal MemberIndex As Int32, _
        ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA) As Boolean
    End Function
    ''' <summary>
    ''' Called twice per interface: first with a null buffer and size 0 to learn RequiredSize, then
    ''' with a buffer of that size to receive the detail data.
    ''' </summary>
    <DllImport("setupapi.dll", CharSet:=CharSet.Auto, SetLastError:=True)> Public Function SetupDiGetDeviceInterfaceDetail( _
        ByVal DeviceInfoSet As IntPtr, _
        ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, _
        ByVal DeviceInterfaceDetailData As IntPtr, _
        ByVal DeviceInterfaceDetailDataSize As Int32, _
        ByRef RequiredSize As Int32, _
        ByVal DeviceInfoData As IntPtr) As Boolean
    End Function
    <DllImport("setupapi.dll", SetLastError:=True)> Public Function SetupDiDestroyDeviceInfoList( _
        ByVal DeviceInfoSet As IntPtr) As Int32
    End Function
    ''' <summary>
    ''' The returned notification handle is what UnregisterDeviceNotification later takes to stop
    ''' the WM_DEVICECHANGE messages.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> Public Function RegisterDeviceNotification( _
        ByVal hRecipient As IntPtr, _
        ByVal NotificationFilter As IntPtr, _
        ByVal Flags As Int32) As IntPtr
    End Function
    <DllImport("user32.dll", SetLastError:=True)> Public Function UnregisterDeviceNotification( _
        ByVal Handle As IntPtr) As Boolean
    End Function
    ''' <summary>
    ''' WParam holds the device event type; the handling runs only when DeviceNameMatch says the
    ''' message concerns the stored ApmDevicePathName, so changes to other devices are ignored.
    ''' Exceptions are reported through DisplayException and then rethrown to the caller.
    ''' </summary>
    Friend Sub OnDeviceChange(ByVal m As Message) ' handles device insertions and removals
        Try
            If m.WParam.ToInt64 = DBT_DEVICEARRIVAL Then
                'some device has been attached, or device configuration has changed
                If DeviceNameMatch(m, Form1.ApmDevicePathName) Then
                    Form1.lstResults.Items.Add("My device attached.")
                    Form1.ToolStripStatusLabel2.Text = "Connected"
                    Form1.ApmDeviceDetected = True
                    Form1.Btn_ReadAPM.Enabled = True
                    Form1.Btn_WriteAPM.Enabled = True
                    ' Reads the manufacturer, product and firmware strings again over freshly
                    ' opened handles, since removal left readHandle as Nothing.
                    GetApmInfo()
                End If
            ElseIf m.WParam.ToInt64 = DBT_DEVICEREMOVECOMPLETE Then
                'a device was removed from the system
                If DeviceNameMatch(m, Form1.ApmDevicePathName) Then
                    Form1.lstResults.Items.Add("My device removed.")
                    Form1.ToolStripStatusLabel2.Text = "Disconnected"
                    Form1.ApmDeviceDetected = False
                    Form1.Btn_ReadAPM.Enabled = False
                    Form1.Btn_WriteAPM.Enabled = False
                    Form1.ApmDeviceManufacturer = ""
                    Form1.ApmDeviceProductName = ""
                    Form1.ApmDeviceProductFirmware = ""
                    ' Setting the handles to Nothing is what makes UsbDataIO reopen all three on
                    ' its next call instead of using handles to a device that is gone.
                    readHandle = Nothing
                    writeHandle = Nothing
                    hidHandle = Nothing
                End If
            End If
        Catch ex As Exception
            DisplayException("OnDeviceChange", ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Sends one command and returns the reply: Nothing if the device is not flagged as detected,
    ''' if a handle is invalid or if either report length is zero; otherwise an array of
    ''' InputReportByteLength bytes, left all zero if the read fails or times out. The output report
    ''' is laid out as byte 0 = report ID 0, byte 1 = ApmCmd, then ApmOptCnt option bytes from byte
    ''' 2; for example ApmCmd 25 with 3 options fills bytes 1 to 4.
    ''' </summary>
    Public Function UsbDataIO(ApmCmd As Byte, ApmOptCnt As Byte, ApmOptAry() As Byte) As Byte()
        'Overlapped structure
        Dim pNativeOverlapped As Threading.NativeOverlapped
        pNativeOverlapped = New Threading.NativeOverlapped()
        Dim eventHandle As IntPtr
        Dim pNativeOverlappedBuffer As IntPtr
        Dim NumberOfBytesRead As Integer
        Dim FlshDatFrStrt As Byte
        Dim UsbOutputBytes() As Byte
        Dim UsbInputBytes() As Byte
        UsbInputBytes = Nothing
        UsbOutputBytes = Nothing
        Try
            ' Checked first so nothing is opened while the form believes the device is absent.
            If Form1.ApmDeviceDetected = False Then
                Return UsbInputBytes
            End If
            'Get input report data
            'Test for valid handle condition
            If readHandle Is Nothing Then
                hidHandle = CreateFile(Form1.ApmDevicePathName, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                If Not (hidHandle.IsInvalid) Then
                    Capabilities = GetDeviceCapabilities(hidHandle)
                    GetInputReportBufferSize()
                    readHandle = CreateFile(Form1.ApmDevicePathName, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
                    ' writeHandle is opened only when readHandle is valid, so when the read open
                    ' fails writeHandle stays Nothing (or holds an earlier handle) and the next
                    ' test decides whether any transfer runs.
                    If Not (readHandle.IsInvalid) Then writeHandle = CreateFile(Form1.ApmDevicePathName, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                End If
            End If
            If readHandle IsNot Nothing And writeHandle IsNot Nothing Then
                If Not readHandle.IsInvalid And Not writeHandle.IsInvalid Then
                    ' Both report lengths come from Capabilities; a zero length means no report of
                    ' that kind exists, so no packet is built.
                    If (Capabilities.OutputReportByteLength > 0) And (Capabilities.InputReportByteLength > 0) Then
                        ' Array.Resize on a Nothing array creates a new zero-filled array, so any
                        ' bytes not set below go out as zeros.
                        Array.Resize(UsbOutputBytes, Capabilities.OutputReportByteLength) 'Output report.
                        Array.Resize(UsbInputBytes, Capabilities.InputReportByteLength)   'Input report.
                        UsbOutputBytes(0) = 0             'Byte 0 is report number to access. No report uses 0, but is placed in the first byte of the buffer anyway.
                        UsbOutputBytes(1) = ApmCmd        'Bits[7:0]: Command [PACKETCODE].
                        If ApmOptCnt > 0 Then
                            ' The options must fit in the report: ApmOptCnt + 2 may not exceed
                            ' OutputReportByteLength, or the index at byte FlshDatFrStrt + 2 runs
                            ' past the array end.
                            For FlshDatFrStrt = 0 To CByte(ApmOptCnt - 1)
                                UsbOutputBytes(FlshDatFrStrt + 2) = ApmOptAry(CInt(FlshDatFrStrt)) 'Resize array byte make zero. Output report byte length has to be bigger than the arrary intransfers.
                            Next FlshDatFrStrt
                        End If
                        'Write the UsbOutputBytes bytes to the device.
                        'Must use .byteLength instead of .size to obtain correct report byte length.
                        Dim WrtRprt As New OutputReportViaInterruptTransfer
                        ' The write goes out before the overlapped read is posted, so the reply is
                        ' read as the next input report after this command.
                        WrtRprt.Write(UsbOutputBytes, writeHandle)
                        'Prepare the structures for Overlapped I/O.
                        PrepareForOverlappedTransfer(pNativeOverlapped, eventHandle)
                        'Get a buffer to store the input data.
                        'The ReadFile function returns immediately, even though the transfer hasn't completed.
                        pNativeOverlappedBuffer = Marshal.AllocHGlobal(UsbInputBytes.Length)  'Allocate memory for the buffer that will receive the input report.
                        ' ReadFile needs the OVERLAPPED structure at a fixed unmanaged address
                        ' that stays valid until the read completes, so it is copied into HGlobal
                        ' memory instead of being passed as a managed value.
                        Dim unmanagedOverlapped As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(pNativeOverlapped))
                        Marshal.StructureToPtr(pNativeOverlapped, unmanagedOverlapped, False)
                        ' A True result means the read finished at once and NumberOfBytesRead
                        ' already holds the count; False means it is pending or failed, and the
                        ' event wait below decides which.
                        Dim result As Boolean = ReadFile(readHandle, pNativeOverlappedBuffer, UsbInputBytes.Length, NumberOfBytesRead, unmanagedOverlapped)
                        If Not result Then
                            ' Waits at most 3000 ms for the event; WAIT_OBJECT_0 means the read
                            ' finished, WAIT_TIMEOUT means no reply came in time, and any other
                            ' value is treated the same as a timeout.
                            Select Case WaitForSingleObject(eventHandle, 3000)
                                Case WAIT_OBJECT_0 'Got Data
                                    result = True
                                    ' bWait False is enough here because the signalled event
                                    ' already shows the read is complete; this call only fetches
                                    ' the byte count.
                                    GetOverlappedResult(readHandle, unmanagedOverlapped, NumberOfBytesRead, False)
                                Case WAIT_TIMEOUT 'Request Timed Out do error handling here Probably means the device was unplugged
                                    ' CancelIo followed by GetOverlappedResult with bWait True
                                    ' makes sure the kernel has stopped using the buffer and
                                    ' OVERLAPPED memory before they are freed further down;
                                    ' freeing them while the read is still pending would let the
                                    ' driver write into released memory.
                                    CancelIo(readHandle)
                                    GetOverlappedResult(readHandle, unmanagedOverlapped, NumberOfBytesRead, True)
                                    If (Not hidHandle.IsInvalid) Then hidHandle.Close()
                                    If (Not readHandle.IsInvalid) Then readHandle.Close()
                                    If (Not writeHandle.IsInvalid) Then writeHandle.Close()
                                    result = False
                                    ' Clearing the flag makes later UsbDataIO calls return Nothing
                                    ' at once until the device is detected again.
                                    Form1.ApmDeviceDetected = False
                                    Form1.ToolStripStatusLabel2.Text = "Disconnected"
                                Case Else
                                    CancelIo(readHandle)
                                    GetOverlappedResult(readHandle, unmanagedOverlapped, NumberOfBytesRead, True)
                                    If (Not hidHandle.IsInvalid) Then hidHandle.Close()
                                    If (Not readHandle.IsInvalid) Then readHandle.Close()
                                    If (Not writeHandle.IsInvalid) Then writeHandle.Close()
                                    result = False
                                    Form1.ApmDeviceDetected = False
                                    Form1.ToolStripStatusLabel2.Text = "Disconnected"
                            End Select
                        End If
                        If result Then
                            ' Only NumberOfBytesRead bytes are copied; for example a 40-byte read
                            ' into a 65-byte input array leaves bytes 40 to 64 at zero.
                            Marshal.Copy(pNativeOverlappedBuffer, UsbInputBytes, 0, NumberOfBytesRead)
                        End If
                        ' Both HGlobal blocks and the event are released on every path that
                        ' reached the read, successful or not, once the read can no longer touch
                        ' them.
                        If unmanagedOverlapped <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(unmanagedOverlapped)
                        End If
                        If pNativeOverlappedBuffer <> IntPtr.Zero Then
                            Marshal.FreeHGlobal(pNativeOverlappedBuffer)
                        End If
                        If eventHandle <> IntPtr.Zero Then CloseHandle(eventHandle)
                    End If
                End If
            End If
            Return UsbInputBytes
        Catch ex As Exception
            ' The exception is shown and then rethrown, so callers such as GetApmInfo see the
            ' failure too.
            DisplayException("GetUsbString", ex)
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Runs four command exchanges in order: command 25 with the fixed manufacturer string as
    ''' option bytes, then 17, 18 and 26 to fetch manufacturer, product and firmware text. Each
    ''' reply is read as byte 2 = character count and the text starting at byte 3, so a count of 5
    ''' takes bytes 3 to 7.
    ''' </summary>
    Public Sub GetApmInfo()
        Dim BytCnt As Byte
        ' Declared with upper bound 64, so it holds 65 bytes; it is reused as the option buffer
        ' for every call, but only the first call sends any of it because the later calls pass a
        ' count of 0.
        Dim ApmComdOut(64) As Byte
        Dim BytIn() As Byte = Nothing
        Dim ManStrng As String = "DORDERIA TECHNOLOGIES"
        ' Len returns an Integer that narrows into a Byte here; the 21-character string fits
        ' easily.
        Dim ManStrngByteCnt As Byte = Len(ManStrng)

        For BytCnt = 1 To ManStrngByteCnt
            ' Mid is 1-based, so character BytCnt goes to array index BytCnt - 1; Asc yields the
            ' character code for the current code page.
            ApmComdOut(CInt(BytCnt - 1)) = Asc(Mid(ManStrng, BytCnt, 1))
        Next BytCnt
        'Erase Manufacturer name
        BytIn = UsbDataIO(25, Len(ManStrng), ApmComdOut)        'Command code 25 packet. Option byte is command length.
        'Get Manufacturer name
        BytIn = UsbDataIO(17, 0, ApmComdOut)        'Command code 17 packet. Option byte is Acknowledge request and Sync. response request. Both Not used.
        ' Only the reply to command 17 decides whether the device is treated as lost; a Nothing
        ' reply from command 25 is discarded without a check.
        If BytIn Is Nothing Then 'No ACK
            MsgBox(Form1.BrandProdCodeName & " Communications Error", MsgBoxStyle.Exclamation, "Error")
            Form1.ApmDeviceDetected = False
            Exit Sub
        End If
        ' A reply must be longer than 3 bytes to hold a count and at least one character; a
        ' manufacturer count of 1 or more is accepted, while the product and firmware blocks below
        ' need a count above 2.
        If BytIn.Length > 3 Then
            If BytIn(2) > 0 Then
                Form1.ApmDeviceManufacturer = ""
                ' The count in byte 2 must not exceed Length - 3, or Chr reads past the reply
                ' array; CByte also fails once 2 + count goes over 255.
                For BytCnt = 3 To CByte(2 + BytIn(2))
                    Form1.ApmDeviceManufacturer = Form1.ApmDeviceManufacturer & Chr(BytIn(BytCnt))
                Next BytCnt
            End If
        End If
        'Erase product name
        'Get product name
        BytIn = UsbDataIO(18, 0, ApmComdOut)        'Command code 18 packet. Option byte is Acknowledge request and Sync. response request. Both Not used.
        ' AndAlso stops the Length test from touching a Nothing reply; in that case the stored
        ' product name keeps its previous value.
        If BytIn IsNot Nothing AndAlso BytIn.Length > 3 Then
            If BytIn(2) > 2 Then
                Form1.ApmDeviceProductName = ""
                For BytCnt = 3 To CByte(2 + BytIn(2))
                    Form1.ApmDeviceProductName = Form1.ApmDeviceProductName & Chr(BytIn(BytCnt))
                Next BytCnt
            End If
        End If
        'Erase firmware product name
        'Get firmware product name
        BytIn = UsbDataIO(26, 0, ApmComdOut)        'Command code 26 packet. Option byte is Acknowledge request and Sync. response request. Both Not used.
        If BytIn IsNot Nothing AndAlso BytIn.Length > 3 Then
            If BytIn(2) > 2 Then
                Form1.ApmDeviceProductFirmware = ""
                For BytCnt = 3 To CByte(2 + BytIn(2))
                    Form1.ApmDeviceProductFirmware = Form1.ApmDeviceProductFirmware & Chr(BytIn(BytCnt))
                Next BytCnt
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enumerates up to 128 HID device paths, opening each without access rights and reading its
    ''' attributes until one matches myVendorID and myProductID. On a match the path is stored in
    ''' Form1.ApmDevicePathName and hidHandle is kept open for the capability query; non-matching
    ''' handles are closed. Returns Form1.ApmDeviceDetected.
    ''' </summary>
    Public Function FindTheHid() As Boolean
        Try
            ' Upper bound 127 gives 128 slots, which caps how many HID paths the loop below can
            ' examine.
            Dim DevicePathName(127) As String
            Dim myGuid As New Guid
            Dim deviceIndex As Integer
            Dim Success As Boolean
            Form1.ApmDeviceDetected = False
            Form1.ToolStripStatusLabel2.Text = "Disconnected"
            'Get the System Hid Guid.
            HidD_GetHidGuid(myGuid)
            'Fill an array with the device path names of all attached HIDs.
            If FindDeviceFromGuid(myGuid, DevicePathName) Then
                deviceIndex = 0
                Form1.ToolStripStatusLabel2.Text = "Disconnected"
                Do
                    'Open the handle without read/write access to enable checking for a device change.
                    hidHandle = CreateFile(DevicePathName(deviceIndex), 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                    If Not (hidHandle.IsInvalid) Then
                        'The returned handle is valid, 
                        'so find out if this is the device we're looking for.
                        'Set the Size property of DeviceAttributes to the number of bytes in the structure.
                        MyHid.DeviceAttributes.Size = Marshal.SizeOf(MyHid.DeviceAttributes)
                        Success = HidD_GetAttributes(hidHandle, MyHid.DeviceAttributes)
                        If (Success) Then
                            ' And evaluates both comparisons, and a match requires both IDs to be
                            ' equal.
                            If MyHid.DeviceAttributes.VendorID = myVendorID And MyHid.DeviceAttributes.ProductID = myProductID Then
                                Form1.lstResults.Items.Add("Device detected:")
                                Form1.lstResults.Items.Add("  Vendor ID= " & Hex(MyHid.DeviceAttributes.VendorID))
                                Form1.lstResults.Items.Add("  Product ID = " & Hex(MyHid.DeviceAttributes.ProductID))
                                Form1.lstResults.Items.Add("  Version Number = " & Hex(MyHid.DeviceAttributes.VersionNumber))
                                'Both the Vendor ID and Product ID match.
                                Form1.ApmDeviceDetected = True
                                Form1.ToolStripStatusLabel2.Text = "Connected"
                                Form1.ApmDevicePathName = DevicePathName(deviceIndex)
                            Else
                                Form1.ApmDeviceDetected = False
                                hidHandle.Close()
                            End If
                        Else
                            Form1.ApmDeviceDetected = False
                            hidHandle.Close()
                        End If
                    End If
                    ' The loop ends at the first match or after index 127, when deviceIndex
                    ' reaches DevicePathName.Length.
                    deviceIndex = deviceIndex + 1
                Loop Until Form1.ApmDeviceDetected Or deviceIndex = DevicePathName.Length
            End If
            If Form1.ApmDeviceDetected Then
                ' hidHandle still belongs to the matched device here because the loop exits
                ' straight after the match without closing it.
                Capabilities = GetDeviceCapabilities(hidHandle)
                ' Success holds the HidD_GetAttributes result of the matched device, and a match
                ' can only be found when that call succeeded, so this branch always runs after a
                ' match.
                If Success Then ' We can get the Data Now..
                    'Set the size of the Input report buffer. 
                    GetInputReportBufferSize()
                    'Get handles to use in requesting Input and Output reports.
                    readHandle = CreateFile(Form1.ApmDevicePathName, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
                    ' An invalid read handle means the device could be found but not opened for
                    ' reading, so writeHandle is never opened on this path and exclusiveAccess
                    ' records the case.
                    If (readHandle.IsInvalid) Then
                        'The device is probably a system device
                        exclusiveAccess = True
                        Form1.lstResults.Items.Add("The device is a system device.")
                        Form1.lstResults.Items.Add("Windows 2000 and Windows XP obtain exclusive access to Input and Output reports for this devices.")
                        Form1.lstResults.Items.Add("Applications can access Feature reports only.")
                    Else
                        'Successful completion.
                        writeHandle = CreateFile(Form1.ApmDevicePathName, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                        ' Flushing right after opening discards any input reports already
                        ' buffered, so the first read gets a reply to a command sent afterwards.
                        FlushQueue(readHandle)
                    End If
                End If
            Else
                Form1.lstResults.Items.Add("Device not found.")
            End If
            Return Form1.ApmDeviceDetected
        Catch ex As Exception
            DisplayException("FindTheHid", ex)
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Clears the connection state, registers FrmMy's window for HID device-change notifications,
    ''' then enumerates present HID interfaces through SetupAPI and marks the device detected if one
    ''' has the stored ApmDevicePathName, reading its strings through GetApmInfo. The status label
    ''' and result list reflect the outcome either way.
    ''' </summary>
    Public Function RegisterMyApm() As Boolean
        'Checks for a device change.
        Try
            Form1.ApmDeviceDetected = False
            Form1.ToolStripStatusLabel2.Text = "Disconnected"
            Form1.Btn_ReadAPM.Enabled = False
            Form1.Btn_WriteAPM.Enabled = False
            Dim myGuid As Guid
            ' Request to receive a notification about change in the HID interface.
            HidD_GetHidGuid(myGuid)

            ' Registration uses FrmMy.Handle, so WM_DEVICECHANGE messages go to that window, and
            ' the returned handle is kept in deviceNotificationHandle.
            RegisterForDeviceNotifications(Form1.ApmDevicePathName, FrmMy.Handle, myGuid, deviceNotificationHandle)

            ' Get the device interface details.

            Dim deviceInfoSet As IntPtr = IntPtr.Zero
            Dim deviceInterfaceDetailData As IntPtr = IntPtr.Zero

            Try
                Dim result As Boolean
                Dim strSysName As String
                Dim MemberIdx As Int32
                Dim RequiredSize As Int32
                Dim deviceInterfaceData As SP_DEVICE_INTERFACE_DATA

                ' DIGCF_PRESENT limits the set to devices currently attached, so a stored path
                ' that is no longer plugged in is never matched.
                deviceInfoSet = SetupDiGetClassDevs(myGuid, IntPtr.Zero, IntPtr.Zero, DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE)
                MemberIdx = 0
                ' cbSize must be set before SetupDiEnumDeviceInterfaces or the call rejects the
                ' structure.
                deviceInterfaceData.cbSize = Marshal.SizeOf(deviceInterfaceData)

                Do
                    ' Returns False once MemberIdx passes the last interface, which ends the loop
                    ' through the Exit Do below.
                    result = SetupDiEnumDeviceInterfaces(deviceInfoSet, IntPtr.Zero, myGuid, MemberIdx, deviceInterfaceData)

                    If Not (result) Then
                        Exit Do
                    End If

                    ' A valid device interface was returned. No error has occurred.
                    ' First call is just to get the required buffer size for the call which gets the details.

                    SetupDiGetDeviceInterfaceDetail(deviceInfoSet, deviceInterfaceData, IntPtr.Zero, 0, RequiredSize, IntPtr.Zero)

                    'Allocate memory for the SP_DEVICE_INTERFACE_DETAIL_DATA structure using the returned buffer size.
                    deviceInterfaceDetailData = Marshal.AllocHGlobal(RequiredSize)

                    ' Store cbSize in the first bytes of the array. The number of bytes varies with 32- and 64-bit systems. 
                    Marshal.WriteInt32(deviceInterfaceDetailData, CInt(Convert.ToInt64(IIf(IntPtr.Size = 4, 4 + Marshal.SystemDefaultCharSize, 8))))

                    ' get the interface detail
                    SetupDiGetDeviceInterfaceDetail(deviceInfoSet, deviceInterfaceData, deviceInterfaceDetailData, RequiredSize, RequiredSize, IntPtr.Zero)

                    ' Skip over cbsize (4 bytes) to get the address of the devicePathName.
                    Dim pdevicePathName As New IntPtr(deviceInterfaceDetailData.ToInt64 + 4)
                    ' Get the String containing the devicePathName.
                    strSysName = Marshal.PtrToStringAuto(pdevicePathName)

                    ' The comparison is exact string equality with the path FindTheHid stored, so
                    ' a path that differs in any character counts as a different device.
                    If Form1.ApmDevicePathName = strSysName Then
                        Form1.ApmDeviceDetected = True
                        Form1.Btn_ReadAPM.Enabled = True
                        Form1.Btn_WriteAPM.Enabled = True
                        GetApmInfo()
                    End If

                    MemberIdx = MemberIdx + 1

                Loop Until result = False 'If we did not get anymore valid interfaces,
                'SetupDiEnumDeviceInterfaces will return false.
            Catch ex As Exception
                ' Rethrowing here still runs the Finally block before the outer handler reports
                ' the error.
                Throw
            Finally
                ' Free the memory allocated previously by AllocHGlobal.

                If (deviceInterfaceDetailData <> IntPtr.Zero) Then
                    Marshal.FreeHGlobal(deviceInterfaceDetailData)
                End If
                If (deviceInfoSet <> IntPtr.Zero) Then
                    SetupDiDestroyDeviceInfoList(deviceInfoSet)
                End If
            End Try
            If Not Form1.ApmDeviceDetected Then
                Form1.ToolStripStatusLabel2.Text = "Disconnected"
                Form1.lstResults.Items.Add("My device removed.")
            Else
                Form1.ToolStripStatusLabel2.Text = "Connected"
                Form1.lstResults.Items.Add("My device attached.")
            End If
        Catch ex As Exception
            DisplayException("RegisterMyApm", ex)
            Throw
        End Try
    End Function
End Module
