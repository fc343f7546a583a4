Imports System.Convert
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles
Imports System.Threading

Partial Module Functions

#Region "Constants"

    ' *DIGCF_DEVICEINTERFACE: Return devices that support device interfaces for the specified device interface classes.

    Friend Const DIGCF_DEVICEINTERFACE As Integer = &H10

#End Region

    Private readHandle As SafeFileHandle
    Private writeHandle As SafeFileHandle
    Private hidHandle As SafeFileHandle
    Private deviceNotificationHandle As IntPtr

    ' Gets information about the devices in a device information set using a Guid.
    ' After that, if any devices use that Guid, get information about each device. 
    ' Then,for each device, get and save its Device Path, which can be passed to CreateFile to get a handle to the device.
    ' Call with:
    ' A Guid
    ' An array to hold the device path names.
    ' Returns:  True if at least one device was found, and the device path names.

    Friend Function FindDeviceFromGuid _
        (myGuid As Guid, _
        ByRef devicePathName As String()) As Boolean

        ' *DIGCF_PRESENT: Return devices that are currently present in a system.
        Const DIGCF_PRESENT As Integer = &H2

        ' hDevInfo receives a pointer to the device information set that contains the interface.

        ' deviceInterfaceDetailData receives detailed information about device interface.

        ' Length receives the device interface detail structure's required size.

        ' An SP_DEVICE_INTERFACE_DATA structure that contains information about
        ' a device interface

        Dim hDevInfo As IntPtr
        Dim deviceInterfaceDetailData As IntPtr
        Dim deviceInterfaceData As New SP_DEVICE_INTERFACE_DATA
        Dim Length As Integer

        Try
            ' Get information about the devices on the bus using the device information class GUID.
            ' Use a device information set handle to access the information about the device set.
            ' The device set handle is returned by the routine.

            hDevInfo = SetupDiGetClassDevs(myGuid, IntPtr.Zero, IntPtr.Zero, DIGCF_PRESENT Or DIGCF_DEVICEINTERFACE)

            Dim deviceFound As Boolean = False
            Dim no_more_data As Boolean = False
            ' memberIndex indexes devicePathName directly. The caller must size that array with a
            ' slot for every present interface, or an IndexOutOfRangeException is raised and
            ' rethrown after the Finally block frees memory.
            Dim memberIndex As Int32 = 0

            ' Fill the device information structure
            deviceInterfaceData.cbSize = Marshal.SizeOf(deviceInterfaceData)
            'Call the function in a Do ... Loop Until there are no more interfaces.
            Do
                ' Starting with memberIndex = 0, get information about each device in sequence.

                ' Repeat until there are no more devices.

                ' Read the information into an SP_DEVICE_INTERFACE_DATA structure.
                ' The parameters are:
                ' A Device Information Set returned by SetupDiGetClassDevs.
                ' An optional SP_DEVINFO_DATA structure that defines a device instance that is a member of the 
                ' device information set. Here, it's Nothing (null), so
                ' SetupDiEnumDeviceInterfaces returns an interface for any device whose interface GUID matches.

                ' A device interface GUID.
                ' The index of an interface in the device information set. Here, incremented for each interface that is found.
                ' A pointer to the returned SP_DEVICE_INTERFACE_DATA structure for the current interface.

                ' Returns a value of False when there are no more interfaces to get.

                If (Not SetupDiEnumDeviceInterfaces(hDevInfo, IntPtr.Zero, myGuid, memberIndex, deviceInterfaceData)) Then
                    ' Any False from SetupDiEnumDeviceInterfaces ends the loop, whether the list
                    ' is exhausted or the call failed.
                    no_more_data = True
                Else
                    ' Get the device path name for deviceInterfaceData.

                    ' First call gets the value of "Length," the size of the "deviceInterfaceDetailData" structure to be returned. 

                    ' To get the value of "Length," first call SetupDiGetDeviceInterfaceDetail
                    ' with Nothing (null) instead of a pointer to a SP_DEVICE_INTERFACE_DETAIL_DATA structure.

                    ' On the return we ignore the return value and error code given by SetupDiGetDeviceInterfaceDetail
                    ' because they are expected. 

                    SetupDiGetDeviceInterfaceDetail(hDevInfo, deviceInterfaceData, IntPtr.Zero, 0, Length, IntPtr.Zero)

                    ' Now we can allocate the correct amount of memory and save a reference to it.

                    deviceInterfaceDetailData = Marshal.AllocHGlobal(Length)

                    ' To get the actual data, we need to set the size field of the structure before passing it in.
                    ' We set cbSize to the size of the fixed part of the structure: 4 + SystemDefaultCharSize
                    ' for a 32-bit process or 8 for a 64-bit process.

                    Marshal.WriteInt32(deviceInterfaceDetailData, CInt(ToInt64(IIf(IntPtr.Size = 4, 4 + Marshal.SystemDefaultCharSize, 8))))

                    ' Then call SetupDiGetDeviceInterfaceDetail again.
                    ' This time, pass a pointer to the allocated buffer and the returned required buffer size.

                    SetupDiGetDeviceInterfaceDetail( _
                      hDevInfo, deviceInterfaceData, deviceInterfaceDetailData, Length, Length, IntPtr.Zero)

                    ' The first 4 bytes are the Size field of the structure. The path starts after them.
                    ' Get the path to the device to pass to CreateFile.

                    Dim pDevicePathName As IntPtr = _
                      New IntPtr(deviceInterfaceDetailData.ToInt64 + 4)

                    'Get the String containing the devicePathName.
                    devicePathName(memberIndex) = Marshal.PtrToStringAuto(pDevicePathName)

                    ' The buffer is freed per device and reset to Zero so the Finally block cannot
                    ' free it a second time. Only a buffer left by an exception partway through an
                    ' iteration is freed there.
                    Marshal.FreeHGlobal(deviceInterfaceDetailData)
                    deviceInterfaceDetailData = IntPtr.Zero

                    deviceFound = True
                End If

                memberIndex += 1

            Loop Until (no_more_data = True)

            ' Returns False when no interface of this class is present, and devicePathName is then
            ' left untouched.
            Return deviceFound
        Catch ex As Exception
            Throw
        Finally
            ' Free the memory allocated previously by AllocHGlobal.
            If (Not (deviceInterfaceDetailData = IntPtr.Zero)) Then
                Marshal.FreeHGlobal(deviceInterfaceDetailData)
            End If

            ' Free the memory reserved previously by SetupDiGetClassDevs.

            If (Not hDevInfo = IntPtr.Zero) Then
                ' The device information set is released whether the loop finished or threw.
                SetupDiDestroyDeviceInfoList(hDevInfo)
            End If

        End Try
    End Function

    ' Accepts:
    ' A Guid.
    ' A handle to a device.
    ' The handle of a window that will receive device events.
    ' Returns:
    ' The device notification handle or an error code, as appropriate.

    Friend Function RegisterForDeviceNotifications( _
        devicePathName As String, _
        formHandle As IntPtr, _
        classGuid As Guid, _
        ByRef deviceNotificationHandle As IntPtr) As Boolean

        Dim functionReturnValue As Boolean

        ' A DEV_BROADCAST_DEVICEINTERFACE header holds information about the
        ' request to register for device notifications.

        Const DEVICE_NOTIFY_WINDOW_HANDLE As Int32 = 0

        Dim devBroadcastDeviceInterface As DEV_BROADCAST_DEVICEINTERFACE = New DEV_BROADCAST_DEVICEINTERFACE
        Dim devBroadcastDeviceInterfaceBuffer As IntPtr
        Dim size As Int32

        Try
            '  Set the parameters in the DEV_BROADCAST_DEVICEINTERFACE structure.

            ' First set the buffer size, then the type, then the GUID.

            size = Marshal.SizeOf(devBroadcastDeviceInterface)
            devBroadcastDeviceInterface.dbcc_size = size
            devBroadcastDeviceInterface.dbcc_devicetype = DBT_DEVTYP_DEVICEINTERFACE
            devBroadcastDeviceInterface.dbcc_reserved = 0
            devBroadcastDeviceInterface.dbcc_classguid = classGuid

            '  Allocate memory for the buffer that stores the DEV_BROADCAST_DEVICEINTERFACE structure.

            devBroadcastDeviceInterfaceBuffer = Marshal.AllocHGlobal(size)

            '  Copy the DEV_BROADCAST_DEVICEINTERFACE structure to the buffer.
            '  Set fDeleteOld True to prevent memory leaks.

            Marshal.StructureToPtr(devBroadcastDeviceInterface, devBroadcastDeviceInterfaceBuffer, True)

            '  Register for notifications by using the window handle.

            deviceNotificationHandle = RegisterDeviceNotification(formHandle, devBroadcastDeviceInterfaceBuffer, DEVICE_NOTIFY_WINDOW_HANDLE)

            Marshal.PtrToStructure(devBroadcastDeviceInterfaceBuffer, devBroadcastDeviceInterface)

            ' Returns True only when Windows gave a non-zero notification handle. That handle is
            ' later needed to unregister.
            If (deviceNotificationHandle.ToInt64 <> IntPtr.Zero.ToInt64) Then
                functionReturnValue = True
            Else
                functionReturnValue = False
            End If
            Return functionReturnValue
        Catch ex As Exception
            DisplayException("RegisterForDeviceNotifications", ex)
            Throw
        Finally
            ' Runs on success and on failure, so the filter buffer exists only for the duration of
            ' the registration call.
            Marshal.FreeHGlobal(devBroadcastDeviceInterfaceBuffer)
        End Try
        Return functionReturnValue
    End Function

    ' Retrieves the capabilities of an HID.
    ' Uses:
    ' hidHandle
    ' myPreparsedData
    ' Accepts:
    ' hidHandle from GetHandleToDevice
    ' Returns:
    ' The capabilities structure filled by HidP_GetCaps


    Public Capabilities As HIDP_CAPS

    ''' <summary>
    ''' The result is also stored in the module-level Capabilities, so it holds the values of the
    ''' last device queried.
    ''' </summary>
    Friend Function GetDeviceCapabilities(hidHandle As SafeFileHandle) As HIDP_CAPS

        ' The Preparsed data for an HID as retrieved by HidD_GetPreparsedData.

        Dim myPreparsedData As IntPtr

        ' The preparsed data is freed in Finally, so only the copied HIDP_CAPS values outlive this
        ' call.
        Try

            ' Do the call to HidD_GetPreparsedData. Return a Boolean value.

            HidD_GetPreparsedData(hidHandle, myPreparsedData)

            ' Get and return a structure of top-level capabilities.

            HidP_GetCaps(myPreparsedData, Capabilities)
        Catch ex As Exception
            DisplayException("GetDeviceCapabilities", ex)
            Throw
        Finally
            ' Release the Buffer of the Preparsed data retrieved by HidD_GetPreparsedData.

            If (Not myPreparsedData = IntPtr.Zero) Then
                ' The returned Boolean value is ignored.

                HidD_FreePreparsedData(myPreparsedData)
            End If
        End Try
        Return Capabilities

    End Function

    Private Sub GetInputReportBufferSize()
        Dim numberOfInputBuffers As Int32
        Try
            ' Call the routine and check the return value.
            GetNumberOfInputBuffers(hidHandle, numberOfInputBuffers)
        Catch ex As Exception
            DisplayException("GetInputReportBufferSize", ex)
            Throw
        End Try
    End Sub

    ' Gets the number of input reports the device's buffer can hold.
    ' HidDeviceObject: the Handle of the device.
    ' NumberBuffers: the number of input reports the buffer can hold.
    ' Returns True on success and false on failure.

    Friend Function GetNumberOfInputBuffers _
        (ByVal hidDeviceObject As SafeFileHandle, _
        ByRef numberOfInputBuffers As Int32) As Boolean
        Try
            Return HidD_GetNumInputBuffers(hidDeviceObject, numberOfInputBuffers)
        Catch ex As Exception
            DisplayException("GetNumberOfInputBuffers", ex)
            Throw
        End Try
    End Function


    ' HidD_FlushQueue removes any Input reports waiting in the buffer.
    ' Accepts a handle to the device.
    ' Returns True on success, False on failure.

    Friend Function FlushQueue(ByVal hidHandle As SafeFileHandle) As Boolean
        Try
            Return HidD_FlushQueue(hidHandle)
        Catch ex As Exception
            DisplayException("FlushQueue", ex)
            Throw
        End Try
    End Function

    ' Prepares a structure and event object to use for reading asynchronously.

    Friend Sub PrepareForOverlappedTransfer(ByRef hidOverlapped As NativeOverlapped, ByRef eventObject As IntPtr)
        Try
            ' The event is auto-reset and starts non-signaled. Nothing here closes it; the caller
            ' receives it through eventObject.
            eventObject = CreateEvent(IntPtr.Zero, False, False, String.Empty)
            hidOverlapped.OffsetLow = 0
            hidOverlapped.OffsetHigh = 0
            hidOverlapped.EventHandle = eventObject
        Catch ex As Exception
            DisplayException("PrepareForOverlappedTransfer", ex)
            Throw
        End Try
    End Sub

    ' Callback routine that completes an asynchronous read of an input report
    ' and displays the report on the form.

    Private Sub GetInputReportData(ar As IAsyncResult)

        Dim outBuffer As Byte()
        Dim Index As Int32
        outBuffer = Nothing
        Dim success As Boolean

        ' EndInvoke blocks until the read finishes, then fills outBuffer and success through its
        ' ByRef arguments.
        Try

            ' Retrieve the report returned in outBuffer.
            ' EndInvoke waits until the read has completed.

            CType(ar.AsyncState, ReadInputReportDelegate).EndInvoke(Form1.ApmDeviceDetected, outBuffer, success, ar)

            'Display the Input report.

            If ar.IsCompleted AndAlso (success) Then
                ' This is the completion callback of an asynchronous call, so form updates are
                ' passed by name to Form1.MyMarshalToForm rather than made on controls here.
                Form1.MyMarshalToForm("AddItemToListBox", "An Input report has been read.")
                ' Byte 0 is the report ID. The data starts at index 1 and each byte becomes one
                ' character through Chr, so a report holding only its ID prints an empty line.
                Form1.MyMarshalToForm("AddItemToListBox", " Input Report ID: " + String.Format("{0:X2} ", outBuffer(0)))
                Form1.MyMarshalToForm("AddItemToListBox", " Input Report Data:")
                Dim outBufferStr As String = ""
                For Index = 1 To UBound(outBuffer)
                    outBufferStr &= Chr(outBuffer(Index))
                Next Index
                Form1.MyMarshalToForm("AddItemToListBox", outBufferStr)
            Else
                Form1.MyMarshalToForm("AddItemToListBox", "The attempt to read an Input report has failed.")
            End If
            Form1.MyMarshalToForm("ScrollToBottomOfListBox", "")
            ' Sent on success and on failure alike, so the command is re-enabled after every
            ' attempt.
            Form1.MyMarshalToForm("EnableCmdOnce", "")
        Catch ex As Exception
            DisplayException("GetInputReportData", ex)
            Throw
        End Try
    End Sub

    ' Performs an action on the form, such as adding an item to the results list box.

    Public Sub AccessForm(ByVal action As String, ByVal formText As String)
        Try
            ' Only "AddItemToListBox" is acted on, and any other action string is ignored. This
            ' touches lstResults directly, so it must run on the form's thread.
            Select Case action
                Case "AddItemToListBox"
                    Form1.lstResults.Items.Add(formText)
            End Select
        Catch ex As Exception
            DisplayException("AccessForm", ex)
            Throw
        End Try
    End Sub

    ' Compares two device path names.
    ' Used to find out if a device name that's received with WM_DEVICECHANGE is the one we're using.
    ' Accepts:
    ' A message
    ' The device path name of the opened device.
    ' Returns:
    ' True if the names match, False if not.

    Friend Function DeviceNameMatch( _
        m As Message, _
        mydevicePathName As String) As Boolean

        Try
            Dim stringSize As Integer
            Dim deviceNameString As New DEV_BROADCAST_DEVICEINTERFACE_1
            Dim devBroadcastHeader As New DEV_BROADCAST_HDR

            ' The LParam parameter of Message is a pointer to a DEV_BROADCAST_HDR structure.

            Marshal.PtrToStructure(m.LParam, devBroadcastHeader)

            ' Only device-interface events carry a name. Any other device type returns False.
            If (devBroadcastHeader.dbch_devicetype = DBT_DEVTYP_DEVICEINTERFACE) Then

                'The dbch_devicetype parameter indicates that the event applies to a device interface.
                'So the structure in LParam is actually a DEV_BROADCAST_DEVICEINTERFACE structure, which begins with a DEV_BROADCAST_HDR.

                'Obtain the number of characters in dbch_name by subtracting the 32 bytes
                'in the strucutre that are not part of dbch_name and dividing by 2 because there are 2 bytes per character.
                stringSize = CInt(ToInt64((devBroadcastHeader.dbch_size - 32) / 2))

                ' The dbcc_name parameter of DEV_BROADCAST_DEVICEINTERFACE contains the device name. 
                ' Trim the device name to just the significant characters for comparison. 
                Array.Resize(deviceNameString.dbcc_name, stringSize)

                ' The name length is dbch_size minus 32 fixed bytes, at two bytes per character: a
                ' dbch_size of 132 gives 50 characters. The array is resized first so only those
                ' characters are read.
                Marshal.PtrToStructure(m.LParam, deviceNameString)

                ' Convert the device name to a string.
                Dim udeviceNameString As String = New String(deviceNameString.dbcc_name, 0, stringSize)

                ' Compare the name of the newly attached device with the name of the device.
                ' The name length is variable.

                If (String.Compare(udeviceNameString, mydevicePathName, True) = 0) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            ' Let form1 handle exceptions.
            Throw
        End Try
        Return False
    End Function

    ' Closes open handles to the device and stops device notifications.

    Public Sub Shutdown()
        Try
            ' Each handle is closed only if it was created and is still valid, so Shutdown also
            ' works when the device was never opened.
            If (Not (hidHandle Is Nothing) AndAlso (Not (hidHandle.IsInvalid))) Then
                hidHandle.Close()
            End If
            If (Not (readHandle Is Nothing) AndAlso (Not (readHandle.IsInvalid))) Then
                readHandle.Close()
            End If

            If (Not (writeHandle Is Nothing) AndAlso (Not (writeHandle.IsInvalid))) Then
                writeHandle.Close()
            End If

            ' Notifications are unregistered after the handles close, regardless of their state.
            StopReceivingDeviceNotifications(deviceNotificationHandle)

        Catch ex As Exception
            DisplayException("Shutdown", ex)
            Throw
        End Try
    End Sub

    ' Stops receiving device notification messages when the device has been removed.

    Friend Sub StopReceivingDeviceNotifications(ByVal deviceNotificationHandle As IntPtr)
        Try
            UnregisterDeviceNotification(deviceNotificationHandle)
        Catch ex As Exception
            Throw
        End Try
    End Sub

#Region "Message Routines"

    ' Accepts:
    ' A string containing the name of the module in which the exception occured.
    ' An excption object.
    ' Typically called by most routines in this application, which are placed inside Try...Catch...Finally 
    ' blocks.

    Public Sub DisplayException(moduleName As String, e As Exception)
        Dim message As String

        Dim caption As String

        ' Create an error message.

        message = "Exception: " & e.Message & ControlChars.CrLf & "Module: " & moduleName & ControlChars.CrLf & "Method: " & e.TargetSite.Name
        caption = "Unexpected Exception"
        MessageBox.Show(message, caption, MessageBoxButtons.OK)
    End Sub
#End Region

    Public Sub ScanCommPorts()

        ' Probes COM1 through COM20 one at a time on the calling thread. Ports above 20 are never
        ' offered, and SerialPort1.PortName is left as "COM20" afterwards.
        If CheckCommPort(1) = True Then Form1.RB_ModbusReg_CommPort_1.Enabled = True Else Form1.RB_ModbusReg_CommPort_1.Enabled = False
        If CheckCommPort(2) = True Then Form1.RB_ModbusReg_CommPort_2.Enabled = True Else Form1.RB_ModbusReg_CommPort_2.Enabled = False
        If CheckCommPort(3) = True Then Form1.RB_ModbusReg_CommPort_3.Enabled = True Else Form1.RB_ModbusReg_CommPort_3.Enabled = False
        If CheckCommPort(4) = True Then Form1.RB_ModbusReg_CommPort_4.Enabled = True Else Form1.RB_ModbusReg_CommPort_4.Enabled = False
        If CheckCommPort(5) = True Then Form1.RB_ModbusReg_CommPort_5.Enabled = True Else Form1.RB_ModbusReg_CommPort_5.Enabled = False
        If CheckCommPort(6) = True Then Form1.RB_ModbusReg_CommPort_6.Enabled = True Else Form1.RB_ModbusReg_CommPort_6.Enabled = False
        If CheckCommPort(7) = True Then Form1.RB_ModbusReg_CommPort_7.Enabled = True Else Form1.RB_ModbusReg_CommPort_7.Enabled = False
        If CheckCommPort(8) = True Then Form1.RB_ModbusReg_CommPort_8.Enabled = True Else Form1.RB_ModbusReg_CommPort_8.Enabled = False
        If CheckCommPort(9) = True Then Form1.RB_ModbusReg_CommPort_9.Enabled = True Else Form1.RB_ModbusReg_CommPort_9.Enabled = False
        If CheckCommPort(10) = True Then Form1.RB_ModbusReg_CommPort_10.Enabled = True Else Form1.RB_ModbusReg_CommPort_10.Enabled = False
        If CheckCommPort(11) = True Then Form1.RB_ModbusReg_CommPort_11.Enabled = True Else Form1.RB_ModbusReg_CommPort_11.Enabled = False
        If CheckCommPort(12) = True Then Form1.RB_ModbusReg_CommPort_12.Enabled = True Else Form1.RB_ModbusReg_CommPort_12.Enabled = False
        If CheckCommPort(13) = True Then Form1.RB_ModbusReg_CommPort_13.Enabled = True Else Form1.RB_ModbusReg_CommPort_13.Enabled = False
        If CheckCommPort(14) = True Then Form1.RB_ModbusReg_CommPort_14.Enabled = True Else Form1.RB_ModbusReg_CommPort_14.Enabled = False
        If CheckCommPort(15) = True Then Form1.RB_ModbusReg_CommPort_15.Enabled = True Else Form1.RB_ModbusReg_CommPort_15.Enabled = False
        If CheckCommPort(16) = True Then Form1.RB_ModbusReg_CommPort_16.Enabled = True Else Form1.RB_ModbusReg_CommPort_16.Enabled = False
        If CheckCommPort(17) = True Then Form1.RB_ModbusReg_CommPort_17.Enabled = True Else Form1.RB_ModbusReg_CommPort_17.Enabled = False
        If CheckCommPort(18) = True Then Form1.RB_ModbusReg_CommPort_18.Enabled = True Else Form1.RB_ModbusReg_CommPort_18.Enabled = False
        If CheckCommPort(19) = True Then Form1.RB_ModbusReg_CommPort_19.Enabled = True Else Form1.RB_ModbusReg_CommPort_19.Enabled = False
        If CheckCommPort(20) = True Then Form1.RB_ModbusReg_CommPort_20.Enabled = True Else Form1.RB_ModbusReg_CommPort_20.Enabled = False

    End Sub

    Public Function CRC_16(OutputString As String) As String

        Dim BufferLength As Integer = Len(OutputString)

        Dim Checksum As String
        ' Modbus RTU CRC-16. The value starts at &HFFFF. Each character's code is XORed into the
        ' low byte, then the value is shifted right eight times, XORing with the reflected
        ' polynomial &HA001 whenever a 1 bit falls out. The value never exceeds &HFFFF, so a Long
        ' holds it with room to spare.
        Dim CHK_Calc As Long = &HFFFF
        Dim Shift As Long = &HA001
        Dim LSB As Boolean
        Dim i As Integer
        Dim A As Integer

        For A = 1 To BufferLength

            ' The string is treated as raw frame bytes. Asc gives the character's code in the
            ' current ANSI code page, and a code above 255 makes CByte throw an OverflowException.
            Dim Temp As Byte = CByte(Asc(Mid$(OutputString, A, 1)))
            CHK_Calc = CHK_Calc Xor Temp

            For i = 1 To 8 Step 1

                LSB = CHK_Calc And &H1
                ' The value is never negative here, so integer division by 2 acts as an unsigned
                ' right shift.
                CHK_Calc = CHK_Calc \ 2

                If LSB Then
                    CHK_Calc = CHK_Calc Xor Shift
                End If

            Next
        Next A

        ' The low byte comes first, the order Modbus RTU sends the CRC in. For the request 01 03
        ' 00 00 00 01 the CRC is &H0A84, so the result is Chr(&H84) & Chr(&H0A). An empty string
        ' returns Chr(&HFF) twice.
        Dim Check_Sum_LB As Integer = CInt(CHK_Calc Mod 256)
        Dim Check_Sum_HB As Integer = CInt(CHK_Calc \ &H100)

        Checksum = Chr(Check_Sum_LB) & Chr(Check_Sum_HB)

        Return Checksum

    End Function

    Public Sub DisplayModbusParam(a As Object, b As Integer)
        ' The bytes are copied in reverse. ModbusInBuffer(b) lands in TempArray(3) and
        ' ModbusInBuffer(b + 3) in TempArray(0), so a value received most-significant byte first
        ' ends up lowest byte first. b + 3 must be a valid index into ModbusInBuffer.
        Dim TempArray(4) As Byte
        TempArray(3) = Form1.ModbusInBuffer(b)
        TempArray(2) = Form1.ModbusInBuffer(b + 1)
        TempArray(1) = Form1.ModbusInBuffer(b + 2)
        TempArray(0) = Form1.ModbusInBuffer(b + 3)


        Dim Temp_Str As String = Convert_Array_To_Double(TempArray, 0)

        ' a is used late-bound and must expose a writable Text property.
        a.Text = ReFormatNum(Temp_Str)

    End Sub

    Function ReFormatNum(s As String) As String

        Dim srevert, Temp As Single

        Temp = Val(s)
        srevert = Math.Abs(Temp)

        ' The tiers run from the largest magnitude down, and the first match picks the decimals,
        ' keeping roughly four significant digits: 250 shows as "250.0" and 5.5 as "5.500". The
        ' sign is kept because Temp is formatted, not its absolute value.
        If (srevert >= 1000.0) Then
            ReFormatNum = (Format(Temp, "#0"))  ' // e.g. 1234
        ElseIf (srevert >= 100.0) Then
            ReFormatNum = (Format(Temp, "#0.0")) '   // e.g. 123.4
        ElseIf (srevert >= 10.0) Then
            ReFormatNum = (Format(Temp, "#0.00"))  '   // e.g.  12.34
        ElseIf (srevert >= 1.0) Then
            ReFormatNum = (Format(Temp, "#0.000")) '    // e.g.   1.234
        ElseIf (srevert >= 0.1) Then
            ReFormatNum = (Format(Temp, "#0.0000")) '     // e.g.   0.1234
        ElseIf (srevert >= 0.01) Then
            ReFormatNum = (Format(Temp, "#0.00000")) '    // e.g.   0.01234
        ElseIf (srevert >= 0.001) Then
            ReFormatNum = (Format(Temp, "#0.000000")) '   // e.g.   0.001234
        ElseIf (srevert >= 0.0001) Then
            ReFormatNum = (Format(Temp, "#0.0000000"))   '  // e.g.   0.0001234
        ElseIf (srevert >= 0.00001) Then
            ReFormatNum = (Format(Temp, "#0.00000000"))  '  // e.g.   0.00001234
        Else
            ' Magnitudes below 0.00001 show as "0". This includes zero and any text that Val
            ' cannot read as a number.
            ReFormatNum = ("0")
        End If
    End Function

    ' Return reference to form object from index
    Public Function L_ModbusReg_Param_Alm_Array(i As Byte) As Object

        Select Case i
            Case 1 : Return Form1.L_ModbusReg_Param_Alm_1
            Case 2 : Return Form1.L_ModbusReg_Param_Alm_2
            Case 3 : Return Form1.L_ModbusReg_Param_Alm_3
            Case 4 : Return Form1.L_ModbusReg_Param_Alm_4
            Case 5 : Return Form1.L_ModbusReg_Param_Alm_5
            Case 6 : Return Form1.L_ModbusReg_Param_Alm_6
            Case 7 : Return Form1.L_ModbusReg_Param_Alm_7
            Case 8 : Return Form1.L_ModbusReg_Param_Alm_8
            Case 9 : Return Form1.L_ModbusReg_Param_Alm_9
            Case 10 : Return Form1.L_ModbusReg_Param_Alm_10
            ' Any index outside 1 to 10, including 0, returns the first label.
            Case Else : Return Form1.L_ModbusReg_Param_Alm_1
        End Select

    End Function


    Function CheckCommPort(P As Byte) As Boolean
        ' SerialPort1 must be closed on entry, because changing PortName on an open port throws
        ' and this line is outside the Try. Format(P, "") gives the plain number, so 3 becomes
        ' "COM3".
        Form1.SerialPort1.PortName = "COM" & Format(P, "")
        Try
            ' A port that exists but is held by another program also fails to open, so it reports
            ' False the same as a missing port.
            Form1.SerialPort1.Open()
            Form1.SerialPort1.Close()
            Return True
        Catch ex As Exception
            ' Closing here keeps the port closed so the next probe can change PortName.
            If Form1.SerialPort1.IsOpen Then Form1.SerialPort1.Close()
            Return False
        End Try
    End Function

End Module
