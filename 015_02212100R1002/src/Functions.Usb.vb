Option Explicit On

Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32.SafeHandles

Partial Module Functions

    ' General Constants
    Friend Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = 0 ' receives a window handle in the registration buffer
    Friend Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5
    Friend Const DBT_DEVICEARRIVAL As Integer = &H8000 ' device has been connected
    Friend Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004 ' device has been removed
    Friend Const DIGCF_PRESENT As Integer = 2
    Friend Const DIGCF_DEVICEINTERFACE As Integer = &H10
    Friend Const FILE_FLAG_OVERLAPPED As Integer = &H40000000 ' Overlapped access.
    Friend Const FILE_SHARE_READ As Integer = 1
    Friend Const FILE_SHARE_WRITE As Integer = 2
    Friend Const GENERIC_READ As UInt32 = &H80000000UI
    Friend Const GENERIC_WRITE As UInt32 = &H40000000
    Friend Const OPEN_EXISTING As Integer = 3
    Friend Const WAIT_OBJECT_0 As Integer = 0
    Friend Const WAIT_TIMEOUT As Integer = &H102
    Friend Const WM_DEVICECHANGE As Integer = &H219
    Private readHandle As SafeFileHandle
    Private writeHandle As SafeFileHandle
    Friend FrmMy As Form1

    Private hidHandle As SafeFileHandle

    ' Receives a handle to the device's registration buffer.
    Private deviceNotificationHandle As IntPtr

    Private exclusiveAccess As Boolean

    Public Capabilities As HIDP_CAPS

    ' HID API Calls

    ' from hidsdi.h and hidpi.h
    Public Declare Function HidD_FlushQueue Lib "hid.dll" (ByVal HidDeviceObject As SafeFileHandle) As Boolean
    Public Declare Function HidD_GetNumInputBuffers Lib "hid.dll" (ByVal HidDeviceObject As SafeFileHandle, _
     ByRef NumberBuffers As Integer) As Boolean
    Public Declare Function HidD_SetNumInputBuffers Lib "hid.dll" (ByVal HidDeviceObject As SafeFileHandle, _
     ByVal NumberBuffers As Integer) As Boolean
    Public Declare Sub HidD_GetHidGuid Lib "hid.dll" (ByRef HidGuid As Guid)
    Public Declare Function HidD_GetAttributes Lib "hid.dll" (ByVal HidDeviceObject As SafeFileHandle, _
     ByRef Attributes As HIDD_ATTRIBUTES) As Boolean
    Public Declare Function HidD_GetPreparsedData Lib "hid.dll" (ByVal HidDeviceObject As SafeFileHandle, _
     ByRef PreparsedData As IntPtr) As Boolean
    Public Declare Function HidP_GetCaps Lib "hid.dll" (ByVal PreparsedData As IntPtr, ByRef Capabilities As HIDP_CAPS) As Integer
    Public Declare Function HidD_FreePreparsedData Lib "hid.dll" (ByVal PreparsedData As IntPtr) As Boolean

    ' from kernel32
    Public Declare Auto Function CreateFile Lib "kernel32.dll" ( _
     ByVal lpFileName As String, _
     ByVal dwDesiredAccess As UInt32, _
     ByVal dwShareMode As Integer, _
     ByVal lpSecurityAttributes As IntPtr, _
     ByVal dwCreationDisposition As Integer, _
     ByVal dwFlagsAndAttributes As Integer, _
     ByVal hTemplateFile As Integer) _
     As SafeFileHandle

    Public Declare Function CancelIo Lib "kernel32.dll" (ByVal hFile As SafeFileHandle) As Integer

    Public Declare Function WriteFile Lib "kernel32.dll" (ByVal hFile As SafeFileHandle, _
     ByVal lpBuffer As Byte(), _
     ByVal nNumberOfBytesToWrite As Integer, _
     ByRef lpNumberOfBytesWritten As Integer, _
     ByVal lpOverlapped As IntPtr) As Boolean

    Public Declare Auto Function CreateEvent Lib "kernel32.dll" ( _
     ByVal SecurityAttributes As IntPtr, _
     ByVal bManualReset As Boolean, _
     ByVal bInitialState As Boolean, _
     ByVal lpName As String) _
     As IntPtr

    ' Used with overlapped ReadFile.
    Public Declare Function ReadFile Lib "kernel32.dll" (ByVal hFile As SafeFileHandle, _
     ByVal lpBuffer As IntPtr, _
     ByVal nNumberOfBytesToRead As Integer, _
     ByRef lpNumberOfBytesRead As Integer, _
     ByVal lpOverlapped As IntPtr) As Boolean

    Private Declare Function CloseHandle Lib "kernel32.dll" (ByVal hObject As IntPtr) As Boolean

    Public Declare Function WaitForSingleObject Lib "kernel32.dll" (ByVal hHandle As IntPtr, _
     ByVal dwMilliseconds As Integer) _
     As Integer

    Public Declare Auto Function GetOverlappedResult Lib "kernel32.dll" (ByVal hFile As SafeFileHandle, _
     ByVal lpOverlapped As IntPtr, _
     ByRef lpNumberOfBytesTransferred As Integer, _
     ByVal bWait As Boolean) As Boolean

    ' Additional API calls, not used by the HID API

    Public Declare Auto Function SetupDiGetClassDevs Lib "setupapi.dll" ( _
     ByRef ClassGuid As Guid, _
     ByVal Enumerator As IntPtr, _
     ByVal hwndParent As IntPtr, _
     ByVal Flags As Integer) _
     As IntPtr

    Public Declare Function SetupDiEnumDeviceInterfaces Lib "setupapi.dll" (ByVal DeviceInfoSet As IntPtr, _
     ByVal DeviceInfoData As IntPtr, _
     ByRef InterfaceClassGuid As Guid, _
     ByVal MemberIndex As Integer, _
     ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA) _
     As Boolean

    Public Declare Auto Function SetupDiGetDeviceInterfaceDetail Lib "setupapi.dll" ( _
     ByVal DeviceInfoSet As IntPtr, _
     ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, _
     ByVal DeviceInterfaceDetailData As IntPtr, _
     ByVal DeviceInterfaceDetailDataSize As Integer, _
     ByRef RequiredSize As Integer, _
     ByVal DeviceInfoData As IntPtr) _
     As Boolean

    Public Declare Function SetupDiDestroyDeviceInfoList Lib "setupapi.dll" (ByVal DeviceInfoSet As IntPtr) As Integer

    ' Flags indicates the type of handle passed in hRecipient
    Public Declare Auto Function RegisterDeviceNotification Lib "user32.dll" (ByVal hRecipient As IntPtr, _
     ByVal NotificationFilter As IntPtr, _
     ByVal Flags As Integer) _
     As IntPtr

    ' to unregister for device notifications.
    Public Declare Function UnregisterDeviceNotification Lib "user32.dll" (ByVal Handle As IntPtr) As Boolean

    ' Used to pass messages from a worker thread to the textbox on the main form.
    Public Delegate Sub MarshalToForm(ByVal action As String, ByVal textToAdd As String)
    ' So the event-handling procedure can call a procedure that runs in the main form's thread.
    Private Delegate Sub ReadInputReportDelegate(ByVal hidHandle As SafeFileHandle, _
     ByVal readHandle As SafeFileHandle, _
     ByVal writeHandle As SafeFileHandle, _
     ByRef myDeviceDetected As Boolean, _
     ByRef readBuffer As Byte(), _
     ByRef success As Boolean)

    Public myVendorID As Integer = &H4D8
    Public myProductID As Integer = &HE42
    Public MyHid As Hid = New Hid


    Friend Structure HIDD_ATTRIBUTES
        Friend Size As Integer
        Friend VendorID As UInt16
        Friend ProductID As UInt16
        Friend VersionNumber As UInt16
    End Structure

    Friend Structure HIDP_CAPS
        Friend Usage As Short
        Friend UsagePage As Short
        Friend InputReportByteLength As Short
        Friend OutputReportByteLength As Short
        Friend FeatureReportByteLength As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> Public Reserved() As Short
        Friend NumberLinkCollectionNodes As Short
        Friend NumberInputButtonCaps As Short
        Friend NumberInputValueCaps As Short
        Friend NumberInputDataIndices As Short
        Friend NumberOutputButtonCaps As Short
        Friend NumberOutputValueCaps As Short
        Friend NumberOutputDataIndices As Short
        Friend NumberFeatureButtonCaps As Short
        Friend NumberFeatureValueCaps As Short
        Friend NumberFeatureDataIndices As Short
    End Structure

    Friend Structure SP_DEVICE_INTERFACE_DATA
        Friend cbSize As Integer
        Friend InterfaceClassGuid As Guid
        Friend Flags As Integer
        Friend Reserved As IntPtr
    End Structure


    ' from dbt.h

    <StructLayout(LayoutKind.Sequential)> _
    Friend Class DEV_BROADCAST_HDR
        Friend dbch_size As Integer
        Friend dbch_devicetype As Integer
        Friend dbch_reserved As Integer
    End Class

    <StructLayout(LayoutKind.Sequential)> _
    Friend Class DEV_BROADCAST_DEVICEINTERFACE
        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        Friend dbcc_classguid As Guid
        Friend dbcc_name As Int16
    End Class

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Friend Class DEV_BROADCAST_DEVICEINTERFACE_1
        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        <MarshalAs(UnmanagedType.ByValArray, ArraySubType:=UnmanagedType.U1, SizeConst:=16)> Friend dbcc_classguid() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Friend dbcc_name() As Char
    End Class


    Friend MustInherit Class ReportOut

        Friend MustOverride Function Write(ByVal reportBuffer As Byte(), ByVal deviceHandle As SafeFileHandle) As Boolean

    End Class

    'This class writes a report to the device using interrupt transfers
    Public Class OutputReportViaInterruptTransfer
        Inherits ReportOut

        Friend Overrides Function Write(ByVal outputReportBuffer As Byte(), ByVal writeHandle As SafeFileHandle) As Boolean

            Dim numberOfBytesWritten As Integer = 0

            Try

                Dim success As Boolean = WriteFile(writeHandle, outputReportBuffer, outputReportBuffer.Length, numberOfBytesWritten, IntPtr.Zero)

                If (Not success) AndAlso (Not writeHandle.IsInvalid) Then
                    writeHandle.Close()
                End If

                Write = success

            Catch ex As Exception
                DisplayException("Write", ex)
                Throw
            End Try

        End Function

    End Class

    Friend MustInherit Class ReportIn

        Friend MustOverride Sub Read(ByVal hidHandle As SafeFileHandle, _
         ByVal readHandle As SafeFileHandle, _
         ByVal writeHandle As SafeFileHandle, _
         ByRef myDeviceDetected As Boolean, _
         ByRef readBuffer As Byte(), _
         ByRef success As Boolean)

    End Class

    Public Class InputReportViaInterruptTransfer
        Inherits ReportIn

        Public Sub CancelTransfer(ByVal hidHandle As SafeFileHandle, _
         ByVal readHandle As SafeFileHandle, _
         ByVal writeHandle As SafeFileHandle, _
         ByVal eventObject As IntPtr)

            ' Cancel a pending read and close the handles.

            Try
                CancelIo(readHandle)

                If Not (hidHandle.IsInvalid) Then
                    hidHandle.Close()
                End If

                If Not (readHandle.IsInvalid) Then
                    readHandle.Close()
                End If

                If Not (writeHandle.IsInvalid) Then
                    writeHandle.Close()
                End If

            Catch ex As Exception
                DisplayException("CancelTransfer", ex)
                Throw
            End Try

        End Sub

        Friend Overrides Sub Read(ByVal hidHandle As SafeFileHandle, _
         ByVal readHandle As SafeFileHandle, _
         ByVal writeHandle As SafeFileHandle, _
         ByRef myDeviceDetected As Boolean, _
         ByRef inputReportBuffer As Byte(), _
         ByRef success As Boolean)

            Dim eventObject As IntPtr
            Dim hidOverlapped As New NativeOverlapped
            Dim nonManagedBuffer As IntPtr
            Dim nonManagedOverlapped As IntPtr
            Dim numberOfBytesRead As Integer

            Try
                PrepareForOverlappedTransfer(hidOverlapped, eventObject)

                ' Allocate memory for the unmanaged Input Report buffer and the overlapped structure.
                nonManagedBuffer = Marshal.AllocHGlobal(inputReportBuffer.Length)
                nonManagedOverlapped = Marshal.AllocHGlobal(Marshal.SizeOf(hidOverlapped))
                Marshal.StructureToPtr(hidOverlapped, nonManagedOverlapped, False)

                success = ReadFile(readHandle, nonManagedBuffer, inputReportBuffer.Length, numberOfBytesRead, nonManagedOverlapped)

                If Not success Then

                    ' Wait for the read or a timeout.
                    Select Case WaitForSingleObject(eventObject, 3000)
                        Case WAIT_OBJECT_0
                            success = True
                            GetOverlappedResult(readHandle, nonManagedOverlapped, numberOfBytesRead, False)

                        Case WAIT_TIMEOUT
                            ' The read operation has timed out.
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False
                            Form1.ToolStripStatusLabel2.Text = "Disconnected"

                        Case Else
                            ' Something went wrong. Cancel the read.
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False
                            Form1.ToolStripStatusLabel2.Text = "Disconnected"
                    End Select

                End If

                If success Then
                    ' Copy the report data to the managed buffer.
                    Marshal.Copy(nonManagedBuffer, inputReportBuffer, 0, numberOfBytesRead)
                End If

            Catch ex As Exception
                DisplayException("Read", ex)
                Throw
            Finally
                ' Free the unmanaged memory.
                If nonManagedOverlapped <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(nonManagedOverlapped)
                End If
                If nonManagedBuffer <> IntPtr.Zero Then
                    Marshal.FreeHGlobal(nonManagedBuffer)
                End If
            End Try

        End Sub

    End Class


    Public Sub AccessForm(ByVal action As String, ByVal formText As String)

        ' This routine is called to assure running on the main thread of the form's message loop.
        ' The action selects what to do with the text passed in.

        Try

            Select Case action
                Case "AddItemToListBox"
                    Form1.lstResults.Items.Add(formText)
                Case Else
            End Select

        Catch ex As Exception
            DisplayException("AccessForm", ex)
            Throw
        End Try

    End Sub

    Friend Function DeviceNameMatch(ByVal m As Message, ByVal mydevicePathName As String) As Boolean

        ' A Message object contains these values:
        ' M.Msg stores the type of message (such as WM_DEVICECHANGE) in the form of an Integer variable.
        ' For WM_DEVICECHANGE, lParam may point to a DEV_BROADCAST_HDR structure.

        Try

            Dim stringSize As Integer
            Dim devBroadcastDeviceInterface As New DEV_BROADCAST_DEVICEINTERFACE_1
            Dim devBroadcastHeader As New DEV_BROADCAST_HDR

            ' Marshal the DEV_BROADCAST_HDR structure to see if it's
            ' a DBT_DEVTYP_DEVICEINTERFACE structure.
            Marshal.PtrToStructure(m.LParam, devBroadcastHeader)

            If (devBroadcastHeader.dbch_devicetype = DBT_DEVTYP_DEVICEINTERFACE) Then

                ' The dbch_devicetype parameter indicates that the event applies to a device interface.
                ' So the structure in LParam is actually a DEV_BROADCAST_DEVICEINTERFACE structure, 
                ' which begins with a DEV_BROADCAST_HDR.

                ' Obtain the number of characters in the name.
                stringSize = Convert.ToInt64((devBroadcastHeader.dbch_size - 32) / 2)

                ' Resize the char array to account for the characters in the name.
                Array.Resize(devBroadcastDeviceInterface.dbcc_name, stringSize)

                ' Marshal data from the unmanaged block pointed to by m.LParam 
                ' to the managed object devBroadcastDeviceInterface.
                Marshal.PtrToStructure(m.LParam, devBroadcastDeviceInterface)

                ' Compare the structure's name member with the device path name.
                If (String.Compare(New String(devBroadcastDeviceInterface.dbcc_name, 0, stringSize), mydevicePathName, True) = 0) Then
                    DeviceNameMatch = True
                Else
                    DeviceNameMatch = False
                End If

            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Function UsbDataIO(ByVal ApmCmd As Byte, ByVal ApmOptCnt As Byte, ByVal ApmOptAry() As Byte) As Byte()

        Dim eventObject As IntPtr
        Dim numberOfBytesRead As Integer
        Dim inputReportBuffer As Byte() = Nothing
        Dim outputReportBuffer As Byte() = Nothing

        Dim hidOverlapped As New NativeOverlapped

        Try

            ' If the device isn't detected, don't try this
            If ApmDeviceDetected = False Then

                UsbDataIO = inputReportBuffer

            Else

                ' Only continues if ApmDeviceDetected True

                If readHandle Is Nothing Then

                    ' HID handles aren't shared, so it's important to have separate handles for each instance of the device.
                    hidHandle = CreateFile(ApmDevicePathName, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                        IntPtr.Zero, OPEN_EXISTING, 0, 0)

                    If Not (hidHandle.IsInvalid) Then

                        '   Retrieve a device's Input and Output report byte lengths and other information.

                        Capabilities = GetDeviceCapabilities(hidHandle)

                        ' Get the Input Report buffer size.

                        GetInputReportBufferSize()


                        readHandle = CreateFile(ApmDevicePathName, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                            IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)

                        ' Create a second handle necessary for writing to some devices.
                        If Not (readHandle.IsInvalid) Then

                            writeHandle = CreateFile(ApmDevicePathName, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                IntPtr.Zero, OPEN_EXISTING, 0, 0)

                        End If

                    End If

                End If ' readHandle Is Nothing

                ' Don't access the device if the handles are invalid.
                If (Not readHandle Is Nothing And Not writeHandle Is Nothing) AndAlso (Not readHandle.IsInvalid And Not writeHandle.IsInvalid) Then


                    If ((Capabilities.OutputReportByteLength > 0) And (Capabilities.InputReportByteLength > 0)) Then

                        ' Set the size of the Output and Input report buffers.

                        Array.Resize(outputReportBuffer, Capabilities.OutputReportByteLength)
                        Array.Resize(inputReportBuffer, Capabilities.InputReportByteLength)


                        outputReportBuffer(0) = 0
                        outputReportBuffer(1) = ApmCmd


                        If (ApmOptCnt > 0) Then
                            Dim LP3 As Byte
                            For LP3 = 0 To (ApmOptCnt - 1)
                                outputReportBuffer(LP3 + 2) = ApmOptAry(LP3)
                            Next LP3
                        End If

                        '   Send an Output report.

                        Dim myOutputReports As New OutputReportViaInterruptTransfer

                        myOutputReports.Write(outputReportBuffer, writeHandle)

                        PrepareForOverlappedTransfer(hidOverlapped, _
                             eventObject)

                        ' Allocate memory for the unmanaged Input Report buffer.

                        Dim unmanagedInputBuffer As IntPtr = Marshal.AllocHGlobal(inputReportBuffer.Length)
                        ' Allocate memory for the unmanaged overlapped structure.

                        Dim unmanagedOverlapped As IntPtr = Marshal.AllocHGlobal(Marshal.SizeOf(hidOverlapped))

                        ' Save a copy of the overlapped structure in the unmanaged memory.

                        Marshal.StructureToPtr(hidOverlapped, unmanagedOverlapped, False)

                        '   ReadFile can be synchronous or asynchronous (overlapped).

                        Dim result As Boolean = ReadFile(readHandle, unmanagedInputBuffer, _
                            inputReportBuffer.Length, numberOfBytesRead, unmanagedOverlapped)

                        '   Wait for read or error.

                        If Not (result) Then

                            Select Case WaitForSingleObject(eventObject, 3000)
                                Case (WAIT_OBJECT_0)

                                    '   Status becomes True if a report is read in the allotted time and
                                    '   False if the time is exceeded.
                                    result = True

                                    ' Read the report.

                                    GetOverlappedResult(readHandle, unmanagedOverlapped, _
                                        numberOfBytesRead, False)
                                Case (WAIT_TIMEOUT)

                                    ' The Read operation has timed out.

                                    ' End the Read operation:

                                    CancelIo(readHandle)
                                    GetOverlappedResult(readHandle, unmanagedOverlapped, numberOfBytesRead, True)

                                    If Not (hidHandle.IsInvalid) Then

                                        hidHandle.Close()

                                    End If

                                    If Not (readHandle.IsInvalid) Then

                                        readHandle.Close()

                                    End If

                                    If Not (writeHandle.IsInvalid) Then

                                        writeHandle.Close()

                                    End If

                                    result = False
                                    ApmDeviceDetected = False

                                    Form1.ToolStripStatusLabel2.Text = "Disconnected"
                                Case Else

                                    ' Something went wrong. Cancel the read.

                                    ' End the Read operation:

                                    CancelIo(readHandle)
                                    GetOverlappedResult(readHandle, unmanagedOverlapped, numberOfBytesRead, True)

                                    If Not (hidHandle.IsInvalid) Then

                                        hidHandle.Close()

                                    End If

                                    If Not (readHandle.IsInvalid) Then

                                        readHandle.Close()

                                    End If

                                    If Not (writeHandle.IsInvalid) Then

                                        writeHandle.Close()

                                    End If

                                    result = False
                                    ApmDeviceDetected = False
                                    Form1.ToolStripStatusLabel2.Text = "Disconnected"
                            End Select
                        End If

                        ' Get the report data.

                        If result Then

                            Marshal.Copy(unmanagedInputBuffer, inputReportBuffer, 0, numberOfBytesRead)


                        End If

                        If unmanagedOverlapped <> IntPtr.Zero Then

                            ' Free the unmanaged memory that you allocated earlier.

                            Marshal.FreeHGlobal(unmanagedOverlapped)

                        End If

                        If unmanagedInputBuffer <> IntPtr.Zero Then

                            ' Free the unmanaged memory that you allocated earlier.

                            Marshal.FreeHGlobal(unmanagedInputBuffer)

                        End If

                        If eventObject <> IntPtr.Zero Then CloseHandle(eventObject)


                    End If 'Capabilities.OutputReportByteLength > 0) And (Capabilities.InputReportByteLength > 0

                End If 'handles valid

            End If 'ApmDeviceDetected = False

            UsbDataIO = inputReportBuffer

        Catch ex As Exception
            DisplayException("GetUsbString", ex)
            Throw
        End Try
    End Function


    Friend Sub OnDeviceChange(ByVal m As Message)
        Try
            Select Case m.WParam.ToInt64
                Case DBT_DEVICEARRIVAL

                    If (DeviceNameMatch(m, Form1.ApmDevicePathName)) Then

                        Form1.lstResults.Items.Add("My device attached.")
                        Form1.ToolStripStatusLabel2.Text = "Connected"
                        ApmDeviceDetected = True
                        Form1.LoadToolStripMenuItem.Enabled = True
                        Form1.SaveToolStripMenuItem1.Enabled = True
                        GetApmInfo()


                    End If

                Case DBT_DEVICEREMOVECOMPLETE
                    ' If WParam contains DBT_DEVICEREMOVECOMPLETE, a device has been removed.

                    If DeviceNameMatch(m, Form1.ApmDevicePathName) Then
                        Form1.lstResults.Items.Add("My device removed.")
                        Form1.ToolStripStatusLabel2.Text = "Disconnected"
                        ApmDeviceDetected = False
                        Form1.LoadToolStripMenuItem.Enabled = False
                        Form1.SaveToolStripMenuItem1.Enabled = False
                        ApmDeviceManufacturer = ""
                        ApmDeviceProductName = ""
                        ApmDeviceProductFirmware = ""

                        readHandle = Nothing
                        writeHandle = Nothing
                        hidHandle = Nothing

                    End If

            End Select

        Catch ex As Exception
            DisplayException("OnDeviceChange", ex)
            Throw
        End Try

    End Sub

    Private Sub GetInputReportData(ByVal ar As IAsyncResult)
        ' The BeginInvoke delegates call this procedure when a read has completed.
        Dim readBuffer As Byte() = Nothing
        Dim success As Boolean

        Try
            Dim myAsyncDelegate As ReadInputReportDelegate = CType(ar.AsyncState, ReadInputReportDelegate)

            '  If the read operation is complete and successful, display the result.
            myAsyncDelegate.EndInvoke(Form1.ApmDeviceDetected, readBuffer, success, ar)

            If (ar.IsCompleted And success) Then

                ' Show the result.
                Form1.MyMarshalToForm("AddItemToListBox", "An Input report has been read.")

                '   Show the report ID.
                Form1.MyMarshalToForm("AddItemToListBox", " Input Report ID: " + String.Format("{0:X2} ", readBuffer(0)))


                Form1.MyMarshalToForm("AddItemToListBox", " Input Report Data:")

                ' Show the data that was read.
                Dim name As String = ""
                Dim worktext As String = ""

                Dim LPTemp As Integer
                For LPTemp = 1 To UBound(readBuffer)
                    name = name & Chr(readBuffer(LPTemp))
                Next LPTemp

                worktext = name

                Form1.MyMarshalToForm("AddItemToListBox", worktext)

            Else

                Form1.MyMarshalToForm("AddItemToListBox", "The attempt to read an Input report has failed.")

            End If
            '   Ensure that the last line shows.


            Form1.MyMarshalToForm("ScrollToBottomOfListBox", "")

            'Enable Buttons Again
            Form1.MyMarshalToForm("EnableCmdOnce", "")

        Catch ex As Exception
            DisplayException("GetInputReportData", ex)
            Throw
        End Try
    End Sub

    Public Sub GetApmInfo()

        Dim LP As Byte
        Dim Buff1(64) As Byte
        Dim Buff2() As Byte = Nothing

        Dim WriteTemp As String
        Dim LenTemp As Byte

        'Identify Device
        WriteTemp = "DORDERIA TECHNOLOGIES"
        LenTemp = CByte(Len(WriteTemp))
        For LP = 1 To LenTemp
            Buff1(LP - 1) = CByte(Asc(Mid(WriteTemp, LP, 1)))
        Next LP

        Buff2 = UsbDataIO(&H19, CByte(Len(WriteTemp)), Buff1)

        '***************************************************************************
        'Send Request Manufacturer, Product, Firmware

        Buff2 = UsbDataIO(&H11, 0, Buff1)

        'Get Parm Request (Manufacturer ID)


        '***************************************************************************
        If Buff2 Is Nothing Then
            MsgBox(BrandProdCodeName + " Communications Error", MsgBoxStyle.Exclamation, "Error")
            ApmDeviceDetected = False
            Exit Sub
        End If
        '***************************************************************************

        If Buff2.Length > 3 Then
            If (Buff2(2) > 0) Then
                ApmDeviceManufacturer = ""
                For LP = 3 To 2 + Buff2(2)
                    ApmDeviceManufacturer = ApmDeviceManufacturer & Chr(Buff2(LP))
                Next LP
            End If
        End If

        Buff2 = UsbDataIO(&H12, 0, Buff1)

        'Get Parm Request (Product ID)

        If Buff2.Length > 3 Then
            If (Buff2(2) > 2) Then
                ApmDeviceProductName = ""
                For LP = 3 To 2 + Buff2(2)
                    ApmDeviceProductName = ApmDeviceProductName & Chr(Buff2(LP))
                Next LP
            End If
        End If

        Buff2 = UsbDataIO(&H1A, 0, Buff1)

        'Get Parm Request (Firmware ID)

        If Buff2.Length > 3 Then
            If (Buff2(2) > 2) Then
                ApmDeviceProductFirmware = ""
                For LP = 3 To 2 + Buff2(2)
                    ApmDeviceProductFirmware = ApmDeviceProductFirmware & Chr(Buff2(LP))
                Next LP
            End If
        End If

    End Sub
    Public Function FindTheHid() As Boolean

        ' Use this code to find the device and its capabilities.

        Try

            Dim devicePathName(127) As String
            Dim hidGuid As Guid
            Dim index As Integer
            Dim attributes As Boolean

            ApmDeviceDetected = False
            Form1.ToolStripStatusLabel2.Text = "Disconnected"

            '   Get the GUID for all system HIDs from the HidD_GetHidGuid
            HidD_GetHidGuid(hidGuid)

            ' Fills an array with the device path names of any attached devices with a matching GUID.
            Dim success As Boolean


            success = FindDeviceFromGuid(hidGuid, devicePathName)

            '   Find out if the device is attached by checking the Vendor and Product IDs.
            '   If found, display information about the device, including its 
            '   Vendor ID, Product ID, Version Number.

            If (success) Then

                index = 0
                FrmMyStatusDisconnected()

                Do
                    ' For each device in the array, open a handle.

                    hidHandle = CreateFile( _
                        devicePathName(index), _
                        0, _
                        (FILE_SHARE_READ Or FILE_SHARE_WRITE), _
                        IntPtr.Zero, _
                        OPEN_EXISTING, 0, 0)

                    If Not (hidHandle.IsInvalid) Then

                        ' The returned handle is valid, 
                        ' so find out if this is the device we're looking for.

                        ' Set the Size property of DeviceAttributes to the number of bytes in DeviceAttributes.

                        MyHid.DeviceAttributes.Size = Marshal.SizeOf(MyHid.DeviceAttributes)

                        ' Retrieve a HIDD_ATTRIBUTES structure containing the Vendor ID, Product ID, 
                        ' and Product Version Number.

                        attributes = HidD_GetAttributes(hidHandle, MyHid.DeviceAttributes)


                        If (attributes = True) Then

                            '   Find out if the device matches the one we're looking for.

                            If ((MyHid.DeviceAttributes.VendorID = myVendorID) And (MyHid.DeviceAttributes.ProductID = myProductID)) Then

                                '   Display the information in the list box.

                                Form1.lstResults.Items.Add("Device detected:")
                                Form1.lstResults.Items.Add("  " & "Vendor ID= " & Hex(MyHid.DeviceAttributes.VendorID))
                                Form1.lstResults.Items.Add("  " & "Product ID = " & Hex(MyHid.DeviceAttributes.ProductID))
                                Form1.lstResults.Items.Add("  " & "Version Number = " & Hex(MyHid.DeviceAttributes.VersionNumber))

                                ApmDeviceDetected = True
                                Form1.ToolStripStatusLabel2.Text = "Connected"
                                ApmDevicePathName = devicePathName(index)

                            Else

                                ' It isn't the desired device.

                                ApmDeviceDetected = False

                                hidHandle.Close()

                            End If
                        Else
                            ApmDeviceDetected = False

                            hidHandle.Close()

                        End If

                    End If

                    '   Keep looking until we find the device, 
                    '   or until we have checked every device currently attached.

                    index += 1

                Loop Until ApmDeviceDetected Or (index = devicePathName.Length)

            End If

            ' Either ApmDeviceDetected is True or all devices have been checked with no match found.

            If ApmDeviceDetected = True Then

                '   Retrieve a device's Input and Output report byte lengths and other information.

                Capabilities = GetDeviceCapabilities(hidHandle)

                ' Get the Input report buffer size.
                If (attributes) Then

                    GetInputReportBufferSize()

                    '   Get handles to use in requesting Input and Output reports.
                    readHandle = CreateFile( _
                        ApmDevicePathName, _
                        GENERIC_READ, _
                        FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                        IntPtr.Zero, OPEN_EXISTING, _
                        FILE_FLAG_OVERLAPPED, _
                        0)

                    If (readHandle.IsInvalid) Then

                        ' The device is a system device.

                        exclusiveAccess = True
                        Form1.lstResults.Items.Add("The device is a system device.")
                        Form1.lstResults.Items.Add("Windows 2000 and Windows XP obtain exclusive access to Input and Output reports for this devices.")
                        Form1.lstResults.Items.Add("Applications can access Feature reports only.")
                    Else

                        ' This is not a system device.

                        writeHandle = CreateFile( _
                            ApmDevicePathName, _
                            GENERIC_WRITE, _
                            FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                            IntPtr.Zero, _
                            OPEN_EXISTING, _
                            0, _
                            0)

                        FlushQueue(readHandle)

                    End If


                End If

            Else

                '   Device not found.

                Form1.lstResults.Items.Add("Device not found.")

            End If

            FindTheHid = ApmDeviceDetected


        Catch ex As Exception
            DisplayException("FindTheHid", ex)
            Throw
        End Try

    End Function

    Private Sub FrmMyStatusDisconnected()
        Form1.ToolStripStatusLabel2.Text = "Disconnected"
    End Sub

    Public Function RegisterMyApm() As Boolean

        ' Routines to detect a device connection or removal while the program is running.

        Try

            ApmDeviceDetected = False
            Form1.ToolStripStatusLabel2.Text = "Disconnected"
            Form1.LoadToolStripMenuItem.Enabled = False
            Form1.SaveToolStripMenuItem1.Enabled = False

            Dim hidGuid As Guid
            ' Returns the device interface GUID for HIDClass devices.
            HidD_GetHidGuid(hidGuid)

            ' Request to receive a notification about change in the device attached to the system.

            RegisterForDeviceNotifications(ApmDevicePathName, FrmMy.Handle, hidGuid, deviceNotificationHandle)

            Dim deviceInfoSet As IntPtr = CType(0, IntPtr)
            Dim detailDataBuffer As IntPtr
            Dim lastDevice As Boolean

            Try

                ' Get a handle to a device information set which contains requested device information elements for your device.
                ' GUID sets which devices to include.

                deviceInfoSet = SetupDiGetClassDevs(hidGuid, IntPtr.Zero, IntPtr.Zero, DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE)

                Dim memberIndex As Integer = 0
                Dim deviceInterfaceData As New SP_DEVICE_INTERFACE_DATA
                deviceInterfaceData.cbSize = Marshal.SizeOf(deviceInterfaceData)

                Do
                    Dim result As Boolean = SetupDiEnumDeviceInterfaces(deviceInfoSet, IntPtr.Zero, hidGuid, memberIndex, deviceInterfaceData)

                    If (result = False) Then
                        lastDevice = True
                    Else

                        Dim requiredSize As Integer

                        ' First call gets the required size of the SP_DEVICE_INTERFACE_DETAIL_DATA structure.

                        SetupDiGetDeviceInterfaceDetail(deviceInfoSet, deviceInterfaceData, IntPtr.Zero, 0, requiredSize, IntPtr.Zero)

                        ' Allocate memory from the heap to the structure.
                        detailDataBuffer = Marshal.AllocHGlobal(requiredSize)

                        ' Store cbSize in the first memory block.
                        Marshal.WriteInt32(detailDataBuffer, Convert.ToInt64(IIf(IntPtr.Size = 4, 4 + Marshal.SystemDefaultCharSize, 8)))

                        ' Second call fills the structure.

                        SetupDiGetDeviceInterfaceDetail(deviceInfoSet, deviceInterfaceData, detailDataBuffer, requiredSize, requiredSize, IntPtr.Zero)

                        ' Skip over cbsize (4 bytes) to get the address of the devicePathName

                        Dim pdevicePathName As IntPtr = New IntPtr(detailDataBuffer.ToInt64 + 4)

                        '  Get the String containing the devicePathName

                        Dim ApmDeviceCurrentPathName As String = Marshal.PtrToStringAuto(pdevicePathName)


                        If ApmDevicePathName = ApmDeviceCurrentPathName Then
                            ApmDeviceDetected = True
                            Form1.LoadToolStripMenuItem.Enabled = True
                            Form1.SaveToolStripMenuItem1.Enabled = True
                            GetApmInfo()

                        End If

                    End If

                    memberIndex += 1
                Loop Until lastDevice

            Catch ex As Exception
                Throw
            Finally
                If detailDataBuffer <> IntPtr.Zero Then
                    ' Free the memory allocated previously by AllocHGlobal.
                    Marshal.FreeHGlobal(detailDataBuffer)
                End If
                If deviceInfoSet <> IntPtr.Zero Then
                    SetupDiDestroyDeviceInfoList(deviceInfoSet)
                End If

            End Try

            If ApmDeviceDetected = False Then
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

    Friend Function FindDeviceFromGuid(ByVal myGuid As Guid, ByRef devicePathName As String()) As Boolean

        ' Uses a GUID to identify a device. Returns the device path name of each attached device with that GUID.

        Dim detailDataBuffer As IntPtr
        Dim deviceInfoSet As IntPtr
        Dim lastDevice As Boolean

        Try

            ' Get the handle of the device information set for connected
            ' devices that support the device interface for the GUID passed in.

            deviceInfoSet = SetupDiGetClassDevs(myGuid, IntPtr.Zero, IntPtr.Zero, DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE)

            Dim deviceFound As Boolean = False
            Dim memberIndex As Integer = 0

            ' An SP_DEVICE_INTERFACE_DATA structure is an output parameter for SetupDiEnumDeviceInterfaces.
            ' Call SetupDiEnumDeviceInterfaces repeatedly until it returns False to retrieve the
            ' SP_DEVICE_INTERFACE_DATA structures for all the devices in the device information set.

            Dim deviceInterfaceData As New SP_DEVICE_INTERFACE_DATA
            deviceInterfaceData.cbSize = Marshal.SizeOf(deviceInterfaceData)

            Do

                ' Get the device interface.

                ' SetupDiEnumDeviceInterfaces returns False when there are no more devices to retrieve.
                Dim success As Boolean = SetupDiEnumDeviceInterfaces(deviceInfoSet, IntPtr.Zero, myGuid, memberIndex, deviceInterfaceData)
                If (success = False) Then

                    '   A "false" status returned by SetupDiEnumDeviceInterfaces
                    '   means that there are no more devices to retrieve.

                    lastDevice = True

                Else

                    '   SetupDiEnumDeviceInterfaces returned True, so there is a valid deviceinfo_data instance.

                    ' SetupDiGetDeviceInterfaceDetail 1st call gets the requiredSize,
                    ' the 2nd call retrieves the path to the target device.

                    Dim requiredSize As Integer

                    ' Parameters: DeviceInfoSet, DeviceInterfaceData, DeviceInterfaceDetailData,
                    ' DeviceInterfaceDetailDataSize, RequiredSize, DeviceInfoData.

                    SetupDiGetDeviceInterfaceDetail(deviceInfoSet, deviceInterfaceData, IntPtr.Zero, 0, requiredSize, IntPtr.Zero)

                    '  Allocate memory for the SP_DEVICE_INTERFACE_DETAIL_DATA structure using the returned buffer size.

                    detailDataBuffer = Marshal.AllocHGlobal(requiredSize)

                    '  Store cbSize in the first memory block.

                    Marshal.WriteInt32(detailDataBuffer, Convert.ToInt64(IIf(IntPtr.Size = 4, 4 + Marshal.SystemDefaultCharSize, 8)))

                    ' Call SetupDiGetDeviceInterfaceDetail again to fill the buffer.

                    SetupDiGetDeviceInterfaceDetail(deviceInfoSet, deviceInterfaceData, detailDataBuffer, requiredSize, requiredSize, IntPtr.Zero)

                    ' Skip over cbsize (4 bytes) to get the address of the devicePathName

                    Dim pdevicePathName As IntPtr = New IntPtr(detailDataBuffer.ToInt64 + 4)

                    ' Save the devicePathName.
                    devicePathName(memberIndex) = Marshal.PtrToStringAuto(pdevicePathName)
                    deviceFound = True
                End If

                ' Keep looking until there are no devices left to examine.
                memberIndex += 1

            Loop Until (lastDevice = True)

            FindDeviceFromGuid = deviceFound

        Catch ex As Exception
            Throw
        Finally
            If detailDataBuffer <> IntPtr.Zero Then
                ' Free the memory allocated previously by AllocHGlobal.
                Marshal.FreeHGlobal(detailDataBuffer)
            End If
            If deviceInfoSet <> IntPtr.Zero Then
                SetupDiDestroyDeviceInfoList(deviceInfoSet)
            End If
        End Try

    End Function
    Friend Function RegisterForDeviceNotifications( _
    ByVal devicePathName As String, _
    ByVal formHandle As IntPtr, _
    ByVal classGuid As Guid, _
    ByRef deviceNotificationHandle As IntPtr) _
    As Boolean

        ' A routine to request to receive a notification when a device is attached or removed.

        ' See the MSDN article "When to Use RegisterDeviceNotification" at 
        ' http://msdn.microsoft.com/en-us/library/ms791139.aspx for information about 
        ' when to use this technique.

        ' Pass a device path name, window handle, requested GUID in the class to monitor.
        ' Returns a device notification handle in the deviceNotificationHandle parameter.

        Dim devBroadcastDeviceInterface As New DEV_BROADCAST_DEVICEINTERFACE
        Dim devBroadcastDeviceInterfaceBuffer As IntPtr
        Dim size As Integer

        Try

            ' Set the parameters in the DEV_BROADCAST_DEVICEINTERFACE structure.

            ' First, set the size of the DEV_BROADCAST_DEVICEINTERFACE structure.
            size = Marshal.SizeOf(devBroadcastDeviceInterface)
            devBroadcastDeviceInterface.dbcc_size = size

            devBroadcastDeviceInterface.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE
            devBroadcastDeviceInterface.dbcc_reserved = 0
            devBroadcastDeviceInterface.dbcc_classguid = classGuid

            ' Allocate memory for the buffer that holds the DEV_BROADCAST_DEVICEINTERFACE
            ' structure that will be passed to the RegisterDeviceNotification API call.

            devBroadcastDeviceInterfaceBuffer = Marshal.AllocHGlobal(size)

            ' Copy the DEV_BROADCAST_DEVICEINTERFACE structure to the buffer. 
            Marshal.StructureToPtr(devBroadcastDeviceInterface, devBroadcastDeviceInterfaceBuffer, True)

            ' Request to receive notifications about a class of devices.
            deviceNotificationHandle = RegisterDeviceNotification(formHandle, devBroadcastDeviceInterfaceBuffer, DEVICE_NOTIFY_WINDOW_HANDLE)

            ' Marshal data from the unmanaged block DevBroadcastDeviceInterfaceBuffer to
            ' the managed object DevBroadcastDeviceInterface
            Marshal.PtrToStructure(devBroadcastDeviceInterfaceBuffer, devBroadcastDeviceInterface)

            If deviceNotificationHandle.ToInt64 = IntPtr.Zero.ToInt64 Then

                RegisterForDeviceNotifications = False
            Else

                RegisterForDeviceNotifications = True
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Free the memory allocated previously by AllocHGlobal.
            If (devBroadcastDeviceInterfaceBuffer <> IntPtr.Zero) Then
                Marshal.FreeHGlobal(devBroadcastDeviceInterfaceBuffer)
            End If

        End Try


    End Function
    Friend Function GetDeviceCapabilities(ByVal hidHandle As SafeFileHandle) As HIDP_CAPS

        ' Retrieve the capabilities of a HID device, including the lengths of
        ' its Input, Output, and Feature reports.

        Dim PreparsedData As IntPtr

        Try

            '   Request a pointer to the preparsed data from the class driver.

            HidD_GetPreparsedData(hidHandle, PreparsedData)

            HidP_GetCaps(PreparsedData, Capabilities)

        Catch ex As Exception
            DisplayException("GetDeviceCapabilities", ex)
            Throw
        Finally
            If PreparsedData <> IntPtr.Zero Then

                '   Free the memory allocated to PreparsedData by the class driver.

                HidD_FreePreparsedData(PreparsedData)

            End If

        End Try

        GetDeviceCapabilities = Capabilities

    End Function

    Private Sub GetInputReportBufferSize()

        ' Get the number of input buffers the host uses for the device.

        Try

            Dim numInputBuffers As Integer

            GetNumberOfInputBuffers(hidHandle, numInputBuffers)

        Catch ex As Exception
            DisplayException("GetInputReportBufferSize", ex)
            Throw
        End Try

    End Sub

    Friend Function GetNumberOfInputBuffers(ByVal hidDeviceObject As SafeFileHandle, ByRef numberOfInputBuffers As Integer) As Boolean

        ' The routine retrieves the number of input reports that the host can store.

        Try

            ' Get the number of input buffers.
            Dim result As Boolean
            result = HidD_GetNumInputBuffers(hidDeviceObject, numberOfInputBuffers)

            GetNumberOfInputBuffers = result

        Catch ex As Exception
            DisplayException("GetNumberOfInputBuffers", ex)
            Throw
        End Try

    End Function

    Friend Function FlushQueue(ByVal hidHandle As SafeFileHandle) As Boolean

        ' Discards all Input reports from the specified HID's queue.
        ' Flush the queue to remove stale data.

        Try

            FlushQueue = HidD_FlushQueue(hidHandle)

        Catch ex As Exception
            DisplayException("FlushQueue", ex)
            Throw
        End Try

    End Function

    Friend Sub PrepareForOverlappedTransfer(ByRef hidOverlapped As NativeOverlapped, ByRef eventObject As IntPtr)

        ' Routine to specify event-driven asynchronous communications (overlapped I/O)
        ' with a HID-class device.

        ' Create an event object for use with an overlapped structure.
        ' The event object is used to signal that an I/O operation has completed.

        Try

            eventObject = CreateEvent(IntPtr.Zero, False, False, String.Empty)

            ' Initialize the overlapped structure's offset and event members.

            hidOverlapped.OffsetLow = 0
            hidOverlapped.OffsetHigh = 0

            '   Set the members of the overlapped structure.
            hidOverlapped.EventHandle = eventObject


        Catch ex As Exception
            DisplayException("PrepareForOverlappedTransfer", ex)
            Throw
        End Try

    End Sub

    Public Sub Shutdown()

        ' Close the handles and stop receiving device notifications.

        Try

            If Not (hidHandle Is Nothing) AndAlso Not (hidHandle.IsInvalid) Then
                hidHandle.Close()
            End If

            If Not (readHandle Is Nothing) AndAlso Not (readHandle.IsInvalid) Then
                readHandle.Close()
            End If

            If Not (writeHandle Is Nothing) AndAlso Not (writeHandle.IsInvalid) Then
                writeHandle.Close()
            End If

            StopReceivingDeviceNotifications(deviceNotificationHandle)

        Catch ex As Exception
            DisplayException("Shutdown", ex)
            Throw
        End Try

    End Sub

    Friend Sub StopReceivingDeviceNotifications(ByVal deviceNotificationHandle As IntPtr)

        Try
            UnregisterDeviceNotification(deviceNotificationHandle)
        Catch ex As Exception
            Throw
        End Try

    End Sub


    Public Function Convert_Array_To_Single(ByRef Array() As Byte, ByVal Location As Integer) As Single

        Dim Value As Single
        Dim MantBase, MantSign, MantMult, AExp As Double
        Dim NoDP As Short

        Dim B1 As Byte = Array(Location + 2)
        Dim B2 As Byte = Array(Location + 1)
        Dim B3 As Byte = Array(Location)

        If (B1 = 0 And B2 = 0 And B3 = 0) Then
            Value = 0
        Else
            ' Get Sign
            If (B1 And &H80) Then
                MantSign = -1
            Else
                MantSign = 1
            End If

            ' Extract Exponent
            MantBase = (B1 And &H7F) * 2
            If (B2 And &H80) Then
                MantBase = MantBase + 1
            End If
            MantBase = (2 ^ (MantBase - 127))

            ' Extract Mantissa
            MantMult = (B2 And &H7F) * 256 + B3
            MantMult = MantMult / 32768
            MantMult = MantMult + 1

            ' Get Decimal Point Location
            NoDP = 0
            AExp = MantBase * MantMult
            While (AExp > 1)
                AExp = AExp / 10
                NoDP = NoDP + 1
            End While
            While (AExp < 1000)
                AExp = AExp * 10
                NoDP = NoDP - 1
            End While
            AExp = System.Math.Round(AExp)
            While (NoDP > 0)
                NoDP = NoDP - 1
                AExp = AExp * 10
            End While
            While (NoDP < 0)
                NoDP = NoDP + 1
                AExp = AExp / 10
            End While

            Value = MantSign * AExp
        End If

        Convert_Array_To_Single = Value

    End Function


    Public Function Convert_Array_To_Double(ByRef Array() As Byte, ByVal Location As Integer) As Double

        Dim Value As Double
        Dim MantBase, MantSign, MantMult As Double

        Dim B1 As Byte = Array(Location + 3)
        Dim B2 As Byte = Array(Location + 2)
        Dim B3 As Byte = Array(Location + 1)
        Dim B4 As Byte = Array(Location)

        If (B1 = 0 And B2 = 0 And B3 = 0 And B4 = 0) Then
            Value = 0
        Else
            ' Get Sign
            If (B1 And &H80) Then
                MantSign = -1
            Else
                MantSign = 1
            End If

            ' Extract Exponent
            MantBase = (B1 And &H7F) * 2
            If (B2 And &H80) Then
                MantBase = MantBase + 1
            End If
            MantBase = (2 ^ (MantBase - 127))

            ' Extract Mantissa
            MantMult = (B2 And &H7F) * 65536 + B3 * 256 + B4
            MantMult = MantMult / 8388608
            MantMult = MantMult + 1

            Value = MantSign * MantBase * MantMult

        End If

        Convert_Array_To_Double = Value

    End Function


    Public Sub Convert_Single_To_Array(ByRef Array() As Byte, ByVal Value As Single, ByVal Location As Integer)

        Dim Exp As Byte = 0
        Dim B1 As Byte = 0
        Dim B2 As Byte = 0
        Dim Sign As Byte = 0

        If (Value = 0) Then
            ' exit with all zeros
        Else

            ' Change digit to mantissa exponent
            If (Value < 0) Then
                Value = -Value
                Sign = 1
            End If

            Exp = 127
            While (Value >= 2) And (Exp < 255)
                Exp = Exp + 1
                Value = Value / 2
            End While

            While (Value < 1) And (Exp > 0)
                Exp = Exp - 1
                Value = Value * 2
            End While

            Value = Value - 1
            If (Value < 0) Then
                Value = 0
            End If

            Value = Value * 128
            B1 = CByte(Int(Value))

            Value = Value - B1
            Value = Value * 256
            B2 = CByte(Int(Value))

            If (Exp And 1) Then
                B1 = B1 + 128
            End If

            Exp = CByte(Int(Exp / 2))
            If (Sign = 1) Then
                Exp = Exp + 128
            End If
        End If

        Array(Location) = B2
        Array(Location + 1) = B1
        Array(Location + 2) = Exp

    End Sub


    Public Sub Convert_Double_To_Array(ByRef Array() As Byte, ByVal Value As Double, ByVal Location As Integer)

        Dim Exp As Byte = 0
        Dim B1 As Byte = 0
        Dim B2 As Byte = 0
        Dim B3 As Byte = 0
        Dim Sign As Byte = 0

        If (Value = 0) Then
            ' exit with all zeros
        Else

            ' Change value to mantissa exponent
            If (Value < 0) Then
                Value = -Value
                Sign = 1
            End If

            Exp = 127
            While (Value >= 2) And (Exp < 255)
                Exp = Exp + 1
                Value = Value / 2
            End While

            While (Value < 1) And (Exp > 0)
                Exp = Exp - 1
                Value = Value * 2
            End While

            Value = Value - 1
            If (Value < 0) Then
                Value = 0
            End If

            Value = Value * 128
            B1 = CByte(Int(Value))

            Value = Value - B1
            Value = Value * 256
            B2 = CByte(Int(Value))

            Value = Value - B2
            Value = Value * 256
            B3 = CByte(Int(Value))

            If (Exp And 1) Then
                B1 = B1 + 128
            End If

            Exp = CByte(Int(Exp / 2))
            If (Sign = 1) Then
                Exp = Exp + 128
            End If
        End If

        Array(Location) = B3
        Array(Location + 1) = B2
        Array(Location + 2) = B1
        Array(Location + 3) = Exp

    End Sub

    Public Sub DisplayException(ByVal moduleName As String, ByVal e As Exception)

        ' Create an error message.

        Dim message As String = "Exception: " + e.Message + ControlChars.CrLf + _
            "Module: " + moduleName + ControlChars.CrLf + _
            "Method: " + e.TargetSite.Name

        Dim caption As String = "Unexpected Exception"

        MessageBox.Show(message, caption, MessageBoxButtons.OK)

    End Sub

End Module
