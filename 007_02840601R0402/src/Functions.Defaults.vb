' Builds a factory-default device memory image in Form1.DevMemImgWorking and copies it into
' Form1.DevMemImgDefault. It also formats slider labels, time strings and five-point scale text
' for a fixed-width character display, and parses text to Double with a zero fallback. It declares
' the interop structures used for HID devices and device-arrival messages. Output reports are
' written with WriteFile. Input reports are read with an overlapped ReadFile that waits at most
' three seconds; on timeout or failure the read closes all three device handles and marks the
' device as not detected, so the caller must reopen them before the next transfer.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32.SafeHandles
Imports System.Windows.Forms
Partial Module Functions

#Region "Global Constant Declarations"


#End Region
    ''' <summary>
    ''' Builds the whole 512-byte default image from scratch on every call, so the result does not
    ''' depend on what the working image held before. The last step copies the finished image into
    ''' DevMemImgDefault.
    ''' </summary>
    Public Sub GoLoadDefaults()
        ' for the 10 common structures

        Dim index As Integer
        ' Short is wide enough here: the last alarm record starts at 83 + 9 * 38 = 425, and its
        ' last byte, offset + 37, is 462.
        Dim offset As Short


        ' This clear must come first. Several later steps add bits to a byte instead of assigning
        ' it, so they rely on every byte starting at zero.
        For index = 0 To 511
            Form1.DevMemImgWorking(index) = 0
        Next index

        Form1.DevMemImgWorking(0) = 2     'device is present
        Form1.DevMemImgWorking(69) = 2

        Form1.DevMemImgWorking(70) = &HE5
        Form1.DevMemImgWorking(71) = &HBF
        Form1.DevMemImgWorking(81) = &H82
        Form1.DevMemImgWorking(82) = &HF0
        ' Byte 29 is zero after the clear, so it becomes 1 here; adding 8 further down leaves it
        ' at 9.
        Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + 1
        Form1.DevMemImgWorking(80) = 0
        Form1.DevMemImgWorking(31) = 0


        Form1.DevMemImgWorking(467) = 2
        ' Each 16-bit setting is stored as low byte then high byte. For example, 600 gives 600 And
        ' 255 = 88 and 600 \ 256 = 2.
        Dim tempi As Long
        tempi = 100
        Form1.DevMemImgWorking(37) = tempi And 255
        Form1.DevMemImgWorking(38) = tempi \ 256

        tempi = 600
        ' The cap keeps each stored pair at or below 1999, which is low byte 207 and high byte 7.
        ' None of the constants used in this routine reach that limit.
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(39) = tempi And 255
        Form1.DevMemImgWorking(40) = tempi \ 256


        tempi = 300
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(41) = tempi And 255
        Form1.DevMemImgWorking(42) = tempi \ 256


        tempi = 10
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(43) = tempi And 255
        Form1.DevMemImgWorking(44) = tempi \ 256

        tempi = 1500
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(45) = tempi And 255
        Form1.DevMemImgWorking(46) = tempi \ 256

        tempi = 1500
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(47) = tempi And 255
        Form1.DevMemImgWorking(48) = tempi \ 256


        tempi = 1500
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(49) = tempi And 255
        Form1.DevMemImgWorking(50) = tempi \ 256


        tempi = 1500
        If (tempi > 1999) Then tempi = 1999
        ' This pair uses bytes 468 and 469, outside the run of pairs from 37 to 58, but it is
        ' encoded the same way.
        Form1.DevMemImgWorking(468) = tempi And 255
        Form1.DevMemImgWorking(469) = tempi \ 256

        tempi = 1
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(51) = tempi And 255
        Form1.DevMemImgWorking(52) = tempi \ 256

        tempi = 100
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(53) = tempi And 255
        Form1.DevMemImgWorking(54) = tempi \ 256

        tempi = 100
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(55) = tempi And 255
        Form1.DevMemImgWorking(56) = tempi \ 256


        tempi = 400
        If (tempi > 1999) Then tempi = 1999
        Form1.DevMemImgWorking(57) = tempi And 255
        Form1.DevMemImgWorking(58) = tempi \ 256


        ' Starting from zero, these additions leave byte 32 at 17, byte 33 at 17, byte 34 at 0,
        ' byte 35 at 32 and byte 36 at 1 + 4 + 16 = 21. The "+ 0" lines leave their byte
        ' unchanged.
        Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + 1
        Form1.DevMemImgWorking(32) = Form1.DevMemImgWorking(32) + 16
        Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + 1
        Form1.DevMemImgWorking(33) = Form1.DevMemImgWorking(33) + 16
        Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + 0
        Form1.DevMemImgWorking(34) = Form1.DevMemImgWorking(34) + 0
        Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + 0
        Form1.DevMemImgWorking(35) = Form1.DevMemImgWorking(35) + 32
        Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + 1
        Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + 4
        Form1.DevMemImgWorking(36) = Form1.DevMemImgWorking(36) + 16

        Form1.DevMemImgWorking(470) = 255
        Form1.DevMemImgWorking(471) = &HF
        Form1.DevMemImgWorking(29) = Form1.DevMemImgWorking(29) + 8

        ' Each call passes a value and a starting index. The starting indices (1, 5, 9, 13, 17,
        ' 21, 61, 65, 75) step by four, so neighbouring fields are four bytes apart.
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 5, 5)
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 5, 9)
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 1, 1)
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 300, 17)
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 300, 21)
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 1, 13)
        ' Byte 79 comes directly after the four bytes that start at 75.
        Form1.DevMemImgWorking(79) = 3
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 5, 75)
        ' Bytes 59 and 60 lie between the last 16-bit pair (57, 58) and the field that starts at
        ' 61.
        Form1.DevMemImgWorking(59) = 3
        Form1.DevMemImgWorking(60) = 4
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 0, 61)
        Call Convert_Double_To_Array(Form1.DevMemImgWorking, 5, 65)

        Dim alarmIndex As Integer
        For alarmIndex = 0 To 9
            ' There are ten records of 38 bytes each, starting at 83. Record 0 covers bytes 83 to
            ' 120, and record 9 covers 425 to 462, just below the single bytes at 463 and above.
            offset = 83 + alarmIndex * 38
            ' The two flag bytes of each record are cleared again before bits are added, so every
            ' record ends with offset + 29 = 24 + 128 + 2 = 154 and offset + 30 = 1.
            Form1.DevMemImgWorking(offset + 29) = 0
            Form1.DevMemImgWorking(offset + 30) = 0
            Form1.DevMemImgWorking(offset + 0) = 1
            Form1.DevMemImgWorking(offset + 29) = Form1.DevMemImgWorking(offset + 29) + 24
            Form1.DevMemImgWorking(offset + 30) = Form1.DevMemImgWorking(offset + 30) + 0
            ' Seven values go in at offset + 1 through offset + 25, four bytes apart. They fill
            ' the record up to offset + 28, just before the flag bytes.
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 200, offset + 1)
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 60, offset + 5)
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 1, offset + 9)
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 202, offset + 13)
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 200, offset + 17)
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 60.6, offset + 21)
            Call Convert_Double_To_Array(Form1.DevMemImgWorking, 60, offset + 25)

            Form1.DevMemImgWorking(offset + 29) = Form1.DevMemImgWorking(offset + 29) + 128
            Form1.DevMemImgWorking(offset + 30) = Form1.DevMemImgWorking(offset + 30) + 1
            Form1.DevMemImgWorking(offset + 29) = Form1.DevMemImgWorking(offset + 29) + 2
            Form1.DevMemImgWorking(offset + 29) = Form1.DevMemImgWorking(offset + 29) + 0
            Form1.DevMemImgWorking(offset + 29) = Form1.DevMemImgWorking(offset + 29) + 0

            ' Whether the alarm-message checkbox is visible decides whether each record gets a
            ' seven-character name at offset + 31 to offset + 37 or seven zero bytes.
            If Form1.CB_Alm_1_A_Mess_Enab.Visible Then         'alarm name hide
                Form1.DevMemImgWorking(offset + 30) = Form1.DevMemImgWorking(offset + 30) + 0
                Form1.DevMemImgWorking(offset + 31) = Asc("A")
                Form1.DevMemImgWorking(offset + 32) = Asc("L")
                Form1.DevMemImgWorking(offset + 33) = Asc("A")
                Form1.DevMemImgWorking(offset + 34) = Asc("R")
                Form1.DevMemImgWorking(offset + 35) = Asc("M")
                ' The tenth record needs two digits, so it is named "ALARM10" with no space.
                If alarmIndex = 9 Then
                    Form1.DevMemImgWorking(offset + 36) = Asc("1")
                    Form1.DevMemImgWorking(offset + 37) = Asc("0")
                Else
                    Form1.DevMemImgWorking(offset + 36) = Asc(" ")
                    ' 49 is the character code of "1", so alarmIndex 0 gives "ALARM 1" and
                    ' alarmIndex 8 gives "ALARM 9".
                    Form1.DevMemImgWorking(offset + 37) = 49 + alarmIndex
                End If
            Else
                Form1.DevMemImgWorking(offset + 31) = 0
                Form1.DevMemImgWorking(offset + 32) = 0
                Form1.DevMemImgWorking(offset + 33) = 0
                Form1.DevMemImgWorking(offset + 34) = 0
                Form1.DevMemImgWorking(offset + 35) = 0
                Form1.DevMemImgWorking(offset + 36) = 0
                Form1.DevMemImgWorking(offset + 37) = 0
            End If
        Next alarmIndex

        Form1.DevMemImgWorking(25) = 0
        Form1.DevMemImgWorking(27) = 0
        Form1.DevMemImgWorking(26) = 0
        Form1.DevMemImgWorking(28) = 0
        Form1.DevMemImgWorking(463) = 0
        Form1.DevMemImgWorking(464) = 0
        Form1.DevMemImgWorking(465) = 0
        Form1.DevMemImgWorking(466) = 0
        Form1.DevMemImgWorking(480) = 0
        Form1.DevMemImgWorking(481) = 0
        ' Bytes 72 to 74 get fixed values after the alarm loop.
        Form1.DevMemImgWorking(72) = 10
        Form1.DevMemImgWorking(73) = 1
        Form1.DevMemImgWorking(74) = 0

        ' "Reset PD to Defaults" sends this factory image.
        Form1.DevMemImgDefault = Form1.DevMemImgWorking.Clone()

    End Sub
    ''' <summary>
    ''' Copies the three track bar positions into their labels with a percent sign. For example, a
    ''' hysteresis slider value of 15 shows as "1.5%".
    ''' </summary>
    Public Sub UpdateScrollBarValues()

        Form1.Lab_Gen_Intensity.Text = Format(Form1.Track_Gen_Intensity.Value, "") & "%"
        Form1.Lab_Gen_Alarm_Intensity.Text = Format(Form1.Track_Gen_Alarm_Intensity.Value, "") & "%"
        ' The alarm hysteresis slider counts tenths of a percent.
        Form1.Lab_Alm_1_T_V_H_Value.Text = Format(Form1.Track_Alm_1_T_V_H_Value.Value / 10, "") + "%"

    End Sub

    ''' <summary>
    ''' Truncates rather than rounds, and uses fewer decimals as the time grows. For example, 0.456
    ''' gives "0.45 Sec", 7.89 gives "7.8 Sec" and 45.9 gives "45 Sec". From 60 upward it shows
    ''' minutes: 150 gives Int(150 / 6) / 10 = 2.5, so "2.5 Min".
    ''' </summary>
    Private Function FormatTime(ByVal Tm As Double) As String
        If Tm < 1 Then
            FormatTime = Format(Int(Tm * 100) / 100, "0.00") & " Sec"
        ElseIf Tm < 10 Then
            FormatTime = Format(Int(Tm * 10) / 10, "#0.0") & " Sec"
        ElseIf Tm < 60 Then
            FormatTime = Format(Int(Tm), "#0") & " Sec"
        Else
            FormatTime = Format(Int(Tm / 6) / 10, "#0.0") & " Min"
        End If
    End Function

    ''' <summary>
    ''' Builds five scale labels from MSB down to LSB at quarter steps. Each label is preceded by a
    ''' sign character, either a space or "-", and each negative value is formatted by its
    ''' magnitude. For MSB 100 and LSB 0 the labels are 100, 75, 50, 25 and 0. The end labels are
    ''' four wide and the inner ones three wide, so the text is always 22 characters long.
    ''' </summary>
    Public Function FindBestBarText(ByVal MSB As Double, ByVal LSB As Double) As String
        Dim barText As String
        Dim value As Double

        If MSB >= 0 Then
            barText = " " & FormatDisplayText(MSB, "1XXX")
        Else
            barText = "-" & FormatDisplayText(-MSB, "1XXX")
        End If

        value = (MSB - LSB) / 4 * 3 + LSB
        If value >= 0 Then
            barText = barText & " " & FormatDisplayText(value, "XXX")
        Else
            barText = barText & "-" & FormatDisplayText(-value, "XXX")
        End If

        value = (MSB - LSB) / 2 + LSB
        If value > 0 Then
            barText = barText & " " & FormatDisplayText(value, "XXX")
        ElseIf value = 0 Then
            ' An exact-zero midpoint is written as a literal four-character "  0 " (space, space,
            ' zero, space). This fills the same space as a sign plus a three-wide label.
            barText = barText & "  0 "
        Else
            barText = barText & "-" & FormatDisplayText(-value, "XXX")
        End If

        value = (MSB - LSB) / 4 + LSB
        If value >= 0 Then
            barText = barText & " " & FormatDisplayText(value, "XXX")
        Else
            barText = barText & "-" & FormatDisplayText(-value, "XXX")
        End If

        If LSB >= 0 Then
            barText = barText & " " & FormatDisplayText(LSB, "1XXX")
        Else
            barText = barText & "-" & FormatDisplayText(-LSB, "1XXX")
        End If

        FindBestBarText = barText
    End Function

    ''' <summary>
    ''' Fits DTV into exactly Len(Fmt) characters, or returns all spaces when it cannot fit. Text is
    ''' left-justified and padded with spaces. A leading "1" in Fmt allows the extra width only for
    ''' text that starts with "1"; other text is shifted one place right, or blanked if it has no
    ''' trailing space to give up. For example, 250 with "1XXX" gives " 250", 1500 gives "1500" and
    ''' 2500 gives four spaces.
    ''' </summary>
    Public Function FormatDisplayText(ByVal DTV As Double, ByVal Fmt As String) As String
        Dim blankText As String = Space(Len(Fmt))
        Dim displayText As String = Format(DTV, "")

        If Len(displayText) > Len(Fmt) Then
            FormatDisplayText = blankText
            Exit Function
        End If

        displayText = Left(displayText & blankText, Len(Fmt))

        If Left(Fmt, 1) = "1" AndAlso Left(displayText, 1) <> "1" Then
            If Right(displayText, 1) = " " Then
                displayText = " " & Left(displayText, Len(displayText) - 1)
                If Right(Fmt, 1) = "0" AndAlso Right(displayText, 1) <> "0" AndAlso Right(displayText, 1) <> " " Then
                    FormatDisplayText = blankText
                    Exit Function
                End If
            Else
                FormatDisplayText = blankText
                Exit Function
            End If
        End If

        ' When the template ends in "0", the text must end in "0" or a space. Otherwise it is
        ' shifted one place left if it has a leading space to spare, or blanked if it does not.
        If Right(Fmt, 1) = "0" AndAlso Right(displayText, 1) <> "0" AndAlso Right(displayText, 1) <> " " Then
            If Left(displayText, 1) = " " Then
                displayText = Right(displayText, Len(displayText) - 1) & " "
                If Left(Fmt, 1) = "1" AndAlso Left(displayText, 1) <> "1" Then
                    FormatDisplayText = blankText
                    Exit Function
                End If
            Else
                FormatDisplayText = blankText
                Exit Function
            End If
        End If

        Dim position As Short
        ' Either decimal separator is turned into "-". For example, 2.5 with "XXX" becomes "2-5".
        For position = 1 To CShort(Len(displayText))
            If Mid(displayText, position, 1) = "." OrElse Mid(displayText, position, 1) = "," Then
                Mid(displayText, position, 1) = "-"
            End If
        Next position

        FormatDisplayText = displayText
    End Function

    Public Function ReturnDefaulttext() As String
        ReturnDefaulttext = "V  %"
    End Function

    ''' <summary>
    ''' An empty string, including Nothing, which VB compares equal to "", and any text CDbl cannot
    ''' convert both return 0, so callers never see a conversion exception.
    ''' </summary>
    Public Function CDbl_Chk(ByVal S As String) As Double
        If S = "" Then S = "0"
        Try
            CDbl_Chk = CDbl(S)
        Catch ex As Exception
            CDbl_Chk = 0
        End Try
    End Function

    ''' <summary>
    ''' Mirrors the native HIDP_CAPS layout field by field. Because marshalling follows declaration
    ''' order, reordering or retyping a field would shift every field after it.
    ''' </summary>
    Friend Structure HIDP_CAPS

        Friend Usage As Short            'USAGE;
        Friend UsagePage As Short        'USAGE;
        Friend InputReportByteLength As Short 'USHORT;
        Friend OutputReportByteLength As Short 'USHORT;
        Friend FeatureReportByteLength As Short 'USHORT;
        ''' <summary>
        ''' The native structure holds exactly 17 reserved values. If a managed array is marshalled
        ''' out to native code, it must have that many elements.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=17)>
        Public Reserved() As Short            'USHORT Reserved[17];
        Friend NumberLinkCollectionNodes As Short 'USHORT
        Friend NumberInputButtonCaps As Short 'USHORT
        Friend NumberInputValueCaps As Short  'USHORT
        Friend NumberInputDataIndices As Short 'USHORT
        Friend NumberOutputButtonCaps As Short 'USHORT
        Friend NumberOutputValueCaps As Short  'USHORT
        Friend NumberOutputDataIndices As Short 'USHORT
        Friend NumberFeatureButtonCaps As Short 'USHORT
        Friend NumberFeatureValueCaps As Short  'USHORT
        Friend NumberFeatureDataIndices As Short 'USHORT

    End Structure

    Public Delegate Sub MarshalToForm(ByVal action As String, ByVal textToAdd As String)

    ''' <summary>
    ''' Has the same parameter list as ReportIn.Read, so any Read override can be bound to it.
    ''' </summary>
    Private Delegate Sub ReadInputReportDelegate(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)

    ''' <summary>
    ''' Native SetupAPI calls expect cbSize to hold the marshalled size of this structure before the
    ''' call.
    ''' </summary>
    Friend Structure SP_DEVICE_INTERFACE_DATA
        Friend cbSize As Integer
        Friend InterfaceClassGuid As System.Guid
        Friend Flags As Integer
        Friend Reserved As IntPtr
    End Structure

    ''' <summary>
    ''' Common header of a device broadcast message. dbch_devicetype tells which full structure the
    ''' message actually is.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Friend Class DEV_BROADCAST_HDR
        Friend dbch_size As Integer
        Friend dbch_devicetype As Integer
        Friend dbch_reserved As Integer
    End Class

    <StructLayout(LayoutKind.Sequential)>
    Friend Class DEV_BROADCAST_DEVICEINTERFACE
        'Use for specifying the class of devices that the app wants to receive notification about.

        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        Friend dbcc_classguid As Guid
        ''' <summary>
        ''' Only the first UTF-16 character of the device path fits here. The rest of the
        ''' variable-length name lies in memory beyond the end of this class.
        ''' </summary>
        Friend dbcc_name As Int16      'first character of device pathname
    End Class

    ''' <summary>
    ''' Alternative layout for the same message: the class GUID is 16 raw bytes and the name is a
    ''' fixed block of 255 characters, so a received message can be copied together with its path.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Auto)>
    Friend Class DEV_BROADCAST_DEVICEINTERFACE_1
        Friend dbcc_size As Integer
        Friend dbcc_devicetype As Integer
        Friend dbcc_reserved As Integer
        <MarshalAs(UnmanagedType.ByValArray, ArraySubType:=UnmanagedType.U1, SizeConst:=16)>
        Friend dbcc_classguid As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)>
        Friend dbcc_name As Char()
    End Class

    ''' <summary>
    ''' The native attribute query expects Size to be set to the size of this structure before the
    ''' call.
    ''' </summary>
    Friend Structure HIDD_ATTRIBUTES

        Friend Size As Integer
        Friend VendorID As UShort
        Friend ProductID As UShort
        Friend VersionNumber As UShort

    End Structure


#Region "Class Declarations"

    ''' <summary>
    ''' Sends an output report through WriteFile on the write handle.
    ''' </summary>
    Public Class OutputReportViaInterruptTransfer
        Inherits ReportOut

        ''' <summary>
        ''' Passes no OVERLAPPED structure to WriteFile and returns its success flag. Exceptions are
        ''' reported through DisplayException and then rethrown.
        ''' </summary>
        Friend Overrides Function Write(ByVal outputReportBuffer() As Byte, ByVal writeHandle As SafeFileHandle) As Boolean
            Dim bytesWritten As Integer = 0
            Dim success As Boolean
            Try
                'For USB systems, write output reports to the device using
                'WriteFile.

                success = WriteFile(writeHandle, outputReportBuffer, outputReportBuffer.Length, bytesWritten, IntPtr.Zero)

                ' After a failed write the handle is closed, so the caller must open a new write
                ' handle before writing again.
                If Not success Then
                    'The WriteFile failed, so close the handle.
                    If (Not (writeHandle.IsInvalid)) Then
                        writeHandle.Close()
                    End If
                End If
                Write = success
            Catch ex As Exception
                DisplayException("Write", ex)
                Throw
            End Try
        End Function
    End Class

    Public Class InputReportViaInterruptTransfer
        Inherits ReportIn

        ''' <summary>
        ''' Cancels any pending read on readHandle before closing the handles, so the overlapped
        ''' read does not finish into buffers that are about to be freed. Each handle that is still
        ''' valid is closed.
        ''' </summary>
        Public Sub CancelTransfer(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByVal eventObject As IntPtr)

            Try
                'Cancels a ReadFile operation
                CancelIo(readHandle)

                'Close open handles to the device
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
        ''' Reads one input report. hidOverlapped and eventObject come from
        ''' PrepareForOverlappedTransfer. The report buffer and the OVERLAPPED structure are copied
        ''' to unmanaged memory, because the operating system can write to both after ReadFile
        ''' returns, and managed objects may move. If the read is still pending, the method waits on
        ''' the event for up to three seconds. On success it copies the bytes read back into
        ''' inputReportBuffer.
        ''' </summary>
        Friend Overrides Sub Read(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef inputReportBuffer() As Byte, ByRef success As Boolean)

            'Retrieve an input report with an overlapped ReadFile.

            Dim eventObject As IntPtr
            Dim hidOverlapped As New NativeOverlapped 'Native Overlapped Structure
            Dim numberOfBytesRead As Integer
            Dim result As Integer
            Dim unmanagedHidOverlapped As IntPtr = IntPtr.Zero
            Dim unmanagedInputReportBuffer As IntPtr = IntPtr.Zero


            Try

                'Prepare to read with an overlapped ReadFile.
                PrepareForOverlappedTransfer(hidOverlapped, eventObject)

                'Create another buffer (unmanagedInputReportBuffer) to receive the input report.
                'allocate unmanaged memory for reading the report
                unmanagedInputReportBuffer = Marshal.AllocHGlobal(inputReportBuffer.Length)

                'Allocate another unmanaged buffer for the overlapped structure.
                'Place the contents from the overlapped structure to unmanaged memory,starting at unmanagedHidOverlapped.
                unmanagedHidOverlapped = Marshal.AllocHGlobal(Marshal.SizeOf(Of NativeOverlapped)(hidOverlapped))
                ' fDeleteOld is False because the memory was just allocated and holds no earlier
                ' structure whose contents would need releasing.
                Marshal.StructureToPtr(Of NativeOverlapped)(hidOverlapped, unmanagedHidOverlapped, False)

                'Read the input report buffer.
                'Requires a readHandle to a HID and an overlapped structure.
                success = ReadFile(readHandle, unmanagedInputReportBuffer, inputReportBuffer.Length, numberOfBytesRead, unmanagedHidOverlapped)

                'Success usually equals false here
                If Not success Then
                    ' Waits at most 3000 ms, so an unplugged or silent device cannot block the
                    ' caller forever.
                    result = WaitForSingleObject(eventObject, 3000)
                    'Possible Values: 
                    'WAIT_OBJECT_O, WAIT_ABANDONED, WAIT_TIMEOUT, or WAIT_FAILED.

                    Select Case result
                        ' The event is already signalled, so GetOverlappedResult is called
                        ' without waiting.
                        Case WAIT_OBJECT_0
                            'An input report was received.
                            success = True
                            'Read new data into inputReportBuffer
                            GetOverlappedResult(readHandle, unmanagedHidOverlapped, numberOfBytesRead, False)

                        ' All three handles are closed, so they must be reopened before the next
                        ' transfer.
                        Case WAIT_TIMEOUT
                            'A timeout occurred.
                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            ' myDeviceDetected is passed ByRef, so the caller learns that the
                            ' handles are gone and the device must be found and opened again.
                            myDeviceDetected = False
                            Form1.ToolStripStatusLabel2.Text = "Disconnected"

                        ' Abandoned and failed waits are handled exactly like a timeout.
                        Case Else

                            CancelTransfer(hidHandle, readHandle, writeHandle, eventObject)
                            success = False
                            myDeviceDetected = False
                            Form1.ToolStripStatusLabel2.Text = "Disconnected"

                    End Select

                End If

                'The overlapped read succeded.
                If success Then
                    ' Only numberOfBytesRead bytes are copied. Any bytes of inputReportBuffer
                    ' beyond that keep their earlier contents.
                    Marshal.Copy(unmanagedInputReportBuffer, inputReportBuffer, 0, numberOfBytesRead)
                End If

            Catch ex As Exception
                DisplayException("Read", ex)
                Throw

            Finally

                'Free the unmanaged memory allocated in this function.
                If (Not (unmanagedHidOverlapped.Equals(IntPtr.Zero))) Then Marshal.FreeHGlobal(unmanagedHidOverlapped)
                ' The Finally block runs on both normal and exception paths. The zero checks skip
                ' any buffer whose allocation never happened.
                If (Not (unmanagedInputReportBuffer.Equals(IntPtr.Zero))) Then Marshal.FreeHGlobal(unmanagedInputReportBuffer)

            End Try

        End Sub
    End Class

    ''' <summary>
    ''' Base class for writing an output report to a device handle and returning whether the write
    ''' succeeded.
    ''' </summary>
    Friend MustInherit Class ReportOut

        Friend MustOverride Function Write(ByVal reportBuffer() As Byte, ByVal deviceHandle As SafeFileHandle) As Boolean

    End Class

    ''' <summary>
    ''' Base class for reading an input report. Results come back through the ByRef buffer, the
    ''' success flag and the detected flag.
    ''' </summary>
    Friend MustInherit Class ReportIn
        Friend MustOverride Sub Read(ByVal hidHandle As SafeFileHandle, ByVal readHandle As SafeFileHandle, ByVal writeHandle As SafeFileHandle, ByRef myDeviceDetected As Boolean, ByRef readBuffer() As Byte, ByRef success As Boolean)

    End Class
#End Region

End Module
