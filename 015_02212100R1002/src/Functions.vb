Option Explicit On

Imports _022121_00_R10_02.Form1
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32.SafeHandles

Module Functions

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

                deviceInfoSet = SetupDiGetClassDevs(hidGuid, CType(0, IntPtr), CType(0, IntPtr), CType(DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE, Integer))

                Dim memberIndex As Integer = 0
                Dim deviceInterfaceData As New SP_DEVICE_INTERFACE_DATA
                deviceInterfaceData.cbSize = CType(Marshal.SizeOf(deviceInterfaceData), Integer)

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
            deviceInterfaceData.cbSize = CType(Marshal.SizeOf(deviceInterfaceData), Integer)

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

    Public Function CRC_16(ByVal OutputString As String) As String

        Dim i, Length As Integer
        Dim CRC As Long
        Dim WorkByte As Byte
        Dim j As Integer
        Dim P As Long
        Dim LB As Integer
        Dim HB As Integer

        Length = Len(OutputString)
        CRC = &HFFFF
        P = &HA001

        For i = 1 To Length
            WorkByte = CByte(Asc(Mid(OutputString, i, 1)))
            CRC = CRC Xor WorkByte
            For j = 1 To 8
                Dim LeastSig As Boolean
                LeastSig = ((CRC And 1) = 1)
                CRC = CRC \ 2
                If (LeastSig) Then
                    CRC = CRC Xor P
                End If
            Next j
        Next i

        LB = CInt(CRC Mod 256)
        HB = CInt(CRC \ 256)

        CRC_16 = Chr(LB) & Chr(HB)

    End Function


    Public Sub DisplayModbusParam(ByVal a As Object, ByVal b As Integer)
        ' convert workingbuffer to display
        Dim ss As String
        Dim TempArray5(4) As Byte
        TempArray5(3) = ModbusInBuffer(b + 0)
        TempArray5(2) = ModbusInBuffer(b + 1)
        TempArray5(1) = ModbusInBuffer(b + 2)
        TempArray5(0) = ModbusInBuffer(b + 3)
        ss = Convert_Array_To_Double(TempArray5, 0)
        a.Text = ReFormatNum(ss)
    End Sub

    Public Function ReFormatNum(ByVal s As String) As String

        Dim tempvar As Single
        Dim work As Single

        tempvar = CSng(Val(s))
        work = Math.Abs(tempvar)

        If work >= 1000 Then
            ReFormatNum = Format(tempvar, "#0")
        Else
            If work >= 100 Then
                ReFormatNum = Format(tempvar, "#0.0")
            Else
                If work >= 10 Then
                    ReFormatNum = Format(tempvar, "#0.00")
                Else
                    If work >= 1 Then
                        ReFormatNum = Format(tempvar, "#0.000")
                    Else
                        If work >= 0.1 Then
                            ReFormatNum = Format(tempvar, "#0.0000")
                        Else
                            If work >= 0.01 Then
                                ReFormatNum = Format(tempvar, "#0.00000")
                            Else
                                If work >= 0.001 Then
                                    ReFormatNum = Format(tempvar, "#0.000000")
                                Else
                                    If work >= 0.0001 Then
                                        ReFormatNum = Format(tempvar, "#0.0000000")
                                    Else
                                        If work >= 0.00001 Then
                                            ReFormatNum = Format(tempvar, "#0.00000000")
                                        Else
                                            ReFormatNum = "0"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function

    Public Sub GoLoadDefaults()
        Dim LP As Integer
        Dim index As Short
        Dim wrkLng As Long

        'Clear Array
        For LP = 0 To 1023
            DevMemImgWorking(LP) = 0
        Next LP

        'Initialize Text
        DevMemImgWorking(580 + 0) = 86  'V
        DevMemImgWorking(580 + 1) = 79  'O
        DevMemImgWorking(580 + 2) = 76  'L
        DevMemImgWorking(580 + 3) = 84  'T

        'Initialize Decimal Point
        '****************************************************************
        DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &HC0)

        'Initialize Temp Units & Speed Range Continuous Speed
        '****************************************************************
        DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H3)

        'Initialize Intensity Level to Max
        DevMemImgWorking(0 + 584) = &HC0

        'Initialize Alarm Intensity Level to Max
        DevMemImgWorking(0 + 280) = &HF0

        'Initialize Display Zero Value
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 528))

        'Initialize Bargraph Maximum To 600
        wrkLng = CLng(600)
        DevMemImgWorking(0 + 560) = CByte(wrkLng Mod 256)
        DevMemImgWorking(0 + 561) = CByte(wrkLng / 256)

        'Initialize Bargraph Minimum To 0
        wrkLng = CLng(0)
        DevMemImgWorking(0 + 562) = CByte(wrkLng Mod 256)
        DevMemImgWorking(0 + 563) = CByte(wrkLng / 256)

        'Initialize Bargraph Blank character text
        DevMemImgWorking(0 + 564) = Asc(" ")

        'Initialize Bargraph character text
        DevMemImgWorking(0 + 565) = &H36    '6
        DevMemImgWorking(0 + 566) = &H30    '0
        DevMemImgWorking(0 + 567) = &H30    '0
        DevMemImgWorking(0 + 568) = &H34    '4
        DevMemImgWorking(0 + 569) = &H35    '5
        DevMemImgWorking(0 + 570) = &H30    '0
        DevMemImgWorking(0 + 571) = &H33    '3
        DevMemImgWorking(0 + 572) = &H30    '0
        DevMemImgWorking(0 + 573) = &H30    '0
        DevMemImgWorking(0 + 574) = &H31    '1
        DevMemImgWorking(0 + 575) = &H35    '5
        DevMemImgWorking(0 + 576) = &H30    '0
        DevMemImgWorking(0 + 577) = &H30    '0
        DevMemImgWorking(0 + 578) = &H20    ' 
        DevMemImgWorking(0 + 579) = &H20    ' 

        'Initialize Scale to 1
        Convert_Single_To_Array(DevMemImgWorking, 1, (0 + 522))

        'Initialize Scale Offset to 0
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 525))

        'Initialize Input Filtering Counter to 1
        DevMemImgWorking(0 + 281) = 1

        'Initialize Scale Input Points to 0 and 10
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 282))
        Convert_Single_To_Array(DevMemImgWorking, 10, (0 + 285))

        'Initialize Scale Output Points to 0 and 100
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 342))
        Convert_Single_To_Array(DevMemImgWorking, 100, (0 + 345))

        'Initialize Scale Gradients
        Convert_Single_To_Array(DevMemImgWorking, 1, (0 + 402))
        Convert_Single_To_Array(DevMemImgWorking, 10, (0 + 405))
        Convert_Single_To_Array(DevMemImgWorking, 10, (0 + 408))

        'Initialize Scale Points to Offset of 0
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 462))
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 465))

        'Initialize Output Types
        '****************************************************************
        DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H10)
        DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H20)

        'Initialize Output Range
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 531))
        Convert_Single_To_Array(DevMemImgWorking, 600, (0 + 534))
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 537))
        Convert_Single_To_Array(DevMemImgWorking, 600, (0 + 540))

        'Setup Alarms
        '****************************************************************

        For LP = 0 To 9

            index = CShort(0 + LP * 28)

            ' Setup Test and Comparison and Latch Options
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0

            ' Setup Edit Options
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H2

            ' Setup Flash And Mesage Options
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0

            ' Setup LED Output Options And Latch Status
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0

            ' Disable Strobe
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H80

            ' Setup Test Options
            DevMemImgWorking(index + 23) = DevMemImgWorking(index + 23) + &H1

            ' Setup Edit Options
            DevMemImgWorking(index + 23) = DevMemImgWorking(index + 23) + &H2

            ' Setup Message Options
            DevMemImgWorking(index + 23) = DevMemImgWorking(index + 23) + &H0

            ' Setup Reference Point
            DevMemImgWorking(index + 0) = 0

            ' Setup Alarm Above Value
            Convert_Single_To_Array(DevMemImgWorking, 450, (index + 1))

            ' Setup Alarm Below Value
            Convert_Single_To_Array(DevMemImgWorking, 300, (index + 4))

            ' Setup Alarm Hysterisis
            Convert_Single_To_Array(DevMemImgWorking, 1, (index + 7))

            ' Setup Deadman Top Upper
            Convert_Single_To_Array(DevMemImgWorking, 450, (index + 10))

            ' Setup Deadman Top Lower
            Convert_Single_To_Array(DevMemImgWorking, 445.5, (index + 13))

            ' Setup Deadman Bottom Upper
            Convert_Single_To_Array(DevMemImgWorking, 300, (index + 16))

            ' Setup Deadman Bottom Lower
            Convert_Single_To_Array(DevMemImgWorking, 300, (index + 19))

            ' Setup Flash Message
            DevMemImgWorking(index + 24) = Asc("A")
            DevMemImgWorking(index + 25) = Asc("L")
            If LP = 9 Then
                DevMemImgWorking(index + 26) = Asc("1")
                DevMemImgWorking(index + 27) = Asc("0")
            Else
                DevMemImgWorking(index + 26) = Asc(" ")
                DevMemImgWorking(index + 27) = CByte(Asc("1") + LP)
            End If
        Next LP

        'Initialize Response Time
        '****************************************************************

        'Initialize MBT & ACT Delays
        DevMemImgWorking(0 + 555) = 1
        DevMemImgWorking(0 + 556) = 3
        DevMemImgWorking(0 + 557) = 3
        DevMemImgWorking(0 + 585) = 31
        DevMemImgWorking(0 + 586) = 5

        'Initialize Relay Outputs
        DevMemImgWorking(0 + 549) = 0
        DevMemImgWorking(0 + 550) = 0
        DevMemImgWorking(0 + 551) = 0
        DevMemImgWorking(0 + 552) = 0

        'Initialize Test Mode
        DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H1)

        Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)

            Case "022173-01"
                APM_M2_GoLoadVmDefaults()

            Case "022173-02"
                APM_M2_GoLoadAmDefaults()

            Case "022173-03"
                APM_M2_GoLoadFmDefaults()

            Case "022173-07"
                APM_M2_GoLoadFmDefaults()

            Case "022173-10"
                APM_M2_GoLoadAmDefaults()

            Case "022173-14"
                'Micro Amp Meter
                APM_M2_GoLoadMaDefaults()

            Case "022173-15"
                APM_M2_GoLoadVmDefaults()

            Case Else
                'Should not happen but handles it anyway

        End Select

        CopyWorkingToStored()

    End Sub
    Public Sub TransferDevMemImgWorkingToForm()
        Dim LP As Integer
        Dim wrkLng As Long

        'Display Message
        Form1.TB_Disp_Message.Text = Chr(DevMemImgWorking(0 + 580)) + Chr(DevMemImgWorking(0 + 581)) + Chr(DevMemImgWorking(0 + 582)) + Chr(DevMemImgWorking(0 + 583))

        'Display Decimal Point and Led Disabled
        '*******************************************************************
        Select Case (DevMemImgWorking(0 + 588) And &HC0)

            Case &HC0 'Three Decimal Points
                Form1.RB_Disp_LDP_3.Checked = True

            Case &H80 'Two Decimal Point
                Form1.RB_Disp_LDP_2.Checked = True

            Case &H40 'One Decimal Point
                Form1.RB_Disp_LDP_1.Checked = True

            Case Else 'Zero Decimal Point
                Form1.RB_Disp_LDP_0.Checked = True

        End Select

        'Display Colour
        '*******************************************************************

        Select Case (DevMemImgWorking(0 + 587) And &H3)

            Case &H3 'White Units
                Form1.RB_Gen_DC_White.Checked = True


            Case &H2 'Green Units
                Form1.RB_Gen_DC_Green.Checked = True


            Case &H1 'Red Units
                Form1.RB_Gen_DC_Red.Checked = True


            Case Else 'Off
                Form1.RB_Gen_DC_Off.Checked = True


        End Select

        'Intensity Level
        '*******************************************************************
        wrkLng = CLng(DevMemImgWorking(0 + 584) * 100 / 256)
        If wrkLng > CLng(100) Then
            wrkLng = CLng(100)
        End If
        Form1.Track_Gen_Intensity.Value = CInt(wrkLng)
        Form1.LB_Gen_Intensity.Text = Format(wrkLng, "") + "%"

        'Alarm Intensity Level
        '*******************************************************************
        wrkLng = CLng(DevMemImgWorking(0 + 280) * 100 / 256)
        If wrkLng > CLng(100) Then
            wrkLng = CLng(100)
        End If
        Form1.Track_Gen_Alarm_Intensity.Value = CInt(wrkLng)
        Form1.LB_Gen_Alarm_Intensity.Text = Format(wrkLng, "") + "%"

        'Display Zero Value
        '*******************************************************************
        Form1.TB_Display_Zero.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 528)))

        'Bargraph Maximum Value
        '*******************************************************************
        wrkLng = (DevMemImgWorking(0 + 561) * 256 + DevMemImgWorking(0 + 560))
        If wrkLng > 32768 Then
            wrkLng = wrkLng - 65536
        End If
        Form1.TB_BarGraph_BGS_Disp_Max.Text = Format(wrkLng, "###0")

        'Bargraph Minimum Value
        '*******************************************************************
        wrkLng = (DevMemImgWorking(0 + 563) * 256 + DevMemImgWorking(0 + 562))
        If wrkLng > 32768 Then
            wrkLng = wrkLng - 65536
        End If
        Form1.TB_BarGraph_BGS_Disp_Min.Text = Format(wrkLng, "###0")

        'Process Value Selection Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H10) > 0 Then
            Form1.CB_BarGraph_BGS_Percent.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Percent.Checked = False
        End If

        'Bargraph Colour Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H20) > 0 Then
            Form1.CB_BarGraph_BGS_Centre.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Centre.Checked = False
        End If

        'Bargraph Peak Bar Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H4) > 0 Then
            Form1.CB_BarGraph_BGS_Peak_Bar.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Peak_Bar.Checked = False
        End If

        'Bargraph Peak Digit Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H2) > 0 Then
            Form1.CB_BarGraph_BGS_Peak_Digit.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Peak_Digit.Checked = False
        End If

        'Bargraph Peak Hold Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H8) > 0 Then
            Form1.CB_BarGraph_BGS_Peak_Hold.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Peak_Hold.Checked = False
        End If

        'Scale Selection
        '*******************************************************************
        Select Case (DevMemImgWorking(0 + 587) And &HC)

            Case 8 'Lin 8 Pnt INT
                Form1.RB_Scale_Lin.Checked = True

            Case 4 'Scale Offset & Scale
                Form1.RB_Scale_SO.Checked = True

            Case Else 'None
                Form1.RB_Scale_None.Checked = True

        End Select

        'Scale Offset & Scale
        '*******************************************************************
        Form1.TB_Scale_SO_Scale.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 522)))

        Form1.TB_Scale_SO_Offset.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 525)))

        'Scale Points
        '*******************************************************************
        If (DevMemImgWorking(0 + 281) >= 1) And (DevMemImgWorking(0 + 281) <= 19) Then
            Form1.Track_Scale_NoDataPnts.Value = DevMemImgWorking(0 + 281) + 1
        Else
            Form1.Track_Scale_NoDataPnts.Value = 20
        End If


        Form1.Lin_In_0.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 282)))
        Form1.Lin_In_1.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 285)))
        Form1.Lin_In_2.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 288)))
        Form1.Lin_In_3.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 291)))
        Form1.Lin_In_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 294)))
        Form1.Lin_In_5.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 297)))
        Form1.Lin_In_6.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 300)))
        Form1.Lin_In_7.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 303)))
        Form1.Lin_In_8.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 306)))
        Form1.Lin_In_9.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 309)))
        Form1.Lin_In_10.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 312)))
        Form1.Lin_In_11.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 315)))
        Form1.Lin_In_12.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 318)))
        Form1.Lin_In_13.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 321)))
        Form1.Lin_In_14.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 324)))
        Form1.Lin_In_15.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 327)))
        Form1.Lin_In_16.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 330)))
        Form1.Lin_In_17.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 333)))
        Form1.Lin_In_18.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 336)))
        Form1.Lin_In_19.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 339)))

        Form1.Lin_Out_0.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 342)))
        Form1.Lin_Out_1.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 345)))
        Form1.Lin_Out_2.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 348)))
        Form1.Lin_Out_3.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 351)))
        Form1.Lin_Out_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 354)))
        Form1.Lin_Out_5.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 357)))
        Form1.Lin_Out_6.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 360)))
        Form1.Lin_Out_7.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 363)))
        Form1.Lin_Out_8.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 366)))
        Form1.Lin_Out_9.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 369)))
        Form1.Lin_Out_10.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 372)))
        Form1.Lin_Out_11.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 375)))
        Form1.Lin_Out_12.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 378)))
        Form1.Lin_Out_13.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 381)))
        Form1.Lin_Out_14.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 384)))
        Form1.Lin_Out_15.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 387)))
        Form1.Lin_Out_16.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 390)))
        Form1.Lin_Out_17.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 393)))
        Form1.Lin_Out_18.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 396)))
        Form1.Lin_Out_19.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 399)))

        Form1.UpdateSTrack_ScaleValues()

        'Analog Outputs Modes
        '*******************************************************************
        If (DevMemImgWorking(0 + 587) And &H10) > 0 Then
            Form1.RB_Outputs_Type_1_Dig.Checked = True
        Else
            Form1.RB_Outputs_Type_1_Ana.Checked = True
        End If
        If (DevMemImgWorking(0 + 587) And &H20) > 0 Then
            Form1.RB_Outputs_Type_2_Dig.Checked = True
        Else
            Form1.RB_Outputs_Type_2_Ana.Checked = True
        End If

        'Digital Outputs
        '*******************************************************************
        If (DevMemImgWorking(0 + 587) And &H40) > 0 Then
            Form1.RB_Outputs_Digital_1_NC.Checked = True
        Else
            Form1.RB_Outputs_Digital_1_NO.Checked = True
        End If

        If (DevMemImgWorking(0 + 587) And &H80) > 0 Then
            Form1.RB_Outputs_Digital_2_NC.Checked = True
        Else
            Form1.RB_Outputs_Digital_2_NO.Checked = True
        End If

        'Analog Outputs Current
        '*******************************************************************
        Form1.TB_Outputs_1_Range_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 531)))

        Form1.TB_Outputs_1_Range_20.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 534)))

        Form1.TB_Outputs_2_Range_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 537)))

        Form1.TB_Outputs_2_Range_20.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 540)))

        'Save Alarm Information
        '*****************************************************
        For LP = 0 To 279
            DevMemImgWorkingAlarm(LP) = DevMemImgWorking(LP)
        Next LP

        'Alarm Status Indicators
        '*****************************************************
        If (DevMemImgWorkingAlarm(0 + (0 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_1_Stat.Visible = True
        Else
            Form1.PicB_Alm_1_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (1 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_2_Stat.Visible = True
        Else
            Form1.PicB_Alm_2_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (2 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_3_Stat.Visible = True
        Else
            Form1.PicB_Alm_3_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (3 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_4_Stat.Visible = True
        Else
            Form1.PicB_Alm_4_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (4 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_5_Stat.Visible = True
        Else
            Form1.PicB_Alm_5_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (5 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_6_Stat.Visible = True
        Else
            Form1.PicB_Alm_6_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (6 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_7_Stat.Visible = True
        Else
            Form1.PicB_Alm_7_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (7 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_8_Stat.Visible = True
        Else
            Form1.PicB_Alm_8_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (8 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_9_Stat.Visible = True
        Else
            Form1.PicB_Alm_9_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (9 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_10_Stat.Visible = True
        Else
            Form1.PicB_Alm_10_Stat.Visible = False
        End If

        TransferDevMemImgWorkingToFormAlarm(AlarmNumber)

        'Setup Response Times
        '*******************************************************************
        'Minimum Before Change Time
        If DevMemImgWorking(0 + 555) > Form1.Track_Resp_Bar.Maximum Then DevMemImgWorking(0 + 555) = CByte(Form1.Track_Resp_Bar.Maximum)
        If DevMemImgWorking(0 + 555) < Form1.Track_Resp_Bar.Minimum Then DevMemImgWorking(0 + 555) = CByte(Form1.Track_Resp_Bar.Minimum)
        Form1.Track_Resp_Bar.Value = DevMemImgWorking(0 + 555)

        'Active Change Time
        If DevMemImgWorking(0 + 556) > Form1.Track_Resp_Digit.Maximum Then DevMemImgWorking(0 + 556) = CByte(Form1.Track_Resp_Digit.Maximum)
        If DevMemImgWorking(0 + 556) < Form1.Track_Resp_Digit.Minimum Then DevMemImgWorking(0 + 556) = CByte(Form1.Track_Resp_Digit.Minimum)
        Form1.Track_Resp_Digit.Value = DevMemImgWorking(0 + 556)

        'Alarm Update Time
        If DevMemImgWorking(0 + 557) > Form1.Track_Resp_Alarm.Maximum Then DevMemImgWorking(0 + 557) = CByte(Form1.Track_Resp_Alarm.Maximum)
        If DevMemImgWorking(0 + 557) < Form1.Track_Resp_Alarm.Minimum Then DevMemImgWorking(0 + 557) = CByte(Form1.Track_Resp_Alarm.Minimum)
        Form1.Track_Resp_Alarm.Value = DevMemImgWorking(0 + 557)

        'Peak Reset Time
        If DevMemImgWorking(0 + 586) > Form1.Track_Resp_Peak.Maximum Then DevMemImgWorking(0 + 586) = CByte(Form1.Track_Resp_Peak.Maximum)
        If DevMemImgWorking(0 + 586) < Form1.Track_Resp_Peak.Minimum Then DevMemImgWorking(0 + 586) = CByte(Form1.Track_Resp_Peak.Minimum)
        Form1.Track_Resp_Peak.Value = DevMemImgWorking(0 + 586)


        'Relay On Times
        '*******************************************************************
        If DevMemImgWorking(0 + 549) >= 240 Then
            Form1.RB_Resp_OP1_On_120.Checked = True
        Else
            If DevMemImgWorking(0 + 549) >= 180 Then
                Form1.RB_Resp_OP1_On_90.Checked = True
            Else
                If DevMemImgWorking(0 + 549) >= 140 Then
                    Form1.RB_Resp_OP1_On_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 549) >= 120 Then
                        Form1.RB_Resp_OP1_On_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 549) >= 90 Then
                            Form1.RB_Resp_OP1_On_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 549) >= 60 Then
                                Form1.RB_Resp_OP1_On_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 549) >= 40 Then
                                    Form1.RB_Resp_OP1_On_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 549) >= 30 Then
                                        Form1.RB_Resp_OP1_On_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 549) >= 20 Then
                                            Form1.RB_Resp_OP1_On_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 549) >= 10 Then
                                                Form1.RB_Resp_OP1_On_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 549) >= 4 Then
                                                    Form1.RB_Resp_OP1_On_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 549) >= 2 Then
                                                        Form1.RB_Resp_OP1_On_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 549) >= 1 Then
                                                            Form1.RB_Resp_OP1_On_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP1_On_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Relay Off Times
        '*******************************************************************
        If DevMemImgWorking(0 + 550) >= 240 Then
            Form1.RB_Resp_OP1_Off_120.Checked = True
        Else
            If DevMemImgWorking(0 + 550) >= 180 Then
                Form1.RB_Resp_OP1_Off_90.Checked = True
            Else
                If DevMemImgWorking(0 + 550) >= 140 Then
                    Form1.RB_Resp_OP1_Off_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 550) >= 120 Then
                        Form1.RB_Resp_OP1_Off_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 550) >= 90 Then
                            Form1.RB_Resp_OP1_Off_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 550) >= 60 Then
                                Form1.RB_Resp_OP1_Off_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 550) >= 40 Then
                                    Form1.RB_Resp_OP1_Off_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 550) >= 30 Then
                                        Form1.RB_Resp_OP1_Off_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 550) >= 20 Then
                                            Form1.RB_Resp_OP1_Off_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 550) >= 10 Then
                                                Form1.RB_Resp_OP1_Off_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 550) >= 4 Then
                                                    Form1.RB_Resp_OP1_Off_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 550) >= 2 Then
                                                        Form1.RB_Resp_OP1_Off_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 550) >= 1 Then
                                                            Form1.RB_Resp_OP1_Off_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP1_Off_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Relay On Times
        '*******************************************************************
        If DevMemImgWorking(0 + 551) >= 240 Then
            Form1.RB_Resp_OP2_On_120.Checked = True
        Else
            If DevMemImgWorking(0 + 551) >= 180 Then
                Form1.RB_Resp_OP2_On_90.Checked = True
            Else
                If DevMemImgWorking(0 + 551) >= 140 Then
                    Form1.RB_Resp_OP2_On_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 551) >= 120 Then
                        Form1.RB_Resp_OP2_On_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 551) >= 90 Then
                            Form1.RB_Resp_OP2_On_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 551) >= 60 Then
                                Form1.RB_Resp_OP2_On_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 551) >= 40 Then
                                    Form1.RB_Resp_OP2_On_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 551) >= 30 Then
                                        Form1.RB_Resp_OP2_On_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 551) >= 20 Then
                                            Form1.RB_Resp_OP2_On_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 551) >= 10 Then
                                                Form1.RB_Resp_OP2_On_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 551) >= 4 Then
                                                    Form1.RB_Resp_OP2_On_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 551) >= 2 Then
                                                        Form1.RB_Resp_OP2_On_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 551) >= 1 Then
                                                            Form1.RB_Resp_OP2_On_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP2_On_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Relay Off Times
        '*******************************************************************
        If DevMemImgWorking(0 + 552) >= 240 Then
            Form1.RB_Resp_OP2_Off_120.Checked = True
        Else
            If DevMemImgWorking(0 + 552) >= 180 Then
                Form1.RB_Resp_OP2_Off_90.Checked = True
            Else
                If DevMemImgWorking(0 + 552) >= 140 Then
                    Form1.RB_Resp_OP2_Off_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 552) >= 120 Then
                        Form1.RB_Resp_OP2_Off_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 552) >= 90 Then
                            Form1.RB_Resp_OP2_Off_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 552) >= 60 Then
                                Form1.RB_Resp_OP2_Off_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 552) >= 40 Then
                                    Form1.RB_Resp_OP2_Off_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 552) >= 30 Then
                                        Form1.RB_Resp_OP2_Off_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 552) >= 20 Then
                                            Form1.RB_Resp_OP2_Off_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 552) >= 10 Then
                                                Form1.RB_Resp_OP2_Off_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 552) >= 4 Then
                                                    Form1.RB_Resp_OP2_Off_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 552) >= 2 Then
                                                        Form1.RB_Resp_OP2_Off_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 552) >= 1 Then
                                                            Form1.RB_Resp_OP2_Off_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP2_Off_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Special Modes & Test Mode
        ' ***********************************************************************************
        Form1.CB_Disp_TestMode.Checked = False

        Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)

            Case "022173-01"
                APM_M2_XferDevMemImg2Form()

            Case "022173-02"
                APM_M2_XferDevMemImg2Form()

            Case "022173-03"
                APM_M2_XferDevMemImg2Form()

            Case "022173-07"
                APM_M2_XferDevMemImg2Form()

            Case "022173-09"
                'Revolution Meter
                APM_Rate_XferDevMemImg2Form()

            Case "022173-10"
                APM_M2_XferDevMemImg2Form()

            Case "022173-14"
                'Micro Amp Meter
                APM_M2_XferDevMemImg2Form()

            Case "022173-15"
                APM_M2_XferDevMemImg2Form()

            Case Else
                'Should not happen but handles it anyway

        End Select

        Form1.UpdateScrollBarValues()

    End Sub

    Public Sub TransferDevMemImgWorkingToFormAlarm(ByVal AlarmIndex As Integer)

        Dim index As Short

        index = CShort(AlarmIndex * 28)

        'Setup Test Mode
        If (DevMemImgWorkingAlarm(0 + index + 22) And 1) > 0 Then
            Form1.RB_Alm_S_Enable.Checked = True
        Else
            Form1.RB_Alm_S_Disable.Checked = True
        End If

        'Setup Test
        If (DevMemImgWorkingAlarm(0 + index + 22) And 16) > 0 Then
            'Inside/Outside
            If (DevMemImgWorkingAlarm(0 + index + 22) And 8) > 0 Then
                Form1.RB_Alm_T_C_Outside.Checked = True
            Else
                Form1.RB_Alm_T_C_Between.Checked = True
            End If
        Else
            'Above or Below
            If (DevMemImgWorkingAlarm(0 + index + 22) And 8) > 0 Then
                Form1.RB_Alm_T_C_Below.Checked = True
            Else
                Form1.RB_Alm_T_C_Above.Checked = True
            End If
        End If

        'Setup Test Options
        If (DevMemImgWorkingAlarm(0 + index + 23) And 4) = 4 Then
            Form1.CB_Alm_T_Advanced.Checked = True
        Else
            Form1.CB_Alm_T_Advanced.Checked = False
        End If

        'Setup Alarm Above Value
        Form1.TB_Alm_T_V_H_Above.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 1)))

        'Setup Alarm Below Value
        Form1.TB_Alm_T_V_H_Below.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 4)))

        'Setup Alarm Hysterisis
        If Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 7)) * 10 > CSng(Form1.Track_Alm_T_V_H_Value.Maximum) Then
            Form1.Track_Alm_T_V_H_Value.Value = Form1.Track_Alm_T_V_H_Value.Maximum
        Else
            If Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 7)) * 10 < CSng(Form1.Track_Alm_T_V_H_Value.Minimum) Then
                Form1.Track_Alm_T_V_H_Value.Value = Form1.Track_Alm_T_V_H_Value.Minimum
            Else
                Form1.Track_Alm_T_V_H_Value.Value = CInt(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 7)) * 10)
            End If
        End If
        Form1.Lab_Alm_T_V_H_Value.Text = Format((Form1.Track_Alm_T_V_H_Value.Value / 10), "") + "%"

        'Setup Deadman Top Upper
        Form1.TB_Alm_T_V_D_TopUpper.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 10)))

        'Setup Deadman Top Lower
        Form1.TB_Alm_T_V_D_TopLower.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 13)))

        'Setup Deadman Bottom Upper
        Form1.TB_Alm_T_V_D_BottomUpper.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 16)))

        'Setup Deadman Bottom Lower
        Form1.TB_Alm_T_V_D_BottomLower.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 19)))

        'Setup Alarm Status Output Option
        '****************************************************************

        'Alarm LED
        If (DevMemImgWorkingAlarm(0 + index + 22) And &H80) = &H80 Then
            Form1.CB_Alm_A_LED_Enab.Checked = True
        Else
            Form1.CB_Alm_A_LED_Enab.Checked = False
        End If

        If (DevMemImgWorkingAlarm(0 + index + 23) And &H1) = &H1 Then
            Form1.RB_Alm_A_LED_Flash.Checked = True
        Else
            Form1.RB_Alm_A_LED_Steady.Checked = True
        End If

        Select Case (DevMemImgWorkingAlarm(0 + index + 22) And &H6)
            Case &H0
                Form1.RB_Alm_A_LED_Off.Checked = True
            Case &H2
                Form1.RB_Alm_A_LED_Red.Checked = True
            Case &H4
                Form1.RB_Alm_A_LED_Green.Checked = True
            Case Else
                Form1.RB_Alm_A_LED_White.Checked = True
        End Select

        'Setup Alarm Relay OP1 and Relay OP2 Control Options
        If (DevMemImgWorkingAlarm(0 + index + 22) And &H20) = &H20 Then
            Form1.CB_Alm_A_OP_1_Enab.Checked = True
        Else
            Form1.CB_Alm_A_OP_1_Enab.Checked = False
        End If

        If (DevMemImgWorkingAlarm(0 + index + 22) And &H40) = &H40 Then
            Form1.CB_Alm_A_OP_2_Enab.Checked = True
        Else
            Form1.CB_Alm_A_OP_2_Enab.Checked = False
        End If

        'Setup Reset/Alarm Options
        If (DevMemImgWorkingAlarm(0 + index + 23) And &H2) = &H2 Then
            Form1.CB_Alm_A_Mess_Enab.Checked = True
        Else
            Form1.CB_Alm_A_Mess_Enab.Checked = False
        End If

        'Setup Flash Message
        Form1.Lab_Alm_A_Mess_Text.Text = Chr(DevMemImgWorkingAlarm(0 + index + 24)) + Chr(DevMemImgWorkingAlarm(0 + index + 25)) + Chr(DevMemImgWorkingAlarm(0 + index + 26)) + Chr(DevMemImgWorkingAlarm(0 + index + 27))

    End Sub
    Public Sub TransferFormToDevMemImgWorking()
        Dim LP As Integer
        Dim wrkLng As Long
        Dim Temp2 As String

        'Clear Array
        For LP = 0 To 1023
            DevMemImgWorking(LP) = 0
        Next LP

        'Display Message
        DevMemImgWorking(0 + 580) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 1, 1))
        DevMemImgWorking(0 + 581) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 2, 1))
        DevMemImgWorking(0 + 582) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 3, 1))
        DevMemImgWorking(0 + 583) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 4, 1))

        'Display Decimal Point
        '*******************************************************************
        If Form1.RB_Disp_LDP_3.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &HC0)
        End If
        If Form1.RB_Disp_LDP_2.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H80)
        End If
        If Form1.RB_Disp_LDP_1.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H40)
        End If

        'Display Colour
        '*******************************************************************
        If Form1.RB_Gen_DC_White.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H3)
        Else
            If Form1.RB_Gen_DC_Green.Checked = True Then
                DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H2)
            Else
                If Form1.RB_Gen_DC_Red.Checked = True Then
                    DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H1)
                End If
            End If
        End If

        'Intensity Level
        '*******************************************************************
        DevMemImgWorking(0 + 584) = CByte(Form1.Track_Gen_Intensity.Value * 255 / 100)


        'Alarm Intensity Level
        '*******************************************************************
        DevMemImgWorking(0 + 280) = CByte(Form1.Track_Gen_Alarm_Intensity.Value * 255 / 100)

        'Display Zero Value
        '*******************************************************************
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Display_Zero.Text)), (0 + 528))

        'BarGraph Display Maximum and Minimum Values
        '******************************************************************************
        If (CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Max.Text) = CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Min.Text)) Then
            MsgBox("Custom Max and Min values are the same, Not allowed", MsgBoxStyle.Critical, "Error")
            Form1.TB_BarGraph_BGS_Disp_Max.Text = "600"
            Form1.TB_BarGraph_BGS_Disp_Min.Text = "0"
        End If

        If (CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Max.Text) < CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Min.Text)) Then
            Temp2 = Form1.TB_BarGraph_BGS_Disp_Max.Text
            Form1.TB_BarGraph_BGS_Disp_Max.Text = Form1.TB_BarGraph_BGS_Disp_Min.Text
            Form1.TB_BarGraph_BGS_Disp_Min.Text = Temp2
        End If

        wrkLng = CLng(CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Max.Text))
        DevMemImgWorking(0 + 560) = CByte(wrkLng And &HFF)
        DevMemImgWorking(0 + 561) = CByte(Int(wrkLng / 256) And &HFF)

        wrkLng = CLng(CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Min.Text))
        DevMemImgWorking(0 + 562) = CByte(wrkLng And &HFF)
        DevMemImgWorking(0 + 563) = CByte(Int(wrkLng / 256) And &HFF)

        'Process Value Selection Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Percent.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H10)
        End If

        'Bargraph Colour Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Centre.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H20)
        End If

        'Bargraph Peak Bar Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Peak_Bar.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H4)
        End If

        'Bargraph Peak Digit Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Peak_Digit.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H2)
        End If

        'Bargraph Peak Hold Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Peak_Hold.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H8)
        End If

        'Barraph Text Values
        '*****************************************************
        DevMemImgWorking(0 + 564) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 1, 1))
        DevMemImgWorking(0 + 565) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 2, 1))
        DevMemImgWorking(0 + 566) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 3, 1))
        DevMemImgWorking(0 + 567) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 4, 1))

        DevMemImgWorking(0 + 568) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_3_4.Text, 1, 1))
        DevMemImgWorking(0 + 569) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_3_4.Text, 2, 1))
        DevMemImgWorking(0 + 570) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_3_4.Text, 3, 1))

        DevMemImgWorking(0 + 571) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_2.Text, 1, 1))
        DevMemImgWorking(0 + 572) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_2.Text, 2, 1))
        DevMemImgWorking(0 + 573) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_2.Text, 3, 1))

        DevMemImgWorking(0 + 574) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_4.Text, 1, 1))
        DevMemImgWorking(0 + 575) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_4.Text, 2, 1))
        DevMemImgWorking(0 + 576) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_4.Text, 3, 1))

        DevMemImgWorking(0 + 577) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Bottom.Text, 1, 1))
        DevMemImgWorking(0 + 578) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Bottom.Text, 2, 1))
        DevMemImgWorking(0 + 579) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Bottom.Text, 3, 1))

        'BarGraph 10 Operator
        '*****************************************************
        If Form1.LB_BarGraph_BGS_X10.Visible = True Then
            DevMemImgWorking(0 + 589) = CByte(DevMemImgWorking(0 + 589) Or &H1)
        End If

        'Scale Selection
        '*******************************************************************
        If Form1.RB_Scale_Lin.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H8)
        End If
        If Form1.RB_Scale_SO.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H4)
        End If

        'Scale Offset & Scale
        '*******************************************************************
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Scale_SO_Scale.Text)), (0 + 522))
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Scale_SO_Offset.Text)), (0 + 525))

        'Scale Points
        '*******************************************************************
        DevMemImgWorking(0 + 281) = CByte(Form1.Track_Scale_NoDataPnts.Value - 1)

        Dim TVar1 As Short
        Dim TVar2 As Double
        Dim TVar3 As Double

        'Output Slope & Offsets Calculations
        For TVar1 = 0 To 19
            Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1)).Text)), (0 + 282 + 3 * TVar1))
        Next TVar1

        For TVar1 = 0 To 19
            Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1)).Text)), (0 + 342 + 3 * TVar1))
        Next TVar1

        Convert_Single_To_Array(DevMemImgWorking, 1, (0 + 402))
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 462))

        For TVar1 = 1 To 19
            TVar2 = CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1)).Text) - CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1 - 1)).Text)
            If TVar2 <> 0 Then
                TVar3 = (CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1)).Text) - CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1 - 1)).Text)) / (CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1)).Text) - CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1 - 1)).Text))
            Else
                TVar3 = 0
            End If

            Convert_Single_To_Array(DevMemImgWorking, CSng(TVar3), (0 + 402 + 3 * TVar1))
            TVar2 = CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1 - 1)).Text) - (TVar3 * CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1 - 1)).Text))
            Convert_Single_To_Array(DevMemImgWorking, CSng(TVar2), (0 + 462 + 3 * TVar1))
        Next TVar1

        'Analog Output Mode
        '*******************************************************************
        If Form1.RB_Outputs_Type_1_Dig.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H10)
        End If
        If Form1.RB_Outputs_Type_2_Dig.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H20)
        End If

        'Digital Outputs
        '*******************************************************************
        If Form1.RB_Outputs_Digital_1_NC.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H40)
        End If
        If Form1.RB_Outputs_Digital_2_NC.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H80)
        End If

        'Analog Output Current
        '*******************************************************************
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_1_Range_4.Text)), (0 + 531))
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_1_Range_20.Text)), (0 + 534))
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_2_Range_4.Text)), (0 + 537))
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_2_Range_20.Text)), (0 + 540))


        'Setup Alarms
        '****************************************************************
        TransferFormToDevMemImgWorkingAlarm(AlarmNumber)

        For LP = 0 To 279
            DevMemImgWorking(LP) = DevMemImgWorkingAlarm(LP)
        Next LP

        'Response Time
        '*****************************************************
        'Setup Response Times
        DevMemImgWorking(0 + 555) = CByte(Form1.Track_Resp_Bar.Value)
        DevMemImgWorking(0 + 556) = CByte(Form1.Track_Resp_Digit.Value)
        DevMemImgWorking(0 + 557) = CByte(Form1.Track_Resp_Alarm.Value)

        DevMemImgWorking(0 + 585) = CByte(2 ^ (Form1.Track_Resp_Peak.Value) - 1)
        If DevMemImgWorking(0 + 585) = 0 Then DevMemImgWorking(0 + 585) = 1
        DevMemImgWorking(0 + 586) = CByte(Form1.Track_Resp_Peak.Value)

        'Relay On Times
        '*****************************************************
        If Form1.RB_Resp_OP1_On_120.Checked = True Then
            DevMemImgWorking(0 + 549) = 240
        Else
            If Form1.RB_Resp_OP1_On_90.Checked = True Then
                DevMemImgWorking(0 + 549) = 180
            Else
                If Form1.RB_Resp_OP1_On_70.Checked = True Then
                    DevMemImgWorking(0 + 549) = 140
                Else
                    If Form1.RB_Resp_OP1_On_60.Checked = True Then
                        DevMemImgWorking(0 + 549) = 120
                    Else
                        If Form1.RB_Resp_OP1_On_45.Checked = True Then
                            DevMemImgWorking(0 + 549) = 90
                        Else
                            If Form1.RB_Resp_OP1_On_30.Checked = True Then
                                DevMemImgWorking(0 + 549) = 60
                            Else
                                If Form1.RB_Resp_OP1_On_20.Checked = True Then
                                    DevMemImgWorking(0 + 549) = 40
                                Else
                                    If Form1.RB_Resp_OP1_On_15.Checked = True Then
                                        DevMemImgWorking(0 + 549) = 30
                                    Else
                                        If Form1.RB_Resp_OP1_On_10.Checked = True Then
                                            DevMemImgWorking(0 + 549) = 20
                                        Else
                                            If Form1.RB_Resp_OP1_On_5.Checked = True Then
                                                DevMemImgWorking(0 + 549) = 10
                                            Else
                                                If Form1.RB_Resp_OP1_On_2.Checked = True Then
                                                    DevMemImgWorking(0 + 549) = 4
                                                Else
                                                    If Form1.RB_Resp_OP1_On_1.Checked = True Then
                                                        DevMemImgWorking(0 + 549) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP1_On_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 549) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 549) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Form1.RB_Resp_OP1_Off_120.Checked = True Then
            DevMemImgWorking(0 + 550) = 240
        Else
            If Form1.RB_Resp_OP1_Off_90.Checked = True Then
                DevMemImgWorking(0 + 550) = 180
            Else
                If Form1.RB_Resp_OP1_Off_70.Checked = True Then
                    DevMemImgWorking(0 + 550) = 140
                Else
                    If Form1.RB_Resp_OP1_Off_60.Checked = True Then
                        DevMemImgWorking(0 + 550) = 120
                    Else
                        If Form1.RB_Resp_OP1_Off_45.Checked = True Then
                            DevMemImgWorking(0 + 550) = 90
                        Else
                            If Form1.RB_Resp_OP1_Off_30.Checked = True Then
                                DevMemImgWorking(0 + 550) = 60
                            Else
                                If Form1.RB_Resp_OP1_Off_20.Checked = True Then
                                    DevMemImgWorking(0 + 550) = 40
                                Else
                                    If Form1.RB_Resp_OP1_Off_15.Checked = True Then
                                        DevMemImgWorking(0 + 550) = 30
                                    Else
                                        If Form1.RB_Resp_OP1_Off_10.Checked = True Then
                                            DevMemImgWorking(0 + 550) = 20
                                        Else
                                            If Form1.RB_Resp_OP1_Off_5.Checked = True Then
                                                DevMemImgWorking(0 + 550) = 10
                                            Else
                                                If Form1.RB_Resp_OP1_Off_2.Checked = True Then
                                                    DevMemImgWorking(0 + 550) = 4
                                                Else
                                                    If Form1.RB_Resp_OP1_Off_1.Checked = True Then
                                                        DevMemImgWorking(0 + 550) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP1_Off_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 550) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 550) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Form1.RB_Resp_OP2_On_120.Checked = True Then
            DevMemImgWorking(0 + 551) = 240
        Else
            If Form1.RB_Resp_OP2_On_90.Checked = True Then
                DevMemImgWorking(0 + 551) = 180
            Else
                If Form1.RB_Resp_OP2_On_70.Checked = True Then
                    DevMemImgWorking(0 + 551) = 140
                Else
                    If Form1.RB_Resp_OP2_On_60.Checked = True Then
                        DevMemImgWorking(0 + 551) = 120
                    Else
                        If Form1.RB_Resp_OP2_On_45.Checked = True Then
                            DevMemImgWorking(0 + 551) = 90
                        Else
                            If Form1.RB_Resp_OP2_On_30.Checked = True Then
                                DevMemImgWorking(0 + 551) = 60
                            Else
                                If Form1.RB_Resp_OP2_On_20.Checked = True Then
                                    DevMemImgWorking(0 + 551) = 40
                                Else
                                    If Form1.RB_Resp_OP2_On_15.Checked = True Then
                                        DevMemImgWorking(0 + 551) = 30
                                    Else
                                        If Form1.RB_Resp_OP2_On_10.Checked = True Then
                                            DevMemImgWorking(0 + 551) = 20
                                        Else
                                            If Form1.RB_Resp_OP2_On_5.Checked = True Then
                                                DevMemImgWorking(0 + 551) = 10
                                            Else
                                                If Form1.RB_Resp_OP2_On_2.Checked = True Then
                                                    DevMemImgWorking(0 + 551) = 4
                                                Else
                                                    If Form1.RB_Resp_OP2_On_1.Checked = True Then
                                                        DevMemImgWorking(0 + 551) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP2_On_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 551) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 551) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Form1.RB_Resp_OP2_Off_120.Checked = True Then
            DevMemImgWorking(0 + 552) = 240
        Else
            If Form1.RB_Resp_OP2_Off_90.Checked = True Then
                DevMemImgWorking(0 + 552) = 180
            Else
                If Form1.RB_Resp_OP2_Off_70.Checked = True Then
                    DevMemImgWorking(0 + 552) = 140
                Else
                    If Form1.RB_Resp_OP2_Off_60.Checked = True Then
                        DevMemImgWorking(0 + 552) = 120
                    Else
                        If Form1.RB_Resp_OP2_Off_45.Checked = True Then
                            DevMemImgWorking(0 + 552) = 90
                        Else
                            If Form1.RB_Resp_OP2_Off_30.Checked = True Then
                                DevMemImgWorking(0 + 552) = 60
                            Else
                                If Form1.RB_Resp_OP2_Off_20.Checked = True Then
                                    DevMemImgWorking(0 + 552) = 40
                                Else
                                    If Form1.RB_Resp_OP2_Off_15.Checked = True Then
                                        DevMemImgWorking(0 + 552) = 30
                                    Else
                                        If Form1.RB_Resp_OP2_Off_10.Checked = True Then
                                            DevMemImgWorking(0 + 552) = 20
                                        Else
                                            If Form1.RB_Resp_OP2_Off_5.Checked = True Then
                                                DevMemImgWorking(0 + 552) = 10
                                            Else
                                                If Form1.RB_Resp_OP2_Off_2.Checked = True Then
                                                    DevMemImgWorking(0 + 552) = 4
                                                Else
                                                    If Form1.RB_Resp_OP2_Off_1.Checked = True Then
                                                        DevMemImgWorking(0 + 552) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP2_Off_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 552) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 552) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If


        'Special Modes & Test Mode
        '****************************************************************
        If Form1.CB_Disp_TestMode.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H1)
        End If

        Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)

            Case "022173-01"
                APM_M2_XferForm2DevMemImg()

            Case "022173-02"
                APM_M2_XferForm2DevMemImg()

            Case "022173-03"
                APM_M2_XferForm2DevMemImg()

            Case "022173-07"
                APM_M2_XferForm2DevMemImg()

            Case "022173-09"
                'Revolution Meter
                APM_Rate_XferForm2DevMemImg()

            Case "022173-10"
                APM_M2_XferForm2DevMemImg()

            Case "022173-14"
                'Micro Amp Meter
                APM_M2_XferForm2DevMemImg()

            Case "022173-15"
                APM_M2_XferForm2DevMemImg()

            Case Else
                'Should not happen but handles it anyway

        End Select

    End Sub

    Public Sub TransferFormToDevMemImgWorkingAlarm(ByVal AlarmIndex As Integer)

        Dim index As Short

        index = CShort(AlarmIndex * 28)

        DevMemImgWorkingAlarm(0 + index + 22) = 0
        DevMemImgWorkingAlarm(0 + index + 23) = 0

        'Setup Test - Checked Via Status
        '****************************************************************
        If Form1.RB_Alm_S_Enable.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H1)
        End If

        If Form1.RB_Alm_T_C_Outside.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H18)
        End If
        If Form1.RB_Alm_T_C_Between.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H10)
        End If
        If Form1.RB_Alm_T_C_Below.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H8)
        End If

        'Setup Test Options
        If Form1.CB_Alm_T_Advanced.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 23) = CByte(DevMemImgWorkingAlarm(0 + index + 23) Or &H4)
        End If

        'Setup Alarm Above Value
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_H_Above.Text)), (0 + index + 1))

        'Setup Alarm Below Value
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_H_Below.Text)), (0 + index + 4))

        'Setup Alarm Hysterisis
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.Track_Alm_T_V_H_Value.Value / 10)), (0 + index + 7))

        'Setup Deadman Top Upper
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_TopUpper.Text)), (0 + index + 10))

        'Setup Deadman Top Lower
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_TopLower.Text)), (0 + index + 13))

        'Setup Deadman Bottom Upper
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_BottomUpper.Text)), (0 + index + 16))

        'Setup Deadman Bottom Lower
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_BottomLower.Text)), (0 + index + 19))

        'Setup Alarm Status Output Option
        '****************************************************************
        'Alarm LED
        If Form1.CB_Alm_A_LED_Enab.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H80)
        End If

        If Form1.RB_Alm_A_LED_Flash.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 23) = CByte(DevMemImgWorkingAlarm(0 + index + 23) Or &H1)
        End If

        If Form1.RB_Alm_A_LED_White.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H6)
        End If
        If Form1.RB_Alm_A_LED_Green.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H4)
        End If
        If Form1.RB_Alm_A_LED_Red.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H2)
        End If

        'Setup Alarm Relay OP1 and Relay OP2 Control Options
        If Form1.CB_Alm_A_OP_1_Enab.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H20)
        End If

        If Form1.CB_Alm_A_OP_2_Enab.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H40)
        End If

        'Setup Reset/Alarm Options
        If Form1.CB_Alm_A_Mess_Enab.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 23) = CByte(DevMemImgWorkingAlarm(0 + index + 23) Or &H2)
        End If

        'Setup Flash Message
        DevMemImgWorkingAlarm(0 + index + 24) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 1, 1))
        DevMemImgWorkingAlarm(0 + index + 25) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 2, 1))
        DevMemImgWorkingAlarm(0 + index + 26) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 3, 1))
        DevMemImgWorkingAlarm(0 + index + 27) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 4, 1))


    End Sub

    Public Sub GoLoadConfigurationData(ByVal FilePath, ByVal FileName)

        Dim LP As Integer
        Dim Data() As Byte = New Byte(1024) {}
        Dim ss As String
        Dim Temp1 As String
        Dim FileRead As StreamReader

        Try
            FileRead = My.Computer.FileSystem.OpenTextFileReader(FilePath + "\" + FileName)
        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Code
        Try
            Temp1 = FileRead.ReadLine

        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Data
        Try
            For LP = 0 To 1024 - 1
                ss = FileRead.ReadLine
                Data(LP) = CByte(CDbl_Chk(ss))

            Next LP
        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        FileRead.Close()

        For LP = 0 To 1024 - 1
            DevMemImgWorking(LP) = Data(LP)
        Next LP


        If Len(Temp1) >= 13 Then
            If Val(Mid(Temp1, 12, 2)) < 10 Then
                APM_AllModels_Convert_Old_Rev_MemMap()
                Select Case Mid(Temp1, 1, 9)

                    Case "022121-01"
                        'Volt Meter
                        APM_VOLT_Convert_Old_Rev_MemMap()

                    Case "022121-02"
                        'Amp Meter
                        APM_AMP_Convert_Old_Rev_MemMap()

                    Case "022121-03"
                        'Freq Meter
                        APM_FREQ_Convert_Old_Rev_MemMap()

                    Case "022121-10"
                        'Current Transducer
                        APM_CT_Convert_Old_Rev_MemMap()

                    Case "022121-14"
                        'Micro Amp Meter
                        APM_MICRO_Convert_Old_Rev_MemMap()

                    Case "022121-15"
                        APM_M2_Convert_Old_Rev_MemMap()

                    Case Else
                        'Should not happen but handles it anyway

                End Select
            End If
        End If


    End Sub


    Public Sub GoSaveConfigurationData(ByVal FilePath As String, ByVal FileName As String)
        Dim LP As Integer
        Dim SW1 As StreamWriter = New StreamWriter(FilePath + "\" + FileName)
        Dim Temp1 As String

        Using SW1
            Temp1 = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
            SW1.WriteLine(Temp1)
            For LP = 0 To 1023
                SW1.WriteLine(CStr(DevMemImgWorking(LP)))
            Next LP
        End Using

    End Sub


    Public Sub GoLoadCalibrationData(ByVal FilePath, ByVal FileName)
        Dim Data() As Byte = New Byte(1024) {}
        Dim ss As String
        Dim FileRead As StreamReader

        Try
            FileRead = My.Computer.FileSystem.OpenTextFileReader(FilePath + "\" + FileName)
        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Code
        Try
            ss = FileRead.ReadLine

        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Data
        Try
            Form1.TB_Cal_0.Text = FileRead.ReadLine
            Form1.TB_Cal_1.Text = FileRead.ReadLine
            Form1.TB_Cal_2.Text = FileRead.ReadLine
            Form1.TB_Cal_3.Text = FileRead.ReadLine
            Form1.TB_Cal_4.Text = FileRead.ReadLine
            Form1.TB_Cal_5.Text = FileRead.ReadLine
            Form1.TB_Cal_6.Text = FileRead.ReadLine
            Form1.TB_Cal_7.Text = FileRead.ReadLine
            Form1.TB_Cal_8.Text = FileRead.ReadLine
            Form1.TB_Cal_9.Text = FileRead.ReadLine
            Form1.TB_Cal_10.Text = FileRead.ReadLine
            Form1.TB_Cal_11.Text = FileRead.ReadLine
            Form1.TB_Cal_12.Text = FileRead.ReadLine
            Form1.TB_Cal_13.Text = FileRead.ReadLine
            Form1.TB_Cal_14.Text = FileRead.ReadLine
            Form1.TB_Cal_15.Text = FileRead.ReadLine
            Form1.TB_Cal_16.Text = FileRead.ReadLine
            Form1.TB_Cal_17.Text = FileRead.ReadLine

            Form1.TB_Cal_18.Text = FileRead.ReadLine
            Form1.TB_Cal_19.Text = FileRead.ReadLine
            Form1.TB_Cal_20.Text = FileRead.ReadLine
            Form1.TB_Cal_21.Text = FileRead.ReadLine
            Form1.TB_Cal_22.Text = FileRead.ReadLine
            Form1.TB_Cal_23.Text = FileRead.ReadLine
            Form1.TB_Cal_24.Text = FileRead.ReadLine
            Form1.TB_Cal_25.Text = FileRead.ReadLine
            Form1.TB_Cal_26.Text = FileRead.ReadLine
            Form1.TB_Cal_27.Text = FileRead.ReadLine
            Form1.TB_Cal_28.Text = FileRead.ReadLine
            Form1.TB_Cal_29.Text = FileRead.ReadLine
            Form1.TB_Cal_30.Text = FileRead.ReadLine
            Form1.TB_Cal_31.Text = FileRead.ReadLine
            Form1.TB_Cal_32.Text = FileRead.ReadLine
            Form1.TB_Cal_33.Text = FileRead.ReadLine
            Form1.TB_Cal_34.Text = FileRead.ReadLine
            Form1.TB_Cal_35.Text = FileRead.ReadLine

            Form1.TB_Cal_36.Text = FileRead.ReadLine
            Form1.TB_Cal_37.Text = FileRead.ReadLine
            Form1.TB_Cal_38.Text = FileRead.ReadLine
            Form1.TB_Cal_39.Text = FileRead.ReadLine
            Form1.TB_Cal_40.Text = FileRead.ReadLine
            Form1.TB_Cal_41.Text = FileRead.ReadLine
            Form1.TB_Cal_42.Text = FileRead.ReadLine
            Form1.TB_Cal_43.Text = FileRead.ReadLine
            Form1.TB_Cal_44.Text = FileRead.ReadLine
            Form1.TB_Cal_45.Text = FileRead.ReadLine
            Form1.TB_Cal_46.Text = FileRead.ReadLine
            Form1.TB_Cal_47.Text = FileRead.ReadLine
            Form1.TB_Cal_48.Text = FileRead.ReadLine
            Form1.TB_Cal_49.Text = FileRead.ReadLine
            Form1.TB_Cal_50.Text = FileRead.ReadLine
            Form1.TB_Cal_51.Text = FileRead.ReadLine
            Form1.TB_Cal_52.Text = FileRead.ReadLine
            Form1.TB_Cal_53.Text = FileRead.ReadLine

            Form1.TB_Cal_54.Text = FileRead.ReadLine
            Form1.TB_Cal_55.Text = FileRead.ReadLine
            Form1.TB_Cal_56.Text = FileRead.ReadLine
            Form1.TB_Cal_57.Text = FileRead.ReadLine
            Form1.TB_Cal_58.Text = FileRead.ReadLine
            Form1.TB_Cal_59.Text = FileRead.ReadLine
            Form1.TB_Cal_60.Text = FileRead.ReadLine
            Form1.TB_Cal_61.Text = FileRead.ReadLine
            Form1.TB_Cal_62.Text = FileRead.ReadLine
            Form1.TB_Cal_63.Text = FileRead.ReadLine
            Form1.TB_Cal_64.Text = FileRead.ReadLine
            Form1.TB_Cal_65.Text = FileRead.ReadLine
            Form1.TB_Cal_66.Text = FileRead.ReadLine

            If MsgBox("Overwrite Serial Number", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Form1.TB_Cal_M_SN1.Text = FileRead.ReadLine
                Form1.TB_Cal_M_SN2.Text = FileRead.ReadLine
                Form1.TB_Cal_M_SN3.Text = FileRead.ReadLine
                Form1.TB_Cal_M_SN4.Text = FileRead.ReadLine
            End If


        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        FileRead.Close()


    End Sub
    Public Sub GoSaveCalibrationData(ByVal FilePath As String, ByVal FileName As String)
        Dim Temp1 As String

        Using SW1 As StreamWriter = New StreamWriter(FilePath + "\" + FileName)
            Temp1 = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
            SW1.WriteLine(Temp1)

            SW1.WriteLine(Form1.TB_Cal_0.Text)
            SW1.WriteLine(Form1.TB_Cal_1.Text)
            SW1.WriteLine(Form1.TB_Cal_2.Text)
            SW1.WriteLine(Form1.TB_Cal_3.Text)
            SW1.WriteLine(Form1.TB_Cal_4.Text)
            SW1.WriteLine(Form1.TB_Cal_5.Text)
            SW1.WriteLine(Form1.TB_Cal_6.Text)
            SW1.WriteLine(Form1.TB_Cal_7.Text)
            SW1.WriteLine(Form1.TB_Cal_8.Text)
            SW1.WriteLine(Form1.TB_Cal_9.Text)
            SW1.WriteLine(Form1.TB_Cal_10.Text)
            SW1.WriteLine(Form1.TB_Cal_11.Text)
            SW1.WriteLine(Form1.TB_Cal_12.Text)
            SW1.WriteLine(Form1.TB_Cal_13.Text)
            SW1.WriteLine(Form1.TB_Cal_14.Text)
            SW1.WriteLine(Form1.TB_Cal_15.Text)
            SW1.WriteLine(Form1.TB_Cal_16.Text)
            SW1.WriteLine(Form1.TB_Cal_17.Text)

            SW1.WriteLine(Form1.TB_Cal_18.Text)
            SW1.WriteLine(Form1.TB_Cal_19.Text)
            SW1.WriteLine(Form1.TB_Cal_20.Text)
            SW1.WriteLine(Form1.TB_Cal_21.Text)
            SW1.WriteLine(Form1.TB_Cal_22.Text)
            SW1.WriteLine(Form1.TB_Cal_23.Text)
            SW1.WriteLine(Form1.TB_Cal_24.Text)
            SW1.WriteLine(Form1.TB_Cal_25.Text)
            SW1.WriteLine(Form1.TB_Cal_26.Text)
            SW1.WriteLine(Form1.TB_Cal_27.Text)
            SW1.WriteLine(Form1.TB_Cal_28.Text)
            SW1.WriteLine(Form1.TB_Cal_29.Text)
            SW1.WriteLine(Form1.TB_Cal_30.Text)
            SW1.WriteLine(Form1.TB_Cal_31.Text)
            SW1.WriteLine(Form1.TB_Cal_32.Text)
            SW1.WriteLine(Form1.TB_Cal_33.Text)
            SW1.WriteLine(Form1.TB_Cal_34.Text)
            SW1.WriteLine(Form1.TB_Cal_35.Text)

            SW1.WriteLine(Form1.TB_Cal_36.Text)
            SW1.WriteLine(Form1.TB_Cal_37.Text)
            SW1.WriteLine(Form1.TB_Cal_38.Text)
            SW1.WriteLine(Form1.TB_Cal_39.Text)
            SW1.WriteLine(Form1.TB_Cal_40.Text)
            SW1.WriteLine(Form1.TB_Cal_41.Text)
            SW1.WriteLine(Form1.TB_Cal_42.Text)
            SW1.WriteLine(Form1.TB_Cal_43.Text)
            SW1.WriteLine(Form1.TB_Cal_44.Text)
            SW1.WriteLine(Form1.TB_Cal_45.Text)
            SW1.WriteLine(Form1.TB_Cal_46.Text)
            SW1.WriteLine(Form1.TB_Cal_47.Text)
            SW1.WriteLine(Form1.TB_Cal_48.Text)
            SW1.WriteLine(Form1.TB_Cal_49.Text)
            SW1.WriteLine(Form1.TB_Cal_50.Text)
            SW1.WriteLine(Form1.TB_Cal_51.Text)
            SW1.WriteLine(Form1.TB_Cal_52.Text)
            SW1.WriteLine(Form1.TB_Cal_53.Text)

            SW1.WriteLine(Form1.TB_Cal_54.Text)
            SW1.WriteLine(Form1.TB_Cal_55.Text)
            SW1.WriteLine(Form1.TB_Cal_56.Text)
            SW1.WriteLine(Form1.TB_Cal_57.Text)
            SW1.WriteLine(Form1.TB_Cal_58.Text)
            SW1.WriteLine(Form1.TB_Cal_59.Text)
            SW1.WriteLine(Form1.TB_Cal_60.Text)
            SW1.WriteLine(Form1.TB_Cal_61.Text)
            SW1.WriteLine(Form1.TB_Cal_62.Text)
            SW1.WriteLine(Form1.TB_Cal_63.Text)
            SW1.WriteLine(Form1.TB_Cal_64.Text)
            SW1.WriteLine(Form1.TB_Cal_65.Text)
            SW1.WriteLine(Form1.TB_Cal_66.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN1.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN2.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN3.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN4.Text)

        End Using

    End Sub
    Public Sub Convert_UInt32_To_Array(ByRef Array() As Byte, ByVal Value As UInt32, ByVal Location As Integer)

        Dim B1 As Byte
        Dim B2 As Byte
        Dim B3 As Byte
        Dim B4 As Byte
        Dim wrkValue As UInt32

        wrkValue = Value
        B1 = CByte(wrkValue And CType(255, UInt32))
        wrkValue = CUInt(wrkValue \ CType(256, UInt32))
        B2 = CByte(wrkValue And CType(255, UInt32))
        wrkValue = CUInt(wrkValue \ CType(256, UInt32))
        B3 = CByte(wrkValue And CType(255, UInt32))
        wrkValue = CUInt(wrkValue \ CType(256, UInt32))
        B4 = CByte(wrkValue And CType(255, UInt32))

        Array(Location + 3) = B4
        Array(Location + 2) = B3
        Array(Location + 1) = B2
        Array(Location) = B1

    End Sub

    Public Function Convert_Array_To_UInt32(ByRef Array() As Byte, ByVal Location As Integer) As UInt32

        Dim B1 As Byte = Array(Location + 3)
        Dim B2 As Byte = Array(Location + 2)
        Dim B3 As Byte = Array(Location + 1)
        Dim B4 As Byte = Array(Location)

        Dim WrkValue As UInt32

        WrkValue = (CType(B1, UInt32) * CType(256, UInt32) + CType(B2, UInt32)) * CType(256, UInt32) + CType(B3, UInt32)
        WrkValue = WrkValue * CType(256, UInt32) + CType(B4, UInt32)

        Convert_Array_To_UInt32 = WrkValue

    End Function

    Public Sub CopyStoredToWorking()

        Dim LP As Short

        For LP = 0 To 1023
            DevMemImgWorking(LP) = DevMemImgStored(LP)
        Next LP

    End Sub

    Public Sub CopyWorkingToStored()

        Dim LP As Short

        For LP = 0 To 1023
            DevMemImgStored(LP) = DevMemImgWorking(LP)
        Next LP

    End Sub

    Private Function FormatTime(ByVal Tm As Double) As String

        ' Format a time in seconds for display.

        If Tm < 1 Then
            FormatTime = Format(Int(Tm * 100) / 100, "0.00") + " Sec"
        Else
            If Tm < 10 Then
                FormatTime = Format(Int(Tm * 10) / 10, "#0.0") + " Sec"
            Else
                If Tm < 60 Then
                    FormatTime = Format(Int(Tm), "#0") + " Sec"
                Else
                    FormatTime = Format(Int(Tm / 6) / 10, "#0.0") + " Min"
                End If
            End If
        End If

    End Function

    Public Function FindBestBarText(ByVal MSB As Double, ByVal LSB As Double) As String

        ' Build the bargraph text both as it is and divided by ten,
        ' and use the one that shows the most values.

        Dim NormText As String
        Dim X10Text As String
        Dim WorkText As String
        Dim WorkTextX10 As String
        Dim NormCount As Short = 0
        Dim X10Count As Short = 0

        'Top
        WorkText = FormatDisplayText(MSB, "1XX0", "R")
        WorkTextX10 = FormatDisplayText(MSB / 10, "1XX0", "R")
        If WorkText <> "    " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "    " Then
            X10Count = X10Count + 1
        End If
        NormText = WorkText
        X10Text = WorkTextX10

        '3/4
        Dim Value34 As Double = (MSB - LSB) / 4 * 3 + LSB
        WorkText = FormatDisplayText(Value34, "XXX", "R")
        WorkTextX10 = FormatDisplayText(Value34 / 10, "XXX", "R")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        '1/2
        Dim Value12 As Double = (MSB - LSB) / 2 + LSB
        WorkText = FormatDisplayText(Value12, "XXX", "R")
        WorkTextX10 = FormatDisplayText(Value12 / 10, "XXX", "R")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        '1/4
        Dim Value14 As Double = (MSB - LSB) / 4 + LSB
        WorkText = FormatDisplayText(Value14, "XXX", "R")
        WorkTextX10 = FormatDisplayText(Value14 / 10, "XXX", "R")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        'Bottom
        WorkText = FormatDisplayText(LSB, "XX0", "L")
        WorkTextX10 = FormatDisplayText(LSB / 10, "XX0", "L")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        If X10Count > NormCount Then
            FindBestBarText = "X" + X10Text
        Else
            FindBestBarText = " " + NormText
        End If

    End Function

    Public Function FormatDisplayText(ByVal DTV As Double, ByVal Fmt As String, ByVal Just As String) As String

        ' Format a value to fit the display segments given by Fmt.
        ' A blank string is returned if the value can't be shown.

        Dim Blank As String
        Dim DispText As String
        Dim LP As Short

        Blank = Space(Len(Fmt))
        DispText = Format(DTV, "")

        If Len(DispText) > Len(Fmt) Then
            FormatDisplayText = Blank
        Else
            If Just = "R" Then
                DispText = Strings.Right(Blank + DispText, Len(Fmt))

                'Last segment can only show 0
                If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") Then
                    If Strings.Left(DispText, 1) = " " Then
                        DispText = Strings.Right(DispText, Len(DispText) - 1) + " "
                        If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") And (Strings.Left(DispText, 1) <> " ") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If

                'First segment can only show 1
                If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") And (Strings.Left(DispText, 1) <> " ") Then
                    If Strings.Right(DispText, 1) = " " Then
                        DispText = " " + Strings.Left(DispText, Len(DispText) - 1)
                        If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If
            Else
                DispText = Strings.Left(DispText + Blank, Len(Fmt))

                'First segment can only show 1
                If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") Then
                    If Strings.Right(DispText, 1) = " " Then
                        DispText = " " + Strings.Left(DispText, Len(DispText) - 1)
                        If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") And (Strings.Right(DispText, 1) <> " ") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If

                'Last segment can only show 0
                If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") And (Strings.Right(DispText, 1) <> " ") Then
                    If Strings.Left(DispText, 1) = " " Then
                        DispText = Strings.Right(DispText, Len(DispText) - 1) + " "
                        If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If
            End If

            'Show decimal separators as a dash
            For LP = 1 To Len(DispText)
                If (Mid(DispText, LP, 1) = ".") Or (Mid(DispText, LP, 1) = ",") Then
                    Mid(DispText, LP, 1) = "-"
                End If
            Next LP

            FormatDisplayText = DispText
        End If

    End Function

    Public Function CDbl_Chk(ByVal S As String) As Double

        ' Convert a string to a Double, returning 0 for empty or invalid text.

        If S = "" Then
            S = "0"
        End If

        If Math.Abs(Val(S)) < 1.0E-20 Then
            S = "0"
        End If

        Try
            CDbl_Chk = CDbl(S)
        Catch ex As Exception
            CDbl_Chk = 0
        End Try

    End Function

End Module
