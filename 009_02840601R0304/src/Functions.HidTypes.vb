#Region "References"

Imports Microsoft.Win32.SafeHandles
Imports System.Runtime.InteropServices
Imports System.Threading

#End Region

Partial Module Functions

    Public Delegate Sub MarshalToForm(action As String, textToAdd As String)

    Private Delegate Sub ReadInputReportDelegate(hidHandle As SafeFileHandle, readHandle As SafeFileHandle, writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef readBuffer As Byte(), ByRef success As Boolean)

    <DllImport("kernel32.dll", EntryPoint:="CloseHandle", SetLastError:=True)> _
    Private Function CloseEventHandle(hObject As IntPtr) As Boolean
    End Function

#Region "Structures"

    ''' <summary>
    ''' The sequential layout and field order must match the native SetupAPI structure. cbSize has
    ''' to be set to Marshal.SizeOf of this structure before it is passed in.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Structure SP_DEVICE_INTERFACE_DATA

#Region "Structure Fields"
        Friend cbSize As Int32
        Friend InterfaceClassGuid As Guid
        Friend Flags As Int32
        Friend Reserved As IntPtr
#End Region

    End Structure

    ''' <summary>
    ''' Filled by HidD_GetAttributes. Size must hold the structure size before the call.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Structure HIDD_ATTRIBUTES

#Region "Structure Fields"

        Friend Size As Integer
        Friend VendorID As UInt16
        Friend ProductID As UInt16
        Friend VersionNumber As UInt16

#End Region

    End Structure

    ''' <summary>
    ''' Filled by HidP_GetCaps, and the report byte lengths include the report ID byte. The fields
    ''' are signed here, so a usage page at &amp;H8000 or above reads as negative. Reserved must
    ''' stay 17 elements to keep the later fields at their native offsets.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Structure HIDP_CAPS

#Region "Structure Fields"

        Friend Usage As Int16
        Friend UsagePage As Int16
        Friend InputReportByteLength As Int16
        Friend OutputReportByteLength As Int16
        Friend FeatureReportByteLength As Int16
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)> _
        Public Reserved As Int16()
        Friend NumberLinkCollectionNodes As Int16
        Friend NumberInputButtonCaps As Int16
        Friend NumberInputValueCaps As Int16
        Friend NumberInputDataIndices As Int16
        Friend NumberOutputButtonCaps As Int16
        Friend NumberOutputValueCaps As Int16
        Friend NumberOutputDataIndices As Int16
        Friend NumberFeatureButtonCaps As Int16
        Friend NumberFeatureValueCaps As Int16
        Friend NumberFeatureDataIndices As Int16

#End Region

    End Structure

    ''' <summary>
    ''' Declared as a class, so it is passed to native code by reference. dbcc_name holds only the
    ''' first character of the device path; the rest lies past the end of this layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Class DEV_BROADCAST_DEVICEINTERFACE

#Region "Structure Fields"

        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        Friend dbcc_classguid As Guid
            Friend dbcc_name As Int16

#End Region

    End Class

    ''' <summary>
    ''' Common header of a device-change message. Read dbch_devicetype from it before treating the
    ''' data as a fuller layout.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)> _
    Friend Class DEV_BROADCAST_HDR

#Region "Structure Fields"

        Friend dbch_size As Integer
        Friend dbch_devicetype As Integer
        Friend dbch_reserved As Integer

#End Region

    End Class

    ''' <summary>
    ''' With CharSet.Auto the name is marshaled as Unicode on current Windows, up to 255 characters
    ''' including its terminating null. The class GUID arrives as 16 raw bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)> _
    Friend Class DEV_BROADCAST_DEVICEINTERFACE_1

#Region "Structure Fields" 'c++
        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        <MarshalAs(UnmanagedType.ByValArray, ArraySubType:=UnmanagedType.U1, SizeConst:=16)> _
        Friend dbcc_classguid() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> _
        Friend dbcc_name() As Char
#End Region

    End Class
#End Region

#Region "Classes"

    ' abstract base class for report input/output. 
    ' this class plays the role of the "CommunicationManager" in the HIDClass project.

    Friend MustInherit Class ReportOut

#Region "Methods"

        ''' <summary>
        ''' Returns whether the write call succeeded.
        ''' </summary>
        Friend MustOverride Function Write(reportBuffer As Byte(), deviceHandle As SafeFileHandle) As Boolean

#End Region

    End Class

    Public Class OutputReportViaInterruptTransfer : Inherits ReportOut


#Region "Methods"

        ''' <summary>
        ''' The overlapped pointer is IntPtr.Zero, so this is issued as a blocking write.
        ''' </summary>
        Friend Overrides Function Write(outputReportBuffer As Byte(), writeHandle As SafeFileHandle) As Boolean

            Dim bytesWritten As Int32

            bytesWritten = 0

            Try

                ' ***
                ' API function
                ' summary: attempts to send an output report to the device. 
                ' parameters:
                ' handle to the device
                ' a pointer to an output report
                ' the output report length 
                ' number of bytes written
                ' pointer to an overlapped structure
                ' ***

                Dim success As Boolean = WriteFile(writeHandle, outputReportBuffer, outputReportBuffer.Length, bytesWritten, IntPtr.Zero)

                If (Not (success)) Then ' the write operation failed. release the handle for the device.

                    ' After a failed write the handle is closed, so the caller must open a new one
                    ' before writing again.
                    If (Not (writeHandle.IsInvalid)) Then

                        writeHandle.Close()

                    End If

                End If

                Return success

            Catch ex As Exception

                ' The exception is shown and then rethrown, so callers still receive it.
                DisplayException("Write", ex)
                Throw

            End Try

        End Function

#End Region

    End Class

    ' abstract base class for report input/output. 
    ' this class plays the role of the "CommunicationManager" in the HIDClass project.

    Friend MustInherit Class ReportIn

        'asynchronous read method. Only used with report input, not report output
#Region "Methods"

        ' begin an asynchronous read operation. create an overlapped structure for the read operation.


        Friend MustOverride Sub Read(hidHandle As SafeFileHandle, readHandle As SafeFileHandle, writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef readBuffer As Byte(), ByRef success As Boolean)

#End Region

    End Class

    Public Class InputReportViaInterruptTransfer : Inherits ReportIn

#Region "Methods"

        'Sub to cancel pending transfers
        Public Sub CancelTransfer(hidHandle As SafeFileHandle, readHandle As SafeFileHandle, writeHandle As SafeFileHandle, eventObject As IntPtr)

            Try

                ' **
                ' API function: CancelIo
                ' Purpose: Cancels all pending input and output (I/O) operations that were issued by 
                ' the calling thread for the specified file handle. The function does not cancel I/O 
                ' operations issued for the file handle by other threads.  
                ' 
                ' Accepts:
                '    a handle to the device
                '
                ' Returns: 
                '    True on success, False on failure.  
                ' **

                Dim Result As Boolean = CancelIo(readHandle)

                If (Not (hidHandle.IsInvalid)) Then
                    hidHandle.Close()
                End If

                If (Not (readHandle.IsInvalid)) Then
                    readHandle.Close()
                End If

                If (Not (writeHandle.IsInvalid)) Then
                    writeHandle.Close()
                End If

            Catch ex As Exception

                DisplayException("CancelTransfer", ex)
                Throw

            End Try

        End Sub
        ''' <summary>
        ''' inputReportBuffer must already be sized to the input report length, which sets both the
        ''' unmanaged buffer size and the read size. The overlapped structure and the buffer live in
        ''' unmanaged memory because the driver writes into them after ReadFile returns.
        ''' </summary>
        Friend Overrides Sub Read(hidHandle As SafeFileHandle, readHandle As SafeFileHandle, writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef inputReportBuffer As Byte(), ByRef success As Boolean)

            Dim eventObject As IntPtr
            Dim unmanagedInputBuffer As IntPtr
            Dim unmanagedOverlapped As IntPtr
            Dim hidOverlapped As NativeOverlapped
            hidOverlapped = New NativeOverlapped
            Dim bytesRead As Int32

            Try

                ' Runs before the copy below, so anything it sets in hidOverlapped is carried into
                ' the unmanaged copy.
                PrepareForOverlappedTransfer(hidOverlapped, eventObject)

                ' Allocate memory to the unmanaged input report buffer

                unmanagedInputBuffer = Marshal.AllocHGlobal(inputReportBuffer.Length)

                ' Allocate memory to the unmanaged Overlapped structure

                unmanagedOverlapped = Marshal.AllocHGlobal(Marshal.SizeOf(hidOverlapped))

                ' Copy the Overlapped structure from managed memory to unmanaged memory

                Marshal.StructureToPtr(hidOverlapped, unmanagedOverlapped, False)

                ' ***
                ' API function    
                ' summary:
                ' attempts to read an input report from the device using overlapped I/O. 
                ' parameters:
                ' A handle to the device
                ' A pointer to the input buffer
                ' The length of the input buffer
                ' ByVal lpBytesReturned As Integer,  'Ignored by async calls.  Was an Integer.
                ' A pointer to an Overlapped structure
                ' *** 

                success = ReadFile(readHandle, unmanagedInputBuffer, inputReportBuffer.Length, bytesRead, unmanagedOverlapped)

                ' On an overlapped handle ReadFile normally returns False while the read is still
                ' pending, so False leads to a wait rather than an error.
                If (Not (success)) Then

                    ' ***
                    ' API function 
                    ' Purpose:  Used with overlapped ReadFile.
                    ' Wait for an event to occur for a specified object. This function can return 
                    ' immediately or wait for a specified interval. 
                    '
                    ' Accepts:
                    '   Timeout time in milliseconds
                    '
                    ' Returns:
                    '   Value indicating reason for return.
                    ' ** 

                    Select Case WaitForSingleObject(eventObject, 3000)
                        ' The event was signaled within 3000 ms.
                        Case 0  'success
                            ' GetOverlappedResult, called without waiting, then fills bytesRead
                            ' with the real byte count used by the copy below.
                            success = True
                            ' ***
                            ' API function: GetOverlappedResult
                            ' Purpose: Returns the result of an overlapped operation. 
                            ' Accepts: 
                            '   device handle
                            '   pointer to overlapped structure
                            '   placeholder for # of bytes transferred
                            '   flag indicating whether to wait
                            ' Returns: 
                            '   True on success, False on failure.
                            ' ** 
                            GetOverlappedResult(readHandle, unmanagedOverlapped, bytesRead, 0)

                        ' No report arrived within 3 seconds. The handles are closed and the
                        ' device is marked disconnected.
                        Case &H102
                            'This means we read timed out hence the hid is not connected
                            CancelIo(readHandle)
                            GetOverlappedResult(readHandle, unmanagedOverlapped, bytesRead, 1)
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False
                            Form1.ToolStripStatusLabel2.Text = "Disconnected"
                        ' Any other wait result is handled the same way as a timeout.
                        Case Else
                            CancelIo(readHandle)
                            GetOverlappedResult(readHandle, unmanagedOverlapped, bytesRead, 1)
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False
                            Form1.ToolStripStatusLabel2.Text = "Disconnected"
                    End Select

                End If

                ' Copy the unmanaged input buffer to the managed input buffer.
                If (success = True) Then
                    ' Only bytesRead bytes are copied; the rest of inputReportBuffer keeps its
                    ' earlier contents.
                    Marshal.Copy(unmanagedInputBuffer, inputReportBuffer, 0, bytesRead)
                End If

            Catch ex As Exception

                DisplayException("Read", ex)
                Throw

            Finally

                ' Free the unmanaged memory that was allocated in the read and write operations.

                If (unmanagedOverlapped <> IntPtr.Zero) Then
                    ' Both frees run on every path, including after an exception. The zero checks
                    ' skip allocations that never took place.
                    Marshal.FreeHGlobal(unmanagedOverlapped)
                End If


                If (unmanagedInputBuffer <> IntPtr.Zero) Then
                    Marshal.FreeHGlobal(unmanagedInputBuffer)
                End If

                If (eventObject <> IntPtr.Zero) Then
                    CloseEventHandle(eventObject)
                End If

            End Try

        End Sub

#End Region

    End Class

#End Region

End Module
