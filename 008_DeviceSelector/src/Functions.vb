Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32.SafeHandles

Module Functions

    Friend FrmMy As Form1
    Public hidHandle As SafeFileHandle
    Public readHandle As SafeFileHandle
    Public writeHandle As SafeFileHandle

    Private deviceNotificationHandle As IntPtr
    Private exclusiveAccess As Boolean

    Public Capabilities As HIDP_CAPS
    Public myOld_VID As Integer = &H4D8
    Public myOld_GenII_App_PID As Integer = &H3F
    Public myOld_GenII_Boot_PID As Integer = &H3C

    Public myOld_GenIV_App_PID As Integer = &HE42
    Public myOld_GenIV_Boot_PID As Integer = &HE43
    Public myNew_VID As Integer = &H1209
    Public myNew_GenII_Boot_PID As Integer = &H7950
    Public myNew_GenII_App_PID As Integer = &H7951
    Public myNew_GenIV_Boot_PID As Integer = &H7952
    Public myNew_GenIV_App_PID As Integer = &H7953

    Public MyHid As New Hid

    ' This is the delegate for raising an event that will marshal to the main thread
    Public Delegate Sub MarshalToForm(ByVal action As String, _
        ByVal textToAdd As String)

    '/DBT messages included in .NET framework

    Friend Const WM_DEVICECHANGE As Integer = &H219
    Friend Const DBT_DEVICEARRIVAL As Integer = &H8000
    Friend Const DBT_DEVICEREMOVECOMPLETE As Integer = &H8004
    Friend Const DBT_DEVTYP_DEVICEINTERFACE As Integer = 5

    '/WriteFile, ReadFile, GetOverlappedResult, and CancelIo support

    Friend Const FILE_SHARE_READ As Integer = &H1
    Friend Const FILE_SHARE_WRITE As Integer = &H2
    Friend Const GENERIC_READ As UInt32 = &H80000000UI
    Friend Const GENERIC_WRITE As UInt32 = &H40000000
    Friend Const FILE_FLAG_OVERLAPPED As Integer = &H40000000
    Friend Const OPEN_EXISTING As Integer = 3
    Friend Const WAIT_OBJECT_0 As Integer = 0
    Friend Const WAIT_TIMEOUT As Integer = 258

    '/SetupDiGetClassDevs constants

    Friend Const DIGCF_PRESENT As Integer = &H2
    Friend Const DIGCF_DEVICEINTERFACE As Integer = &H10

    '/RegisterDeviceNotification constants

    Friend Const DEVICE_NOTIFY_WINDOW_HANDLE As Integer = &H0

    '/All structures needed for the API function calls
    <StructLayout(LayoutKind.Sequential)>
    Friend Structure SP_DEVICE_INTERFACE_DATA
        Friend cbSize As Integer
        Friend InterfaceClassGuid As Guid
        Friend Flags As Integer
        Friend Reserved As IntPtr
    End Structure

    <StructLayout(LayoutKind.Sequential)>
    Friend Class DEV_BROADCAST_HDR
        Friend dbch_size As Integer
        Friend dbch_devicetype As Integer
        Friend dbch_reserved As Integer
    End Class

    <StructLayout(LayoutKind.Sequential)>
    Friend Class DEV_BROADCAST_DEVICEINTERFACE
        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        Friend dbcc_classguid As Guid
        Friend dbcc_name As Short
    End Class

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Friend Class DEV_BROADCAST_DEVICEINTERFACE_1
        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=16, arraysubtype:=UnmanagedType.U1)> _
        Friend dbcc_classguid As Byte()

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> _
        Friend dbcc_name As Char()
    End Class

    Friend Structure HIDD_ATTRIBUTES
        Friend Size As Integer
        Friend VendorID As UShort
        Friend ProductID As UShort
        Friend VersionNumber As UShort
    End Structure

    <StructLayout(LayoutKind.Sequential)>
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

    '/Delegates used in Overlapped Input and Output.

    Private Delegate Sub ReadInputReportDelegate( _
        ByVal hidHandle As SafeFileHandle, _
        ByVal readHandle As SafeFileHandle, _
        ByVal writeHandle As SafeFileHandle, _
        ByRef myDeviceDetected As Boolean, _
        ByRef readBuffer() As Byte, _
        ByRef success As Boolean)

    Friend MustInherit Class ReportOut
        Friend MustOverride Function Write( _
    ByVal reportBuffer() As Byte, _
    ByVal deviceHandle As SafeFileHandle) As Boolean
    End Class

    Public Class OutputReportViaInterruptTransfer
        Inherits ReportOut

        Friend Overrides Function Write( _
            ByVal outputReportBuffer() As Byte, _
            ByVal writeHandle As SafeFileHandle) As Boolean

            '   In use, the first byte of the buffer must contain the Report ID.
            '   For a device that doesn't use multiple Report IDs, set the first byte to 0.

            '   Values passed to WriteFile: 
            '       hFile:  Handle to the device.
            '       lpBuffer: A pointer to the output buffer.
            '       nNumberOfBytesToWrite: The Output Report length in bytes.
            '       lpNumberOfBytesWritten: A variable to hold the number of bytes written.
            '       lpOverlapped: Null

            Dim bytesWritten As Integer = 0
            Dim success As Boolean = False

            Try

                success = WriteFile( _
                    writeHandle, _
                    outputReportBuffer, _
                    outputReportBuffer.Length, _
                    bytesWritten, _
                    IntPtr.Zero)

                If (Not success) Then
                    If writeHandle.IsInvalid Then
                    Else
                    End If
                End If

            Catch ex As Exception
                DisplayException("Write", ex)
                Throw
            End Try

            Return success
        End Function
    End Class

    Friend MustInherit Class ReportIn
        Friend MustOverride Sub Read( _
            ByVal hidHandle As SafeFileHandle, _
            ByVal readHandle As SafeFileHandle, _
            ByVal writeHandle As SafeFileHandle, _
            ByRef myDeviceDetected As Boolean, _
            ByRef readBuffer() As Byte, _
            ByRef success As Boolean)
    End Class

    Public Class InputReportViaInterruptTransfer
        Inherits ReportIn

        Public Sub CancelTransfer( _
            ByVal hidHandle As SafeFileHandle, _
            ByVal readHandle As SafeFileHandle, _
            ByVal writeHandle As SafeFileHandle, _
            ByVal eventObject As IntPtr)

            '   Cancel the pending ReadFile operation if it hasn't completed
            '   and close the handles.

            '   Values passed to CancelIo:
            '       Device handle

            Try

                CancelIo(readHandle)

                If (Not hidHandle.IsInvalid) Then
                    hidHandle.Close()
                End If

                If (Not readHandle.IsInvalid) Then
                    readHandle.Close()
                End If

                If (Not writeHandle.IsInvalid) Then
                    writeHandle.Close()

                End If

            Catch ex As Exception
                DisplayException("CancelTransfer", ex)
                Throw
            End Try
        End Sub

        Friend Overrides Sub Read( _
            ByVal hidHandle As SafeFileHandle, _
            ByVal readHandle As SafeFileHandle, _
            ByVal writeHandle As SafeFileHandle, _
            ByRef myDeviceDetected As Boolean, _
            ByRef inputReportBuffer() As Byte, _
            ByRef success As Boolean)

            '   Retrieve an Input report using an interrupt read transfer.

            '   The first byte of the returned data contains the Report ID.
            '   The caller must store the returned Report ID for later error handling

            '   Values passed to ReadFile: 
            '       hFile:  The handle to the device. 
            '       lpBuffer: A pointer to the input report buffer.
            '       nNumberOfBytesToRead: The Input Report length in bytes.
            '       lpNumberOfBytesRead: A variable to hold the number of bytes read.

            '   Values passed to the overlapped structure
            '       Offset and OffsetHigh: If data is read by handle rather than first calling
            '           WriteFile to set a file pointer, set both Offset and OffsetHigh to 0.

            '       hEvent: A handle to an event to signal when the operation is complete

            Dim overlapped As NativeOverlapped

            overlapped = Nothing
            Dim eventObject As IntPtr
            Dim bytesRead As Integer = 0
            Dim pInputReportBuffer As IntPtr
            Dim pOverlapped As IntPtr


            Try

                PrepareForOverlappedTransfer(overlapped, eventObject)

                pInputReportBuffer =
                    Marshal.AllocHGlobal(inputReportBuffer.Length)

                pOverlapped =
                    Marshal.AllocHGlobal(Marshal.SizeOf(overlapped))
                Marshal.StructureToPtr(overlapped, pOverlapped, False)

                success = ReadFile( _
                    readHandle, _
                    pInputReportBuffer, _
                    inputReportBuffer.Length, _
                    bytesRead, _
                    pOverlapped)

                If (Not success) Then

                    '   The read operation failed. Find out why.

                    Select Case WaitForSingleObject(eventObject, 3000)
                        Case WAIT_OBJECT_0

                            '   ReadFile completed.

                            success = True

                            '   Get the result.

                            GetOverlappedResult(readHandle, pOverlapped, bytesRead, False)

                        Case WAIT_TIMEOUT

                            '   Read timeout.

                            CancelIo(readHandle)
                            GetOverlappedResult(readHandle, pOverlapped, bytesRead, True)
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False

                        Case Else

                            '   Cancel the transfer. 

                            CancelIo(readHandle)
                            GetOverlappedResult(readHandle, pOverlapped, bytesRead, True)
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False

                    End Select

                End If

                If (success) Then

                    '   Copy the data to the buffer that the caller provided.

                    Marshal.Copy(pInputReportBuffer, inputReportBuffer, 0, bytesRead)

                End If

            Catch ex As Exception
                DisplayException("Read", ex)
                Throw
            Finally
                '   Clean up resources even if an exception has occurred.

                If (pOverlapped.Equals(IntPtr.Zero) = False) Then
                    Marshal.FreeHGlobal(pOverlapped)
                End If
                If (pInputReportBuffer.Equals(IntPtr.Zero) = False) Then
                    Marshal.FreeHGlobal(pInputReportBuffer)
                End If
            End Try

        End Sub

    End Class

    Public Function UsbDataIO(ApmCmd As Byte, ApmOptCnt As Byte, ApmOptAry As Byte()) As Byte()
        Dim cnt As Byte
        Dim Bytes_To_Apm() As Byte = Nothing
        Dim Bytes_From_Apm() As Byte = Nothing
        Dim myOverlappedComplete As NativeOverlapped
        myOverlappedComplete = Nothing
        Dim readEvent As IntPtr
        Dim BufferIn As IntPtr
        Dim overlappedComplete As IntPtr
        Dim BytesIn As Integer
        Dim result As Boolean
        If Not readHandle Is Nothing And Not writeHandle Is Nothing Then
            If Not readHandle.IsInvalid And Not writeHandle.IsInvalid Then
                If Capabilities.OutputReportByteLength > 0 And Capabilities.InputReportByteLength > 0 Then

                    Array.Resize(Bytes_To_Apm, Capabilities.OutputReportByteLength)

                    Array.Resize(Bytes_From_Apm, Capabilities.InputReportByteLength)
                    Bytes_To_Apm(0) = 0
                    Bytes_To_Apm(1) = ApmCmd

                    If ApmOptCnt > 0 Then
                        For cnt = 0 To ApmOptCnt - 1
                            Bytes_To_Apm(cnt + 2) = ApmOptAry(cnt)
                        Next
                    End If

                    'Exchange data with the Hid...

                    Dim outputReport As New OutputReportViaInterruptTransfer()
                    outputReport.Write(Bytes_To_Apm, writeHandle)


                    Functions.PrepareForOverlappedTransfer(myOverlappedComplete, readEvent)

                    'Test overlapped results

                    BufferIn = Marshal.AllocHGlobal(Bytes_From_Apm.Length)

                    overlappedComplete = Marshal.AllocHGlobal(Marshal.SizeOf(myOverlappedComplete))

                    Marshal.StructureToPtr(myOverlappedComplete, overlappedComplete, False)
                    result = ReadFile(readHandle, BufferIn, Bytes_From_Apm.Length, BytesIn, overlappedComplete)

                    If (Not result) Then
                        '   The read operation failed. Find out why.    

                        Select Case WaitForSingleObject(readEvent, 3000)
                            Case WAIT_OBJECT_0

                                '   ReadFile completed.

                                result = True


                                '   Get the result.

                                GetOverlappedResult(readHandle, overlappedComplete, BytesIn, False)
                            Case WAIT_TIMEOUT
                                '   Read timeout.

                                CancelIo(readHandle)
                                GetOverlappedResult(readHandle, overlappedComplete, BytesIn, True)
                                result = False
                            Case Else

                                '   Cancel the transfer. 

                                CancelIo(readHandle)
                                GetOverlappedResult(readHandle, overlappedComplete, BytesIn, True)
                                result = False
                        End Select
                    End If

                    If (result) Then
                        Marshal.Copy(BufferIn, Bytes_From_Apm, 0, BytesIn)
                    Else
                        Bytes_From_Apm = Nothing
                    End If

                    If overlappedComplete <> IntPtr.Zero Then Marshal.FreeHGlobal(overlappedComplete)

                    If BufferIn <> IntPtr.Zero Then Marshal.FreeHGlobal(BufferIn)
                    If readEvent <> IntPtr.Zero Then CloseHandle(readEvent)
                End If
            End If
        End If
        Return Bytes_From_Apm
    End Function

    Public Sub FlashTheApm(HidPath As String)

        Dim Temp_Bytes(64) As Byte

        hidHandle = CreateFile(HidPath, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
        If Not hidHandle.IsInvalid Then

            readHandle =
                CreateFile( _
                HidPath, _
                GENERIC_READ, _
                FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                IntPtr.Zero, _
                OPEN_EXISTING, _
                FILE_FLAG_OVERLAPPED, _
                0)

            If Not readHandle.IsInvalid Then

                writeHandle =
                    CreateFile( _
                    HidPath, _
                    GENERIC_WRITE, _
                    FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                    IntPtr.Zero, _
                    OPEN_EXISTING, _
                    0, _
                    0)

                If Not writeHandle.IsInvalid Then

                    UsbDataIO(&H18, 0, Temp_Bytes) ' Code for flash

                End If
                writeHandle.Close()
            End If

            readHandle.Close()
        End If

        hidHandle.Close()

    End Sub

    Public Sub BootLoaderTheApm(HidPath As String)

        Dim Temp_Bytes(64) As Byte

        hidHandle = CreateFile(HidPath, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
        If Not hidHandle.IsInvalid Then


            readHandle =
                CreateFile( _
                HidPath, _
                GENERIC_READ, _
                FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                IntPtr.Zero, _
                OPEN_EXISTING, _
                FILE_FLAG_OVERLAPPED, _
                0)


            If Not readHandle.IsInvalid Then

                writeHandle =
                    CreateFile( _
                    HidPath, _
                    GENERIC_WRITE, _
                    FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                    IntPtr.Zero, _
                    OPEN_EXISTING, _
                    0, _
                    0)

                If Not writeHandle.IsInvalid Then


                    UsbDataIO(&H10, 0, Temp_Bytes) ' Code for boot loader

                End If
                writeHandle.Close()
            End If

            readHandle.Close()
        End If

        hidHandle.Close()

    End Sub

    Public Sub ResetTheApm(HidPath As String)

        Dim Temp_Bytes(64) As Byte

        hidHandle = CreateFile(HidPath, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
        If Not hidHandle.IsInvalid Then


            readHandle =
                CreateFile( _
                HidPath, _
                GENERIC_READ, _
                FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                IntPtr.Zero, _
                OPEN_EXISTING, _
                FILE_FLAG_OVERLAPPED, _
                0)


            If Not readHandle.IsInvalid Then

                writeHandle =
                    CreateFile( _
                    HidPath, _
                    GENERIC_WRITE, _
                    FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                    IntPtr.Zero, _
                    OPEN_EXISTING, _
                    0, _
                    0)

                If Not writeHandle.IsInvalid Then


                    UsbDataIO(&H8, 0, Temp_Bytes) ' Code for reset

                End If
                writeHandle.Close()
            End If

            readHandle.Close()
        End If

        hidHandle.Close()

    End Sub

    Public Function FindTheHid() As Boolean
        Dim IsTheChosenHid As Boolean
        Dim Found As Boolean
        Dim DevicePathName(127) As String
        Dim hidGuid As System.Guid
        Dim CheckHidCount As Integer
        Dim MyHidPathCount As Integer
        Dim MyApmCount As Integer

        Try
            HidD_GetHidGuid(hidGuid)
            FindDeviceFromGuid(hidGuid, DevicePathName)
            Dim DevPath As String
            If Form1.USB_Devices.Items.Count > 0 Then
                'Need to remove offline devices from the lists
                'Start by clearing bad units from APM data lists
                If Form1.APM_Devices.Items.Count > 0 Then
                    For MyApmCount = (Form1.APM_Devices.Items.Count - 1) To 0 Step -1
                        If Form1.APM_Config_Name.Items(MyApmCount) = "Error" Then
                            'Make sure there is not a matching name in the PathList 
                            'May be because there are two path names
                            For MyHidPathCount = (Form1.USB_Devices.Items.Count - 1) To 0 Step -1
                                If Form1.APM_Devices.Items(MyApmCount) = Form1.USB_Devices.Items(MyHidPathCount) Then
                                    Form1.USB_Devices.Items.RemoveAt(MyHidPathCount)
                                    Form1.USB_Devices_Count.Items.RemoveAt(MyHidPathCount)
                                End If
                            Next
                            'Remove from Apm lists
                            Form1.APM_Devices.Items.RemoveAt(MyApmCount)
                            Form1.APM_Function.Items.RemoveAt(MyApmCount)
                            Form1.APM_Firmware.Items.RemoveAt(MyApmCount)
                            Form1.APM_Config_Name.Items.RemoveAt(MyApmCount)
                            Form1.APM_Gen.Items.RemoveAt(MyApmCount)
                            Form1.APM_BL.Items.RemoveAt(MyApmCount)
                        End If 'Error found in config name
                    Next
                End If
                'Finished removing from APM data lists
                'Start removing from Hid list
                For MyHidPathCount = Form1.USB_Devices.Items.Count - 1 To 0 Step -1
                    DevPath = Form1.USB_Devices.Items(MyHidPathCount)

                    Found = False
                    For CheckHidCount = 0 To DevicePathName.Length
                        If DevicePathName(CheckHidCount) = Nothing Then Exit For
                        If DevicePathName(CheckHidCount) = DevPath Then
                            hidHandle =
                                CreateFile( _
                                DevPath, _
                                0, _
                                FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                IntPtr.Zero, _
                                OPEN_EXISTING, _
                                0, _
                                0)
                            If Not hidHandle.IsInvalid Then
                                'It is found and able to be read from 
                                Found = True
                            End If
                            hidHandle.Close()
                            Exit For
                        End If
                    Next
                    If Not Found Then
                        'Hid may have been removed from system but not from boot or app list hence decrement number
                        'of hids attached to apm
                        If Val(Form1.USB_Devices_Count.Items(MyHidPathCount)) > 0 Then
                            Form1.USB_Devices_Count.Items(MyHidPathCount) =
                                   Val(Form1.USB_Devices_Count.Items(MyHidPathCount)) - 1
                        Else

                            Form1.USB_Devices.Items.RemoveAt(MyHidPathCount)
                            Form1.USB_Devices_Count.Items.RemoveAt(MyHidPathCount)
                            'Make sure there is not a matching name in the APM data lists
                            If Form1.APM_Devices.Items.Count > 0 Then
                                For MyApmCount = (Form1.APM_Devices.Items.Count - 1) To 0 Step -1
                                    If DevPath = Form1.APM_Devices.Items(MyApmCount) Then
                                        Form1.APM_Devices.Items.RemoveAt(MyApmCount)
                                        Form1.APM_Function.Items.RemoveAt(MyApmCount)
                                        Form1.APM_Firmware.Items.RemoveAt(MyApmCount)
                                        Form1.APM_Config_Name.Items.RemoveAt(MyApmCount)
                                        Form1.APM_Gen.Items.RemoveAt(MyApmCount)
                                        Form1.APM_BL.Items.RemoveAt(MyApmCount)
                                        If Form1.WebSiteToolStripMenuItem1.Visible Then
                                            Form1.Label9.Visible = False
                                        End If
                                    End If
                                Next
                            End If
                        End If
                    End If
                Next
            End If
            'Finished removing from Hid list
            'Start adding to Usb list
            For CheckHidCount = 0 To DevicePathName.Length
                If DevicePathName(CheckHidCount) = Nothing Then Exit For
                DevPath = DevicePathName(CheckHidCount)
                Found = False
                If Form1.USB_Devices.Items.Count > 0 Then
                    For MyHidPathCount = 0 To Form1.USB_Devices.Items.Count - 1
                        If Form1.USB_Devices.Items(MyHidPathCount) = DevPath Then
                            hidHandle =
                                CreateFile( _
                                DevPath, _
                                0, _
                                FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                IntPtr.Zero, _
                                OPEN_EXISTING, _
                                0, _
                                0)
                            If Not hidHandle.IsInvalid Then
                                'It is found and able to be read from 
                                Found = True
                            End If
                            hidHandle.Close()
                            Exit For
                        End If
                    Next
                End If
                If Not Found Then

                    hidHandle =
                     CreateFile( _
                       DevicePathName(CheckHidCount), _
                       0, _
                       FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                       IntPtr.Zero, _
                       OPEN_EXISTING, _
                       0, _
                       0)
                    If Not hidHandle.IsInvalid Then
                        Form1.USB_Devices.Items.Add(DevPath)

                        Form1.USB_Devices_Count.Items.Add(0)
                    End If
                    hidHandle.Close()
                Else
                    'Hid may have been removed from system from an APM but still attached to another HID
                    'increase the number of hids attached to APM
                    If Val(Form1.USB_Devices_Count.Items(MyHidPathCount)) < 1 Then
                        Form1.USB_Devices_Count.Items(MyHidPathCount) =
                            Val(Form1.USB_Devices_Count.Items(MyHidPathCount)) + 1
                        If Val(Form1.USB_Devices_Count.Items(MyHidPathCount)) = 1 Then
                            'Have to readd the Apm back to the APM lists by checking if the APM is in
                            'Check if the APM is still in the data lists
                            Dim DevName As String = DevicePathName(CheckHidCount)
                            Found = False

                            For MyApmCount = Form1.APM_Devices.Items.Count - 1 To 0 Step -1
                                If DevName = Form1.APM_Devices.Items(MyApmCount) Then

                                    Found = True
                                    Exit For
                                End If
                            Next

                            If Not Found Then
                                'APM is not in the APM data list
                                hidHandle =
                                 CreateFile( _
                                   DevicePathName(CheckHidCount), _
                                   0, _
                                   FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                   IntPtr.Zero, _
                                   OPEN_EXISTING, _
                                   0, _
                                   0)
                                If Not hidHandle.IsInvalid Then

                                    ' Set the Size property of Hiddattributes to the number of bytes in the structure
                                    MyHid.DeviceAttributes.Size = Runtime.InteropServices.Marshal.SizeOf(MyHid.DeviceAttributes)

                                    ' Retrieve a HIDD_ATTRIBUTES structure containing the Vendor ID, Product ID,
                                    '   and Product Version Number. Store the structure in MyDeviceAttributes.
                                    If (HidD_GetAttributes(hidHandle, MyHid.DeviceAttributes)) Then

                                        If (
                                       ((MyHid.DeviceAttributes.VendorID = myOld_VID) And
                                        (MyHid.DeviceAttributes.ProductID = myOld_GenII_App_PID)) Or
                                       ((MyHid.DeviceAttributes.VendorID = myOld_VID) And
                                        (MyHid.DeviceAttributes.ProductID = myOld_GenIV_App_PID)) Or
                                       ((MyHid.DeviceAttributes.VendorID = myNew_VID) And
                                        (MyHid.DeviceAttributes.ProductID = myNew_GenIV_App_PID)) Or
                                       ((MyHid.DeviceAttributes.VendorID = myNew_VID) And
                                        (MyHid.DeviceAttributes.ProductID = myNew_GenII_App_PID))) Then



                                            Dim IsDevice2Detected As Boolean

                                            If deviceNotificationHandle <> IntPtr.Zero Then StopReceivingDeviceNotifications(deviceNotificationHandle)
                                            IsDevice2Detected =
                                               RegisterForDeviceNotifications(DevName, FrmMy.Handle, hidGuid, deviceNotificationHandle)


                                            Capabilities = GetDeviceCapabilities(hidHandle)

                                            If IsDevice2Detected Then

                                                GetInputReportBufferSize()

                                                readHandle =
                                                    CreateFile( _
                                                    DevName, _
                                                    GENERIC_READ, _
                                                    FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                                    IntPtr.Zero, _
                                                    OPEN_EXISTING, _
                                                    FILE_FLAG_OVERLAPPED, _
                                                    0)


                                                If readHandle.IsInvalid Then

                                                    ' The file might be a mouse, and the OS has
                                                    '   exclusive access.

                                                    exclusiveAccess = True

                                                Else


                                                    writeHandle =
                                                        CreateFile( _
                                                        DevName, _
                                                        GENERIC_WRITE, _
                                                        FILE_SHARE_READ Or FILE_SHARE_WRITE, _
                                                        IntPtr.Zero, _
                                                        OPEN_EXISTING, _
                                                        0, _
                                                        0)

                                                    FlushQueue(readHandle)

                                                    GetApmData()
                                                    Form1.APM_Devices.Items.Add(DevName)
                                                    Select Case MyHid.DeviceAttributes.ProductID
                                                        Case myOld_GenII_App_PID
                                                            Form1.APM_Gen.Items.Add("Gen II uP App")

                                                        Case myNew_GenII_App_PID
                                                            Form1.APM_Gen.Items.Add("Gen II TM App")

                                                        Case myOld_GenIV_App_PID
                                                            Form1.APM_Gen.Items.Add("Gen IV uP App")

                                                        Case myNew_GenIV_App_PID
                                                            Form1.APM_Gen.Items.Add("Gen IV TM APP")

                                                    End Select


                                                    writeHandle.Close()
                                                    readHandle.Close()
                                                End If

                                                readHandle = Nothing
                                            End If
                                        ElseIf _
                                            ((MyHid.DeviceAttributes.VendorID = myOld_VID) And
                                             (MyHid.DeviceAttributes.ProductID = myOld_GenII_Boot_PID)) Or
                                            ((MyHid.DeviceAttributes.VendorID = myOld_VID) And
                                             (MyHid.DeviceAttributes.ProductID = myOld_GenIV_Boot_PID)) Or
                                            ((MyHid.DeviceAttributes.VendorID = myNew_VID) And
                                             (MyHid.DeviceAttributes.ProductID = myNew_GenIV_Boot_PID)) Or
                                            ((MyHid.DeviceAttributes.VendorID = myNew_VID) And
                                             (MyHid.DeviceAttributes.ProductID = myNew_GenII_Boot_PID)) Then


                                            Dim IsDevice2Detected As Boolean

                                            If deviceNotificationHandle <> IntPtr.Zero Then StopReceivingDeviceNotifications(deviceNotificationHandle)
                                            IsDevice2Detected =
                                                  RegisterForDeviceNotifications(DevName, FrmMy.Handle, hidGuid, deviceNotificationHandle)

                                            Capabilities = GetDeviceCapabilities(hidHandle)

                                            If IsDevice2Detected Then

                                                GetInputReportBufferSize()

                                                Form1.APM_Devices.Items.Add(DevName)

                                                Form1.APM_Function.Items.Add("Boot Mode " + Form1.BrandProdFamilyName)

                                                Form1.APM_Firmware.Items.Add("XXXXXX.XX")

                                                Form1.APM_Config_Name.Items.Add("BootLoader")

                                                Select Case MyHid.DeviceAttributes.ProductID
                                                    Case myOld_GenII_Boot_PID
                                                        Form1.APM_Gen.Items.Add("Gen II uP Boot")

                                                    Case myNew_GenII_Boot_PID
                                                        Form1.APM_Gen.Items.Add("Gen II TM Boot")

                                                    Case myOld_GenIV_Boot_PID
                                                        Form1.APM_Gen.Items.Add("Gen IV uP Boot")

                                                    Case myNew_GenIV_Boot_PID
                                                        Form1.APM_Gen.Items.Add("Gen IV TM Boot")
                                                End Select

                                                Form1.APM_BL.Items.Add("")

                                                If Form1.DetectBootmodeApm Then
                                                    Form1.BootmodeApmHid = DevName
                                                End If
                                            End If
                                        End If 'Types of Apm's
                                    End If
                                End If
                                hidHandle.Close()
                            End If
                        End If
                    End If
                End If


            Next CheckHidCount
        Catch ex As Exception
            DisplayException("FindTheHid", ex)
            Throw
        End Try
        If Form1.APM_Function.Items.Count > 0 Then
            If Form1.APM_Function.SelectedIndex = -1 Then
                Form1.APM_Function.SelectedIndex = 0
            End If
        End If
        Return IsTheChosenHid
    End Function

    Public Sub GetApmData()


        Dim Temp_Bytes(64) As Byte

        Dim Bytes_From_Apm() As Byte = Nothing

        Dim MyBrand As String

        Dim MyAppID As String

        Dim MyBootID As String

        Dim MyProdFamilyName As String

        Dim MyCalDate As String

        Dim cnt As Byte


        MyBrand = "Error"

        MyAppID = "Error"

        MyBootID = "Error"

        MyProdFamilyName = "Error"

        MyCalDate = "Not Available"

        Dim Msg As String
        Dim MsgLen As Byte
        Dim TryCnt As Byte

        Msg = "DORDERIA TECHNOLOGIES"
        MsgLen = CByte(Len(Msg))
        '  for aliasing we can put the unlock message in a var, or const
        For cnt = 1 To MsgLen
            Temp_Bytes(cnt - 1) = Asc(Mid(Msg, cnt, 1))
        Next
        Bytes_From_Apm = UsbDataIO(&H19, CByte(Len(Msg)), Temp_Bytes) ' Unlock

        Form1.Timer1.Enabled = False

        TryCnt = 5
        Do
            Bytes_From_Apm = UsbDataIO(&H11, 0, Temp_Bytes)  ' Code for Read brand ID
            TryCnt -= 1
        Loop While Bytes_From_Apm Is Nothing And TryCnt > 0

        If Not Bytes_From_Apm Is Nothing Then

            If Bytes_From_Apm.Length > 3 Then
                If Bytes_From_Apm(2) > 0 Then
                    MyBrand = ""
                    For cnt = 3 To (2 + Bytes_From_Apm(2))
                        MyBrand += Chr(Bytes_From_Apm(cnt))
                    Next
                End If
            End If

            TryCnt = 5
            Do
                Bytes_From_Apm = UsbDataIO(&H12, 0, Temp_Bytes) ' Code for Read model ID
                TryCnt -= 1
            Loop While Bytes_From_Apm Is Nothing And TryCnt > 0

            If Not Bytes_From_Apm Is Nothing Then

                If Bytes_From_Apm.Length > 3 Then
                    If Bytes_From_Apm(2) > 0 Then
                        MyAppID = ""
                        For cnt = 3 To (2 + Bytes_From_Apm(2))
                            MyAppID += Chr(Bytes_From_Apm(cnt))
                        Next
                    End If
                End If

                TryCnt = 5
                Do
                    Bytes_From_Apm = UsbDataIO(&H14, 0, Temp_Bytes) ' Code for Read boot ID
                    TryCnt -= 1
                Loop While Bytes_From_Apm Is Nothing And TryCnt > 0

                If Not Bytes_From_Apm Is Nothing Then

                    If Bytes_From_Apm.Length > 3 Then
                        If Bytes_From_Apm(2) > 0 Then
                            MyBootID = ""
                            For cnt = 3 To (2 + Bytes_From_Apm(2))
                                MyBootID += Chr(Bytes_From_Apm(cnt))
                            Next
                        End If
                    End If

                    TryCnt = 5
                    Do
                        Bytes_From_Apm = UsbDataIO(&H1A, 0, Temp_Bytes) ' Code for Read product family name
                        TryCnt -= 1
                    Loop While Bytes_From_Apm Is Nothing And TryCnt > 0

                    If Not Bytes_From_Apm Is Nothing Then

                        If Bytes_From_Apm.Length > 3 Then
                            If Bytes_From_Apm(2) > 0 Then
                                MyProdFamilyName = ""
                                For cnt = 3 To (2 + Bytes_From_Apm(2))
                                    MyProdFamilyName += Chr(Bytes_From_Apm(cnt))
                                Next
                            End If
                        End If

                        TryCnt = 5
                        Do
                            Bytes_From_Apm = UsbDataIO(&H1C, 0, Temp_Bytes) ' Code for Read Cal Date
                            TryCnt -= 1
                        Loop While Bytes_From_Apm Is Nothing And TryCnt > 0

                        If Not Bytes_From_Apm Is Nothing Then
                            If Bytes_From_Apm.Length > 3 Then
                                ' cal date is byte 2 is Year, byte 3 is Month
                                If Bytes_From_Apm(2) > 0 And Bytes_From_Apm(2) < 20 Then
                                    MyCalDate = Format(Bytes_From_Apm(2), "") + "." + Format(Bytes_From_Apm(3), "")
                                End If

                            End If
                        End If

                    End If

                End If

            End If

        End If

        Form1.APM_Function.Items.Add(MyAppID)

        Form1.APM_Firmware.Items.Add(MyProdFamilyName)

        Form1.APM_Config_Name.Items.Add(MyBootID)

        Form1.APM_BL.Items.Add(MyCalDate)
        Form1.Timer1.Enabled = True

    End Sub


    Friend Function FindDeviceFromGuid( _
        ByVal myGuid As System.Guid, _
        ByRef devicePathName() As String) As Boolean

        '   Use SetupDi API functions to retrieve the device path name of an
        '   attached device that belongs to a device interface class.

        '   Parameters

        '   myGuid: an interface class GUID to find.
        '   devicePathName: a pointer to the device path name 
        '       of an attached device.

        '   API function: SetupDiGetClassDevs
        '       Purpose: Retrieves a device information set for a specified group of devices.

        '   API function: SetupDiEnumDeviceInterfaces
        '   Requires: a DeviceInfoSet returned by SetupDiGetClassDevs.
        '       Purpose: Lists the device interfaces in a device information set.

        '   API function: SetupDiGetDeviceInterfaceDetail
        '       Purpose:  Retrieves an SP_DEVICE_INTERFACE_DETAIL_DATA structure
        '       containing information about a device.
        '       To retrieve the information, call this function twice.
        '       The first time returns the size of the structure in Length.
        '       The second time returns a pointer to the data.

        '   API function: SetupDiDestroyDeviceInfoList
        '       Purpose: Frees the memory reserved for the DeviceInfoSet returned by SetupDiGetClassDevs.

        Dim bufferSize As Integer = 0
        Dim detailDataBuffer As IntPtr = IntPtr.Zero
        Dim deviceInfoSet As IntPtr = New IntPtr()
        Dim status As Boolean
        Dim deviceFound As Boolean
        Dim lastDevice As Boolean
        Dim memberIndex As Integer
        Dim deviceInterfaceData As SP_DEVICE_INTERFACE_DATA
        Try
            '
            '  Get a handle to the device information set for all
            '  devices matching myGuid that are present at the time 
            '  SetupDiGetClassDevs is called.

            deviceInfoSet =
                SetupDiGetClassDevs( _
                myGuid, _
                IntPtr.Zero, _
                IntPtr.Zero, _
                DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE)

            '   Initialize variables for enumerating devices.

            deviceFound = False
            lastDevice = False
            memberIndex = 0

            deviceInterfaceData = New SP_DEVICE_INTERFACE_DATA()
            deviceInterfaceData.cbSize = Marshal.SizeOf(deviceInterfaceData)

            '   Begin to search the device information set for the HID.

            Do
                status = SetupDiEnumDeviceInterfaces( _
                    deviceInfoSet, _
                    IntPtr.Zero, _
                    myGuid, _
                    memberIndex, _
                    deviceInterfaceData)

                If status = False Then
                    lastDevice = True


                Else

                    SetupDiGetDeviceInterfaceDetail( _
                    deviceInfoSet, _
                    deviceInterfaceData, _
                    IntPtr.Zero, _
                    0, _
                    bufferSize, _
                    IntPtr.Zero)


                    detailDataBuffer = Marshal.AllocHGlobal(bufferSize)

                    Marshal.WriteInt32(detailDataBuffer, Convert.ToInt32(IIf(IntPtr.Size = 4, 4 + Marshal.SystemDefaultCharSize, 8)))

                    SetupDiGetDeviceInterfaceDetail( _
                        deviceInfoSet, _
                        deviceInterfaceData, _
                        detailDataBuffer, _
                        bufferSize, _
                        bufferSize, _
                        IntPtr.Zero)

                    Dim pdevicePathName As IntPtr = New IntPtr(detailDataBuffer.ToInt64 + 4)


                    devicePathName(memberIndex) = Marshal.PtrToStringAuto(pdevicePathName)

                    Marshal.FreeHGlobal(detailDataBuffer)
                    detailDataBuffer = IntPtr.Zero

                    deviceFound = True

                End If

                memberIndex = memberIndex + 1


            Loop Until lastDevice

            Return deviceFound

        Catch ex As Exception

            Throw

        Finally
            '   Free the memory allocated previously by AllocHGlobal.

            If Not (detailDataBuffer = IntPtr.Zero) Then

                Marshal.FreeHGlobal(detailDataBuffer)

            End If

            '   Free the memory reserved previously by SetupDiGetClassDevs.

            If Not (deviceInfoSet = IntPtr.Zero) Then

                SetupDiDestroyDeviceInfoList(deviceInfoSet)

            End If

        End Try


    End Function

    Friend Function RegisterForDeviceNotifications( _
        ByVal devicePathName As String, _
        ByVal formHandle As IntPtr, _
        ByVal classGuid As Guid, _
        ByRef deviceNotificationHandle As IntPtr) As Boolean

        '   A window receives messages by implementing the WndProc function.
        '   RegisterDeviceNotification directs Windows to send messages to
        '   a form to its WndProc function.

        '   RegisterDeviceNotification takes a handle (hRecipient) 
        '   and returns a handle (return value).

        '   Parameters
        '       Devicepathname: a path name passed from form
        '   hRecipient: a handle to the window that will receive device events.
        '   NotificationFilter: a pointer to a structure that contains 
        '       the device type.
        '       Returns: the device notification handle or NULL on failure.

        Dim notificationFilter As New DEV_BROADCAST_DEVICEINTERFACE()
        Dim devBroadcastDeviceInterfaceBuffer As IntPtr = IntPtr.Zero

        Try
            Dim size As Integer = Marshal.SizeOf(notificationFilter)
            notificationFilter.dbcc_size = size
            notificationFilter.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE
            notificationFilter.dbcc_reserved = 0
            notificationFilter.dbcc_classguid = classGuid

            devBroadcastDeviceInterfaceBuffer = Marshal.AllocHGlobal(size)
            Marshal.StructureToPtr(notificationFilter,
            devBroadcastDeviceInterfaceBuffer, True)

            deviceNotificationHandle =
                RegisterDeviceNotification(formHandle, devBroadcastDeviceInterfaceBuffer,
                DEVICE_NOTIFY_WINDOW_HANDLE)

            Marshal.PtrToStructure(devBroadcastDeviceInterfaceBuffer, notificationFilter)

            If (deviceNotificationHandle.ToInt64() = IntPtr.Zero.ToInt64()) Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception

            Throw

        Finally
            '   Free the memory allocated previously by AllocHGlobal.

            If Not (devBroadcastDeviceInterfaceBuffer = IntPtr.Zero) Then
                Marshal.FreeHGlobal(devBroadcastDeviceInterfaceBuffer)
            End If

        End Try

    End Function

    Friend Function GetDeviceCapabilities( _
        ByVal hidHandle As SafeFileHandle) As HIDP_CAPS

        '   Get the Hid device's capabilities.
        '   Find out the sizes of the HID's input, output, and feature reports.

        '   API function: HidP_GetCaps
        '   Gets a device's capabilities.

        '   Requires:
        '   A HIDP_CAPS structure.
        '   A top-level collection's preparsed data.

        '   Returns: a HIDP_CAPS structure 
        '   containing information about a top-level collection's capabilities.

        '   The following API functions provide the data that HidP_GetCaps requires:

        '   HidD_GetPreparsedData returns a pointer to a buffer containing information about the device's capabilities.
        '   HidP_GetCaps returns a HIDP_CAPS structure containing a top-level collection's capabilities.
        '   HidD_FreePreparsedData frees the buffer reserved by HidD_GetPreparsedData.

        Dim preparsedData As IntPtr

        Try

            HidD_GetPreparsedData(hidHandle, preparsedData)

            HidP_GetCaps(preparsedData, Capabilities)


        Catch ex As Exception
            DisplayException("GetDeviceCapabilities", ex)
            Throw
        Finally

            If Not (preparsedData = IntPtr.Zero) Then
                HidD_FreePreparsedData(preparsedData)
            End If

        End Try

        Return Capabilities

    End Function

    Private Sub GetInputReportBufferSize()
        Dim numberOfInputBuffers As Integer
        Try

            '   GetNumberOfInputBuffers

            GetNumberOfInputBuffers(hidHandle, numberOfInputBuffers)


        Catch ex As Exception
            DisplayException("GetInputReportBufferSize", ex)
            Throw
        End Try
    End Sub

    Friend Function GetNumberOfInputBuffers( _
        ByVal hidDeviceObject As SafeFileHandle, _
        ByRef numberOfInputBuffers As Integer) As Boolean

        '   Retrieve the number of Input reports the host can store.

        Try

            Return HidD_GetNumInputBuffers(hidDeviceObject, numberOfInputBuffers)

        Catch ex As Exception
            DisplayException("GetNumberOfInputBuffers", ex)
            Throw
        End Try

    End Function

    Friend Function FlushQueue( _
        ByVal hidHandle As SafeFileHandle) As Boolean

        '   Remove any Input reports waiting in the buffer.

        Try

            Return HidD_FlushQueue(hidHandle)

        Catch ex As Exception
            DisplayException("FlushQueue", ex)
            Throw
        End Try

    End Function

    Friend Sub PrepareForOverlappedTransfer( _
        ByRef hidOverlapped As NativeOverlapped, _
        ByRef eventObject As IntPtr)

        '   Create an event object and set up the overlapped structure
        '   for an overlapped ReadFile.

        Try

            eventObject = CreateEvent(IntPtr.Zero, False, False, String.Empty)

            hidOverlapped.OffsetLow = 0
            hidOverlapped.OffsetHigh = 0
            hidOverlapped.EventHandle = eventObject

        Catch ex As Exception
            DisplayException("PrepareForOverlappedTransfer", ex)
            Throw
        End Try

    End Sub

    Private Sub GetInputReportData(ByVal ar As IAsyncResult)

        '   Retrieves Input report data and status information.
        '   This routine is called automatically when the ReadInputReportDelegate's
        '   BeginInvoke method completes.

        Dim inputReportBuffer() As Byte = Nothing
        Dim success As Boolean

        Try

            Dim reportInDelegate As ReadInputReportDelegate = CType(ar.AsyncState, ReadInputReportDelegate)

            reportInDelegate.EndInvoke(True, inputReportBuffer, success, ar)

        Catch ex As Exception
            DisplayException("GetInputReportData", ex)
            Throw
        End Try

    End Sub

    '/HID API functions.
    '/All declarations are in hid.dll.Additional HID functions are available in the DDK.

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidD_FlushQueue( _
        ByVal HidDeviceObject As SafeFileHandle) As Boolean

    End Function

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidD_GetNumInputBuffers( _
        ByVal HidDeviceObject As SafeFileHandle, _
        ByRef NumberBuffers As Integer) As Boolean

    End Function

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidD_SetNumInputBuffers( _
        ByVal HidDeviceObject As SafeFileHandle, _
        ByVal NumberBuffers As Integer) As Boolean

    End Function

    <DllImport("hid.dll", SetLastError:=True)>
    Public Sub HidD_GetHidGuid( _
        ByRef HidGuid As System.Guid)

    End Sub

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidD_GetAttributes( _
        ByVal HidDeviceObject As SafeFileHandle, _
        ByRef Attributes As HIDD_ATTRIBUTES) As Boolean

    End Function

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidD_GetPreparsedData( _
        ByVal HidDeviceObject As SafeFileHandle, _
        ByRef PreparsedData As IntPtr) As Boolean

    End Function

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidP_GetCaps( _
        ByVal PreparsedData As IntPtr, _
        ByRef Capabilities As HIDP_CAPS) As Integer

    End Function

    <DllImport("hid.dll", SetLastError:=True)>
    Public Function HidD_FreePreparsedData( _
        ByVal PreparsedData As IntPtr) As Boolean

    End Function

    '/API declarations for accessing devices.

    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Function CreateFile( _
        ByVal lpFileName As String, _
        ByVal dwDesiredAccess As UInt32, _
        ByVal dwShareMode As Integer, _
        ByVal lpSecurityAttributes As IntPtr, _
        ByVal dwCreationDisposition As Integer, _
        ByVal dwFlagsAndAttributes As Integer, _
        ByVal hTemplateFile As Integer) As SafeFileHandle

    End Function

    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function CancelIo( _
        hFile As SafeFileHandle) As Integer

    End Function

    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function WriteFile(
    ByVal hFile As SafeFileHandle,
    ByVal lpBuffer As Byte(),
    ByVal nNumberOfBytesToWrite As Integer,
    ByRef lpNumberOfBytesWritten As Integer,
    ByVal lpOverlapped As IntPtr) As Boolean

    End Function

    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Function CreateEvent( _
    ByVal SecurityAttributes As IntPtr, _
    ByVal bManualReset As Boolean, _
    ByVal bInitialState As Boolean, _
    ByVal lpName As String) As IntPtr

    End Function

    <DllImport("kernel32.dll", SetLastError:=True)>
    Private Function CloseHandle( _
    ByVal hObject As IntPtr) As Boolean

    End Function

    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function ReadFile( _
        ByVal hFile As SafeFileHandle, _
        ByVal lpBuffer As IntPtr, _
        ByVal nNumberOfBytesToRead As Integer, _
        ByRef lpNumberOfBytesRead As Integer, _
        ByVal lpOverlapped As IntPtr) As Boolean

    End Function

    <DllImport("kernel32.dll", SetLastError:=True)>
    Public Function WaitForSingleObject( _
    ByVal hHandle As IntPtr, _
    ByVal dwMilliseconds As Integer) As Integer

    End Function

    <DllImport("kernel32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Function GetOverlappedResult( _
        ByVal hFile As SafeFileHandle, _
        ByVal lpOverlapped As IntPtr, _
        ByRef lpNumberOfBytesTransferred As Integer, _
        ByVal bWait As Boolean) As Boolean

    End Function

    '/API declarations used with device and interface change notifications.

    <DllImport("setupapi.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Function SetupDiGetClassDevs( _
        ByRef ClassGuid As System.Guid, _
        ByVal Enumerator As IntPtr, _
        ByVal hwndParent As IntPtr, _
        ByVal Flags As Integer) As IntPtr

    End Function


    <DllImport("setupapi.dll", SetLastError:=True)>
    Public Function SetupDiEnumDeviceInterfaces( _
        ByVal DeviceInfoSet As IntPtr, _
        ByVal DeviceInfoData As IntPtr, _
        ByRef InterfaceClassGuid As System.Guid, _
        ByVal MemberIndex As Integer, _
        ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA) As Boolean

    End Function

    <DllImport("setupapi.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Function SetupDiGetDeviceInterfaceDetail( _
        ByVal DeviceInfoSet As IntPtr, _
        ByRef DeviceInterfaceData As SP_DEVICE_INTERFACE_DATA, _
        ByVal DeviceInterfaceDetailData As IntPtr, _
        ByVal DeviceInterfaceDetailDataSize As Integer, _
        ByRef RequiredSize As Integer, _
        ByVal DeviceInfoData As IntPtr) As Boolean

    End Function

    <DllImport("setupapi.dll", SetLastError:=True)>
    Public Function SetupDiDestroyDeviceInfoList(
        ByVal DeviceInfoSet As IntPtr) As Integer
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Function RegisterDeviceNotification( _
    ByVal hRecipient As IntPtr, _
    ByVal NotificationFilter As IntPtr, _
    ByVal Flags As Integer) As IntPtr

    End Function

    <DllImport("user32.dll", SetLastError:=True)>
    Public Function UnregisterDeviceNotification( _
    ByVal Handle As IntPtr) As Boolean

    End Function

    Friend Function DeviceNameMatch( _
        ByVal m As Message, _
        ByVal mydevicePathName As String) As Boolean

        '   The WParam parameter of a WM_DEVICECHANGE message can indicate a device event,
        '   such as a device arrival (DEVICE_ARRIVAL) or a device removal (DEVICE_REMOVECOMPLETE).

        '   The LParam parameter of a WM_DEVICECHANGE message can be a pointer to a 
        '   DEV_BROADCAST_HDR structure. The DEV_BROADCAST_HDR structure can contain a
        '   device type.
        '   If the device type is DBT_DEVTYP_DEVICEINTERFACE, it can be cast to a
        '   DEV_BROADCAST_DEVICEINTERFACE structure, which contains the name of the device.

        'Parameters:
        '       m, a WM_DEVICECHANGE message.
        '       myDevicePathName, a string containing a device path name.

        'Returns: True on a match, False if not. 

        Try

            Dim devBroadcastDeviceInterface As DEV_BROADCAST_DEVICEINTERFACE_1 = New DEV_BROADCAST_DEVICEINTERFACE_1()
            Dim devBroadcastHeader As DEV_BROADCAST_HDR = New DEV_BROADCAST_HDR()

            Dim stringSize As Integer

            '   The LParam parameter of WM_DEVICECHANGE can be a pointer to a DEV_BROADCAST_HDR structure.

            Marshal.PtrToStructure(m.LParam, devBroadcastHeader)

            If (devBroadcastHeader.dbch_devicetype = DBT_DEVTYP_DEVICEINTERFACE) Then

                '   The dbch_devicetype parameter indicates that the event applies to a device interface.
                '   So the structure in LParam is actually a DEV_BROADCAST_DEVICEINTERFACE structure,
                '   which begins with a DEV_BROADCAST_HDR.
                '
                '   Obtain the number of characters in dbch_name by subtracting the 32 bytes 
                '   in the strucutre that are not part of dbch_name and dividing by 2 because there are 
                '   2 bytes per character.

                stringSize = Convert.ToInt32((devBroadcastHeader.dbch_size - 32) / 2)

                '   The dbcc_name parameter of DEV_BROADCAST_DEVICEINTERFACE contains the device name. 
                '   Trim dbcc_name to match the size of the string.

                Array.Resize(devBroadcastDeviceInterface.dbcc_name, stringSize)

                '   Marshal data from the unmanaged block pointed to by m.LParam 
                '   to the managed object DevBroadcastDeviceInterface

                Marshal.PtrToStructure(m.LParam, devBroadcastDeviceInterface)

                '   Store the device name in a String.

                Dim deviceNameString As String = _
                    New String(devBroadcastDeviceInterface.dbcc_name, 0, stringSize)

                '   Compare the name of the newly attached device with the name of the device 
                '   the user selected earlier (mydevicePathName).

                If (String.Compare(deviceNameString, mydevicePathName, True) = 0) Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch ex As Exception

            Throw

        End Try

    End Function

    Public Sub Shutdown()
        Try
            If (hidHandle Is Nothing) = False Then
                If (hidHandle.IsInvalid = False) Then
                    hidHandle.Close()
                End If
            End If

            If (Not readHandle Is Nothing) Then
                If (readHandle.IsInvalid = False) Then
                    readHandle.Close()
                End If
            End If

            If (Not writeHandle Is Nothing) Then
                If (writeHandle.IsInvalid = False) Then
                    writeHandle.Close()
                End If
            End If
            StopReceivingDeviceNotifications(deviceNotificationHandle)

        Catch ex As Exception

            DisplayException("Shutdown", ex)
            Throw

        End Try
    End Sub

    Friend Sub StopReceivingDeviceNotifications( _
        ByVal deviceNotificationHandle As IntPtr)

        '   Stop receiving notification messages.

        '   Parameters
        '       deviceNotificationHandle: a handle previously returned by   
        '       RegisterDeviceNotification.

        Try

            UnregisterDeviceNotification(deviceNotificationHandle)

        Catch ex As Exception

            Throw

        End Try

    End Sub

    Public Sub DisplayException(ByVal moduleName As String, ByVal e As Exception)

        '   Display information that describes an exception.

        Dim message As String = _
            "Exception: " + e.Message + ControlChars.CrLf + _
            "Module: " + moduleName + ControlChars.CrLf + _
            "Method: " + e.TargetSite.Name

        Dim caption As String = "Unexpected Exception"

        MessageBox.Show(message, caption, MessageBoxButtons.OK)

    End Sub

    Public Function Download_Firmware(Source As String) As Boolean

        Dim Dest_Path As String = Form1.MyApplicationPath + "\Updates\"

        Dim NewData() As Byte

        Dim WebClient As Net.WebClient = New Net.WebClient

        Dim UpDateItem As String

        Dim DirItem As String

        Dim Date_Time_Stamp As String

        UpDateItem = Mid(Source, 1, 13)
        Application.DoEvents()
        Try
            NewData = WebClient.DownloadData(Form1.ApmUpdateLocation + UpDateItem + ".enc")
        Catch ex As Exception
            MsgBox("Error downloading firmware - " + vbCr + ex.Message)
            Return False
        End Try
        Application.DoEvents()


        Try
            My.Computer.FileSystem.WriteAllBytes(Dest_Path + UpDateItem + ".enc", NewData, False)
        Catch ex As Exception
            MsgBox("Error storing firmware - " + vbCr + ex.Message)
            Return False
        End Try
        Application.DoEvents()

        'Save comparative data


        Date_Time_Stamp = RTrim(Mid(Source, 18, 20))

        Try
            My.Computer.FileSystem.WriteAllText(Dest_Path + UpDateItem + ".txt", Date_Time_Stamp, False)
        Catch ex As Exception
            MsgBox("Error storing firmware information - " + vbCr + ex.Message)
            Return False
        End Try


        DirItem = Dir(Dest_Path + "*.*")
        While DirItem <> ""
            Application.DoEvents()
            If Mid(UpDateItem, 1, 11) = Mid(DirItem + Space(11), 1, 11) Then
                If Mid(UpDateItem, 12, 2) > Mid(DirItem, 12, 2) Then
                    Try
                        Kill(Dest_Path + DirItem)
                    Catch ex As Exception
                        Exit While
                    End Try
                    DirItem = Dir(Dest_Path + "*.*")
                Else
                    DirItem = Dir()
                End If
            Else
                DirItem = Dir()
            End If
        End While
        Return True
    End Function

    Public Function Download_Software(Source As String) As Boolean

        Dim Dest_Path As String = Form1.MyApplicationPath + "\"

        Dim NewData() As Byte

        Dim WebClient As Net.WebClient = New Net.WebClient

        Dim UpDateItem As String

        Dim DirItem As String

        Dim Date_Time_Stamp As String

        UpDateItem = Mid(Source, 1, 16)

        Try
            NewData = WebClient.DownloadData(Form1.ApmUpdateLocation + UpDateItem + ".enc")
        Catch ex As Exception
            MsgBox("Error downloading software - " + vbCr + ex.Message)
            Return False
        End Try
        Application.DoEvents()
        'Decode, returns the file name or an empty string on failure
        DirItem = Info_Apm.DecodeByteArray(NewData)

        If DirItem = "" Then
            MsgBox("Error decoding software - " + DirItem, MsgBoxStyle.Exclamation)
            Return False
        End If
        Application.DoEvents()

        Try
            My.Computer.FileSystem.WriteAllBytes(Dest_Path + DirItem, NewData, False)
        Catch ex As Exception
            MsgBox("Error storing software - " + vbCr + ex.Message)
            Return False
        End Try


        'Save comparative data


        Date_Time_Stamp = RTrim(Mid(Source, 18, 20))
        Application.DoEvents()

        Try
            My.Computer.FileSystem.WriteAllText(Form1.MyApplicationPath + "\" + UpDateItem + ".txt", Date_Time_Stamp, False)
        Catch ex As Exception
            MsgBox("Error storing software information - " + vbCr + ex.Message)
            Return False
        End Try

        Application.DoEvents()
        While Dir(Form1.MyApplicationPath + "\" + Mid(UpDateItem, 1, 13) + ".con") <> ""
            Try
                Kill(Form1.MyApplicationPath + "\" + Mid(UpDateItem, 1, 13) + ".con")
            Catch ex As Exception
                MsgBox("Error storing software information - " + vbCr + ex.Message)
                Return False
            End Try
        End While

        DirItem = Dir(Form1.MyApplicationPath + "\*.*")
        While DirItem <> ""
            Application.DoEvents()
            If Mid(UpDateItem, 1, 13) = Mid(DirItem + Space(13), 1, 13) Then
                If Mid(UpDateItem, 15, 2) > Mid(DirItem, 15, 2) Then
                    Try
                        Kill(Form1.MyApplicationPath + "\" + DirItem)
                    Catch ex As Exception
                        Exit While
                    End Try
                    DirItem = Dir(Form1.MyApplicationPath + "\*.*")
                Else
                    DirItem = Dir()
                End If
            Else
                DirItem = Dir()
            End If
        End While
        Return True
    End Function

    Public Sub UpdateDeviceSelector()

        Using sr As System.IO.StreamReader = New System.IO.StreamReader(Form1.MyApplicationPath + "\Updates\DevSel.dat")
            If IsNewerVersion(sr.ReadLine(), Application.ProductVersion) Then
                If MsgBox("Newer version of Configurator is available" + Chr(10) + "Update now?", MsgBoxStyle.YesNo, "Information") = MsgBoxResult.Yes Then
                    KillDeviceSelectorNew()
                    Dim WebClient As Net.WebClient = New Net.WebClient
                    Try
                        Dim NewData() As Byte = WebClient.DownloadData(Form1.ApmUpdateLocation + "DeviceSelector.exe")
                        My.Computer.FileSystem.WriteAllBytes(Form1.MyApplicationPath + "\DeviceSelectorNew.exe", NewData, False)

                    Catch ex As Exception
                        MsgBox("Error accessing Update Web Site - " + vbCr + ex.Message, MsgBoxStyle.Critical, Form1.BrandProdFamilyName + " Configurator Error")
                        Exit Sub

                    End Try


                    If Dir(Form1.MyApplicationPath + "\DeviceSelectorNew.exe") <> "" Then
                        Shell(Form1.MyApplicationPath + "\DeviceSelectorNew.exe", AppWinStyle.NormalFocus)
                        End
                    End If

                End If
            End If
        End Using

    End Sub
    Public Sub KillDeviceSelector()
        Dim MyProcessFound As Boolean
        MyProcessFound = True
        While MyProcessFound
            MyProcessFound = False
            For Each Proc In System.Diagnostics.Process.GetProcessesByName("DeviceSelector")
                If Proc.ProcessName = "DeviceSelector" Then
                    MyProcessFound = True
                    Try
                        Proc.Kill()
                    Catch e As Exception
                        Exit Sub
                    End Try
                End If
            Next
        End While


    End Sub
    Public Function KillDeviceSelectorNew() As String
        Dim MyProcessFound As Boolean
        Dim RetStr As String = "KillDeviceSelectorNew" + vbLf
        MyProcessFound = True
        While MyProcessFound
            MyProcessFound = False
            For Each Proc In System.Diagnostics.Process.GetProcessesByName("DeviceSelectorNew")
                If Proc.ProcessName = "DeviceSelectorNew" Then
                    MyProcessFound = True
                    Try
                        Proc.Kill()
                    Catch e As Exception
                        Return RetStr + e.Message
                    End Try
                End If
            Next
        End While
        Return ""
    End Function
    Public Function Convert_Array_To_Double(Arg3 As Byte, Arg2 As Byte, Arg1 As Byte, Arg0 As Byte) As Double

        'Single sign bit, 8 bits exponent, 23 bits Mantissa, Most significant bit first
        'For all 0 = 0
        If Arg0 = 0 And Arg1 = 0 And Arg2 = 0 And Arg3 = 0 Then Return 0

        Dim Exponent As Double
        Dim Mantissa As Double
        Dim Sign As Double
        'Signbit in Msb bit 7 of Arg0
        If Arg0 And &H80 Then
            Sign = -1
        Else
            Sign = 1
        End If

        'Exponent is bits 7-15
        'Msb of Exponent is Bit0 of Arg0
        'Lsb of Exponent is Bit7 of Arg1
        Exponent = (Arg0 And &H7F) * 2

        If Arg1 And &H80 Then Exponent = Exponent + 1

        Exponent = Exponent - (CDbl(&H40) * 2 - 1) '-127

        Exponent = 2 ^ Exponent

        'Mantissa is btis 16-38
        'Mantissa is 23 bits
        'Msb of mantissa is bit 0 of Arg1
        '         Msb bit set equals 1/2 total value
        '         next lower bit equals 1/4 value etc etc
        'Each succeding bit has 1/2 the value
        'Regular value 1.X
        Mantissa = (Arg1 And &H7F) * &H10000 + Arg2 * &H100 + Arg3

        Mantissa = Mantissa / (&H800000)

        Mantissa = Mantissa + 1

        Return Sign * Exponent * Mantissa


    End Function


End Module
