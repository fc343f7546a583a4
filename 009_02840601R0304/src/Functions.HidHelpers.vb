Option Strict Off
Option Explicit On
Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Module Functions

    ' *********************************************************************************
    '                   Routine Descriptions
    ' *********************************************************************************

    '-----------------------------------------------------------------------------
    ' Register to receive a notification when a device is attached or removed.
    '
    ' Parameters
    '   devicePathName - path name of a device
    '   formHandle - handle to the window that will receive device events
    '   classGuid - interface class to receive notifications about
    '   deviceNotificationHandle - receives the device notification handle
    '
    ' Returns
    '   True on success, False on failure.
    '-----------------------------------------------------------------------------

    Friend Function RegisterForDeviceNotifications(ByVal devicePathName As String,
       ByVal formHandle As IntPtr, ByVal classGuid As Guid, ByRef deviceNotificationHandle As IntPtr) As Boolean

        ' A DEV_BROADCAST_DEVICEINTERFACE header holds information about the request.

        Dim devBroadcastDeviceInterface As New DEV_BROADCAST_DEVICEINTERFACE()
        ' Starts as IntPtr.Zero, so Finally frees the buffer only once AllocHGlobal has run.
        Dim devBroadcastDeviceInterfaceBuffer As IntPtr
        Dim size As Int32

        Try

            ' Set the parameters in the DEV_BROADCAST_DEVICEINTERFACE structure.

            ' Set the size.
            size = Marshal.SizeOf(devBroadcastDeviceInterface)
            ' dbcc_size must be the marshaled size of the structure, and the same size is used for
            ' the unmanaged buffer below.
            devBroadcastDeviceInterface.dbcc_size = size

            ' Request to receive notifications about a class of devices.
            devBroadcastDeviceInterface.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE

            ' Reserved
            devBroadcastDeviceInterface.dbcc_reserved = 0

            ' Specify the interface class to receive notifications about.
            devBroadcastDeviceInterface.dbcc_classguid = classGuid

            ' Allocate memory for the buffer that holds the DEV_BROADCAST_DEVICEINTERFACE structure.
            devBroadcastDeviceInterfaceBuffer = Marshal.AllocHGlobal(size)

            ' Copy the DEV_BROADCAST_DEVICEINTERFACE structure to the buffer.
            ' Set fDeleteOld True to prevent memory leaks.
            Marshal.StructureToPtr(devBroadcastDeviceInterface, devBroadcastDeviceInterfaceBuffer, True)

            ' Register for notifications.
            deviceNotificationHandle = RegisterDeviceNotification(formHandle,
                devBroadcastDeviceInterfaceBuffer, DEVICE_NOTIFY_WINDOW_HANDLE)

            ' Marshal data from the unmanaged block pDevBroadcastDeviceInterfaceBuffer to 
            ' a managed object.
            Marshal.PtrToStructure(devBroadcastDeviceInterfaceBuffer, devBroadcastDeviceInterface)

            ' A zero handle means failure, and this returns False rather than throwing. The handle
            ' goes to the ByRef argument, not to the module field of the same name that Shutdown
            ' passes to StopReceivingDeviceNotifications.
            If deviceNotificationHandle.ToInt64 = IntPtr.Zero.ToInt64 Then
                ' Device notification registration failed.  
                RegisterForDeviceNotifications = False
            Else
                ' Device notification registration succeeded.
                RegisterForDeviceNotifications = True
            End If

        Catch ex As Exception
            ' Rethrown without a message box, so the caller decides how to report it.
            Throw
        Finally
            ' Free the memory allocated previously by AllocHGlobal.
            If (Not devBroadcastDeviceInterfaceBuffer = IntPtr.Zero) Then
                Marshal.FreeHGlobal(devBroadcastDeviceInterfaceBuffer)
            End If

        End Try

    End Function

    '-----------------------------------------------------------------------------
    ' Returns a HIDP_CAPS structure containing information about a device.
    '
    ' Accepts:
    '   HidDevObjSafeHandle
    '
    ' Returns:
    '   HIDP_CAPS
    '-----------------------------------------------------------------------------

    Friend Function GetDeviceCapabilities(ByVal hidHandle As SafeFileHandle) As HIDP_CAPS

        ' Starts as IntPtr.Zero, so Finally frees it only once it has been set. The parameter
        ' hidHandle hides the module field of the same name.
        Dim PreparsedData As IntPtr

        Try

            ' ***
            ' API function: HidD_GetPreparsedData
            ' Purpose: retrieves a pointer to a top-level collection's preparsed data.
            ' Accepts: 
            '   A handle to a HID
            '   A pointer describing particular top-level collection.
            ' Returns: True on success, False on failure.
            ' ***

            HidD_GetPreparsedData(hidHandle, PreparsedData)

            ' ***
            ' API function: HidP_GetCaps
            ' Purpose: find out a device's capabilities.
            ' Accepts: 
            '   A pointer to PreparsedData returned by HidD_GetPreparsedData
            '   The Capabilities variable to fill in
            ' Returns: HIDP_STATUS_SUCCESS on success.
            ' ***

            HidP_GetCaps(PreparsedData, Capabilities)

        Catch ex As Exception
            DisplayException("GetDeviceCapabilities", ex)
            Throw
        Finally
            ' ***
            ' API Function: HidD_FreePreparsedData
            ' Purpose: frees the memory that HidD_GetPreparsedData
            '          allocated
            ' Accepts: A pointer to PHIDP_PREPARSED_DATA 
            ' Returns: True on success, False on failure.
            ' ***

            ' The data returned by HidP_GetCaps remains valid 
            ' until this buffer is freed.
            ' Call HidD_FreePreparsedData when you are finished with the 
            ' PreparsedData pointer.

            If (Not PreparsedData = IntPtr.Zero) Then
                HidD_FreePreparsedData(PreparsedData)
            End If

        End Try

        ' The result is written into the module-level Capabilities, so this return value and that
        ' field hold the same data until the next call.
        Return Capabilities
    End Function

    '-----------------------------------------------------------------------------
    ' Gets the number of input report buffers of the device.
    '-----------------------------------------------------------------------------

    Private Sub GetInputReportBufferSize()

        Dim numberOfInputBuffers As Int32

        Try
            ' Get the number of input buffers.
            GetNumberOfInputBuffers(hidHandle, numberOfInputBuffers)
        Catch ex As Exception
            ' A failure in GetNumberOfInputBuffers is shown there and shown again here before it
            ' is rethrown. This call uses the module-level hidHandle and discards the count.
            DisplayException("GetInputReportBufferSize", ex)
            Throw
        End Try

    End Sub

    '-----------------------------------------------------------------------------
    ' Retrieves the number of input reports that the host can store.
    '
    ' Accepts:
    '   a device object to be passed to HidD_GetNumInputBuffers
    '   a variable to fill with the number of buffers
    '
    ' Returns:
    '   True on success, False on failure.
    '-----------------------------------------------------------------------------

    Friend Function GetNumberOfInputBuffers(ByVal hidDeviceObject As SafeFileHandle,
       ByRef numberOfInputBuffers As Int32) As Boolean

        Try

            ' ***
            ' API function: HidD_GetNumInputBuffers
            ' Purpose: Retrieves the number of input reports that the host can store.
            ' Accepts: 
            '   A handle to a HID
            '   A ULONG to fill with the number of buffers.
            ' Returns: True on success, False on failure.
            ' ***

            Return (HidD_GetNumInputBuffers(hidDeviceObject, numberOfInputBuffers))

        Catch ex As Exception
            DisplayException("GetNumberOfInputBuffers", ex)
            Throw
        End Try

    End Function

    '-----------------------------------------------------------------------------
    ' Flushes the device's buffer of input reports held by the system.
    '
    ' Accepts:
    '   a device object to be passed to HidD_FlushQueue
    '
    ' Returns:
    '   success or failure.
    '-----------------------------------------------------------------------------

    Friend Function FlushQueue(ByVal hidHandle As SafeFileHandle) As Boolean

        Try

            ' ***
            ' API function: HidD_FlushQueue
            ' Purpose: Removes any Input Reports waiting in the buffer
            ' Accepts: a device handle 
            ' Returns: True on success, False on failure.
            ' ***

            Return (HidD_FlushQueue(hidHandle))

        Catch ex As Exception
            DisplayException("FlushQueue", ex)
            Throw
        End Try

    End Function

    '-----------------------------------------------------------------------------
    ' Prepares values for the NativeOverlapped structure.
    '
    ' Accepts:
    '   A NativeOverlapped structure to fill in
    '   A variable to receive the event object
    '-----------------------------------------------------------------------------

    Friend Sub PrepareForOverlappedTransfer(ByRef hidOverlapped As NativeOverlapped, ByRef eventObject As IntPtr)

        Try

            'This automatically resets to non-signaled state after release a single waiting thread.
            eventObject = CreateEvent(IntPtr.Zero, False, False, String.Empty)

            ' Initialize the hid_Overlapped structure.
            hidOverlapped.OffsetLow = 0
            hidOverlapped.OffsetHigh = 0
            ' The event handle created here goes to the caller, who owns it and must close it when
            ' done.
            hidOverlapped.EventHandle = eventObject

        Catch ex As Exception
            DisplayException("PrepareForOverlappedTransfer", ex)
            Throw
        End Try

    End Sub

    Private Sub GetInputReportData(ByVal ar As IAsyncResult)

        Dim inputReportBuffer As Byte() = Nothing
        Dim Result As Boolean

        Try

            ' Retrieve the results of the ReadFile request.
            CType(ar.AsyncState, ReadInputReportDelegate).EndInvoke(Form1.ApmDeviceDetected, inputReportBuffer, Result, ar)

            ' Result is filled by EndInvoke above, and both it and IsCompleted must be True before
            ' the buffer is read.
            If (ar.IsCompleted And Result) Then

                ' A report has been read.

                Form1.MyMarshalToForm("AddItemToListBox", "An Input report has been read.")

                ' ***
                ' Remember that the first byte in the Input report buffer is the Report ID.
                ' The report data starts with the second byte.
                ' ***

                Form1.MyMarshalToForm("AddItemToListBox", (" Input Report ID: " & String.Format("{0:X2} ", inputReportBuffer(0))))

                'Display the report data. 
                Form1.MyMarshalToForm("AddItemToListBox", " Input Report Data:")
                Dim reportString As String = ""
                ' Index 0 is the report ID, so the data loop starts at 1, and each byte becomes
                ' one character.
                For Index = 1 To UBound(inputReportBuffer)
                    reportString = reportString & Chr(inputReportBuffer(Index))
                Next
                Form1.MyMarshalToForm("AddItemToListBox", reportString)

            Else

                ' The attempt to read the report has failed.

                Form1.MyMarshalToForm("AddItemToListBox", "The attempt to read an Input report has failed.")

            End If

            Form1.MyMarshalToForm("ScrollToBottomOfListBox", "")
            Form1.MyMarshalToForm("EnableCmdOnce", "")

        Catch ex As Exception
            DisplayException("GetInputReportData", ex)
            Throw
        End Try

    End Sub

    Public Sub AccessForm(ByVal [action] As String, ByVal formText As String)

        'Performs actions in the user interface thread on a form.

        'Accepts:
        ' An [action] to perform.
        ' The formText to use in the lstResults form's listbox.

        Try

            Select Case [action]
                ' Only "AddItemToListBox" is handled. Any other action string is ignored without
                ' error.
                Case "AddItemToListBox"

                    Form1.lstResults.Items.Add(formText)

            End Select

        Catch ex As Exception
            DisplayException("AccessForm", ex)
            Throw
        End Try

    End Sub
    '-----------------------------------------------------------------------------
    ' Compares two device path names.
    '
    ' Accepts:
    '   the message received from Windows
    '   the device pathname of a device
    '
    ' Returns:
    '   True if the message corresponds to the device, False if not.
    '-----------------------------------------------------------------------------

    Friend Function DeviceNameMatch(ByVal m As System.Windows.Forms.Message,
        ByVal mydevicePathName As String) As Boolean

        Try

            ' The WParam parameter of a WM_DEVICECHANGE message is a 
            ' DBT_DEVICEARRIVAL or DBT_DEVICEREMOVAL value.
            ' The LParam parameter contains a pointer to structure. 
            ' The first member of which is a DEV_BROADCAST_HDR structure.
            ' The dbch_devicetype member of the DEV_BROADCAST_HDR structure is
            ' DBT_DEVTYP_DEVICEINTERFACE for device interface events.
            ' In that case, the full structure is DEV_BROADCAST_DEVICEINTERFACE.

            ' Use the DEV_BROADCAST_DEVICEINTERFACE structure to get information about the 
            ' device whose status change triggered the message and, if appropriate, the new
            ' status of the device.

            ' The dbch_devicetype member of DEV_BROADCAST_HDR is DBT_DEVTYP_DEVICEINTERFACE
            ' for all device interface notification events, so it's okay to 
            ' assume that LParam is pointing to a DEV_BROADCAST_DEVICEINTERFACE.

            Dim deviceNameString As String
            Dim devBroadcastDeviceInterface1 As New DEV_BROADCAST_DEVICEINTERFACE_1()
            Dim devBroadcastHeader As New DEV_BROADCAST_HDR()
            Dim stringSize As Int32

            ' Only the header is read first, so the device type is known before the larger
            ' structure is read from the same pointer.
            Marshal.PtrToStructure(m.LParam, devBroadcastHeader)

            ' For any other device type no Return is reached, so the function yields False.
            If (devBroadcastHeader.dbch_devicetype = DBT_DEVTYP_DEVICEINTERFACE) Then

                ' The LParam parameter points to a DEV_BROADCAST_DEVICEINTERFACE structure.
                ' Obtain the name of the device that sent the message.
                ' Start by getting the size of the name.  
                stringSize = CInt(((devBroadcastHeader.dbch_size - 32) / 2))

                ' Allocate memory for the name.
                Array.Resize(devBroadcastDeviceInterface1.dbcc_name, stringSize)

                ' Marshal data from the unmanaged block pointed to by m.LParam 
                ' to the devBroadcastDeviceInterface1 structure.
                Marshal.PtrToStructure(m.LParam, devBroadcastDeviceInterface1)

                ' Obtain the name as a string
                deviceNameString = New String(devBroadcastDeviceInterface1.dbcc_name, 0, stringSize)

                ' Compare the name of the newly attached device with the saved device path name.

                If String.Compare(deviceNameString, mydevicePathName, True) = 0 Then
                    Return True
                Else
                    Return False
                End If

            End If

        Catch ex As Exception
            Throw
        End Try

    End Function



    '-----------------------------------------------------------------------------
    ' Shuts down a device and its associated resources.
    ' 
    '   Closes the device object obtained with CreateFile
    '   Closes the ReadFile event handle
    '   Closes the WriteFile event handle.
    ' 
    '-----------------------------------------------------------------------------

    Public Sub Shutdown()

        Try

            ' Close open handles to the device.
            If Not (hidHandle Is Nothing) Then
                If (Not (hidHandle.IsInvalid)) Then
                    hidHandle.Close()
                End If
            End If

            If Not (readHandle Is Nothing) Then
                If (Not (readHandle.IsInvalid)) Then
                    readHandle.Close()
                End If
            End If

            If Not (writeHandle Is Nothing) Then
                If (Not (writeHandle.IsInvalid)) Then
                    writeHandle.Close()
                End If
            End If

            ' Stop receiving notification about the device.
            StopReceivingDeviceNotifications(deviceNotificationHandle)

        Catch ex As Exception
            DisplayException("Shutdown", ex)
            Throw
        End Try

    End Sub

    '-----------------------------------------------------------------------------
    ' Stop receiving a notification when a device is attached or removed.
    '
    ' Parameters
    '   handle to the device notification
    '-----------------------------------------------------------------------------
    Friend Sub StopReceivingDeviceNotifications(ByVal deviceNotificationHandle As IntPtr)

        Try
            ' **
            ' API function: UnregisterDeviceNotification
            ' Purpose: stop receiving device notifications.
            ' Accepts: Device notification handle returned by RegisterDeviceNotification.
            ' Returns: True on success, False on failure.
            ' **
            UnregisterDeviceNotification(deviceNotificationHandle)
        Catch ex As Exception
            Throw
        End Try

    End Sub


    '-----------------------------------------------------------------------------
    ' General error handler
    '-----------------------------------------------------------------------------

    Public Sub DisplayException(ByVal moduleName As String, ByVal e As Exception)

        ' Create an error message.

        Dim errorMessage As String = "Exception: " & e.Message & ControlChars.CrLf & "Module: " & moduleName & ControlChars.CrLf & "Method: " & e.TargetSite.Name
        Dim caption As String = "Unexpected Exception"

        MessageBox.Show(errorMessage, caption, MessageBoxButtons.OK)

    End Sub

    ''' <summary>
    ''' Only COM1 to COM20 are tested, each by briefly opening it. Afterwards SerialPort1.PortName
    ''' is left at COM20.
    ''' </summary>
    Public Sub ScanCommPorts()

        'Start scanning Available Comm Ports on PC
        If CheckCommPort(1) Then
            Form1.RB_ModbusReg_CommPort_1.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_1.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(2) Then
            Form1.RB_ModbusReg_CommPort_2.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_2.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(3) Then
            Form1.RB_ModbusReg_CommPort_3.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_3.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(4) Then
            Form1.RB_ModbusReg_CommPort_4.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_4.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(5) Then
            Form1.RB_ModbusReg_CommPort_5.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_5.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(6) Then
            Form1.RB_ModbusReg_CommPort_6.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_6.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(7) Then
            Form1.RB_ModbusReg_CommPort_7.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_7.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(8) Then
            Form1.RB_ModbusReg_CommPort_8.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_8.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(9) Then
            Form1.RB_ModbusReg_CommPort_9.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_9.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(10) Then
            Form1.RB_ModbusReg_CommPort_10.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_10.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(11) Then
            Form1.RB_ModbusReg_CommPort_11.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_11.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(12) Then
            Form1.RB_ModbusReg_CommPort_12.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_12.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(13) Then
            Form1.RB_ModbusReg_CommPort_13.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_13.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(14) Then
            Form1.RB_ModbusReg_CommPort_14.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_14.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(15) Then
            Form1.RB_ModbusReg_CommPort_15.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_15.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(16) Then
            Form1.RB_ModbusReg_CommPort_16.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_16.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(17) Then
            Form1.RB_ModbusReg_CommPort_17.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_17.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(18) Then
            Form1.RB_ModbusReg_CommPort_18.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_18.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(19) Then
            Form1.RB_ModbusReg_CommPort_19.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_19.Enabled = False 'De-activate COM Number
        End If

        If CheckCommPort(20) Then
            Form1.RB_ModbusReg_CommPort_20.Enabled = True 'Activate COM Number
        Else
            Form1.RB_ModbusReg_CommPort_20.Enabled = False 'De-activate COM Number
        End If

    End Sub

    ''' <summary>
    ''' Modbus CRC-16. It starts at FFFF and takes each character's code as one byte. Each byte is
    ''' shifted right eight times, and the reflected polynomial A001 is folded in whenever a 1 bit
    ''' drops out. For "123456789" the CRC is 4B37, returned as Chr(&amp;H37) &amp; Chr(&amp;H4B).
    ''' </summary>
    Public Function CRC_16(ByVal OutputString As String) As String

        Dim MsgLen As Integer = Len(OutputString)
        Dim CRC As Long = &HFFFF
        Dim Polynomial As Long = &HA001
        Dim LSB As Integer
        Dim MSB As Integer
        Dim CrcData As Byte
        For MsgCnt = 1 To MsgLen
            CrcData = Asc(Mid(OutputString, MsgCnt, 1))
            CRC = CRC Xor CrcData
            For i = 1 To 8
                Dim temp As Boolean = (CRC And 1) <> 0
                ' CRC never goes negative here, so integer division by 2 acts as a one-bit right
                ' shift.
                CRC = CRC \ 2
                If temp Then CRC = CRC Xor Polynomial
            Next i
        Next MsgCnt
        ' The low byte comes first, then the high byte, in the order a Modbus frame carries the
        ' CRC, so the result can be appended straight after the message it was computed from.
        LSB = CRC Mod 256
        MSB = CRC \ 256
        CRC_16 = Chr(LSB) & Chr(MSB)

    End Function

    ''' <summary>
    ''' Reads four bytes of ModbusInBuffer starting at bufferIndex, so bufferIndex + 3 must lie
    ''' inside that buffer.
    ''' </summary>
    Public Sub DisplayModbusParam(ByVal displayControl As Object, ByVal bufferIndex As Integer)

        Dim Buffer__032() As Byte = New Byte(4) {}
        ' The bytes are stored in reverse. Received bytes 11 22 33 44 become 44 33 22 11 in
        ' Buffer__032, and element 4 stays zero.
        Buffer__032(3) = Form1.ModbusInBuffer(bufferIndex) 'LSB Value
        Buffer__032(2) = Form1.ModbusInBuffer(bufferIndex + 1)
        Buffer__032(1) = Form1.ModbusInBuffer(bufferIndex + 2)
        Buffer__032(0) = Form1.ModbusInBuffer(bufferIndex + 3) 'MSB Value

        Dim dNum As String = Convert_Array_To_Double(Buffer__032, 0)
        displayControl.Text = ReFormatNum(dNum) 'Format number depending on its value to display maximum 7 significant numbers

    End Sub

    Public Function ReFormatNum(ByVal s As String) As String

        ' Val reads a period as the decimal separator whatever the culture, and gives 0 for text
        ' that does not start with a number.
        Dim fValue As Single = Val(s)
        Dim fAbs As Single = Math.Abs(fValue)

        ' Fewer decimals are shown as the magnitude grows, which keeps four significant digits
        ' below 1000: 12.34 gives "12.34" and 0.01234 gives "0.01234". From 1000 up only the whole
        ' number is shown, so 1500.7 gives "1501". The band is chosen from the absolute value, so
        ' the sign is kept.
        If fAbs >= 1000.0F Then
            ReFormatNum = Format(fValue, "#0")
        ElseIf fAbs >= 100.0F Then
            ReFormatNum = Format(fValue, "#0.0")
        ElseIf fAbs >= 10.0F Then
            ReFormatNum = Format(fValue, "#0.00")
        ElseIf fAbs >= 1.0F Then
            ReFormatNum = Format(fValue, "#0.000")
        ElseIf fAbs >= 0.1F Then
            ReFormatNum = Format(fValue, "#0.0000")
        ElseIf fAbs >= 0.01F Then
            ReFormatNum = Format(fValue, "#0.00000")
        ElseIf fAbs >= 0.001F Then
            ReFormatNum = Format(fValue, "#0.000000")
        ElseIf fAbs >= 0.0001F Then
            ReFormatNum = Format(fValue, "#0.0000000")
        ElseIf fAbs >= 0.00001F Then
            ReFormatNum = Format(fValue, "#0.00000000")
        Else
            ' Anything smaller than 0.00001 in magnitude, negative values included, shows as "0".
            ReFormatNum = "0"
        End If

    End Function

    ''' <summary>
    ''' Valid indexes are 1 to 10. Any other value, 0 included, returns the first alarm label.
    ''' </summary>
    Public Function L_ModbusReg_Param_Alm_Array(ByVal i As Byte) As Object

        Select Case i
            Case 1
                Return Form1.L_ModbusReg_Param_Alm_1
            Case 2
                Return Form1.L_ModbusReg_Param_Alm_2
            Case 3
                Return Form1.L_ModbusReg_Param_Alm_3
            Case 4
                Return Form1.L_ModbusReg_Param_Alm_4
            Case 5
                Return Form1.L_ModbusReg_Param_Alm_5
            Case 6
                Return Form1.L_ModbusReg_Param_Alm_6
            Case 7
                Return Form1.L_ModbusReg_Param_Alm_7
            Case 8
                Return Form1.L_ModbusReg_Param_Alm_8
            Case 9
                Return Form1.L_ModbusReg_Param_Alm_9
            Case 10
                Return Form1.L_ModbusReg_Param_Alm_10
            Case Else
                Return Form1.L_ModbusReg_Param_Alm_1
        End Select

    End Function

    ''' <summary>
    ''' Any failure to open, whether the port is missing or held by another program, counts as
    ''' unavailable. SerialPort1.PortName is left set to the port tested.
    ''' </summary>
    Public Function CheckCommPort(ByVal P As Byte) As Boolean

        ' Setting PortName on an open SerialPort throws, and this line is outside the Try, so
        ' SerialPort1 must be closed before the call.
        Form1.SerialPort1.PortName = "COM" & Format(P, "")
        Try
            Form1.SerialPort1.Open()
            Form1.SerialPort1.Close()
            CheckCommPort = True
        Catch ex As Exception
            If Form1.SerialPort1.IsOpen = True Then
                Form1.SerialPort1.Close()
            End If
            CheckCommPort = False
        End Try

    End Function

End Module
