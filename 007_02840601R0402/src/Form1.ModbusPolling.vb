' Handles the calibration, configurator-view and live Modbus readout features of the main form. A
' calibration file is read line by line into the DevCalImage byte array, then decoded into the
' calibration text boxes. The Ram 2 Rom button sends a single USB command to the connected unit.
' The Modbus register tab runs a timer state machine held in TimerMode: entering the tab starts it
' at port setup, and each cycle opens the selected COM port, reads input registers and then coils,
' paints the values and alarm lamps, logs, and starts over; leaving the tab stops the timer. The
' alarm tab swaps its fields through a working image keyed by AlarmNumber.
Imports System
Imports System.IO
Imports System.IO.Ports
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports _028406_01_R04_02.Form1
Imports _028406_01_R04_02.LanguageSupport
Imports _028406_01_R04_02.Functions
Imports System.Drawing.Printing
Imports System.Text

Partial Public Class Form1


    ''' <summary>
    ''' Lets the user pick a .caldata file and optionally make its folder the new default, then
    ''' loads the file into DevCalImage and shows it in the calibration boxes; cancelling the dialog
    ''' changes nothing.
    ''' </summary>
    Private Sub CtrlB_Cal_LoadCal_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CtrlB_Cal_LoadCal.Click
        Dim FilePath As String
        Dim FileName As String

        OpenFileDialog1.InitialDirectory = DataStoragePath
        OpenFileDialog1.Filter = "Calibration files (*.caldata)|*.caldata"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = ".caldata"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.DereferenceLinks = True
        OpenFileDialog1.SupportMultiDottedExtensions = True
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The path is split because GoLoadCalibrationData joins it back as folder & "\" &
            ' name.
            FilePath = IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            FileName = IO.Path.GetFileName(OpenFileDialog1.FileName)
            ' This is a textual comparison, so the prompt appears whenever the chosen folder's
            ' text differs from DataStoragePath, even if both name the same folder.
            If Not DataStoragePath = FilePath Then
                If MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                    DataStoragePath = FilePath
                    ' Stored under the executable's file name taken from the assembly code base,
                    ' section DataStorage, key Path, so it can be read back with GetSetting on the
                    ' same keys.
                    SaveSetting(IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase), "DataStorage", "Path", DataStoragePath)
                End If
                If Dir(FilePath & "\" & "*.*") = "" Then
                    MkDir(FilePath)
                End If
            End If
            ' Display runs even when loading reported an error, since GoLoadCalibrationData
            ' returns no result; the boxes then show whatever DevCalImage holds, including any
            ' bytes already replaced before the failure.
            GoLoadCalibrationData(FilePath, FileName)
            TransferCalDataFromMemoryToForm()
        End If
    End Sub

    ''' <summary>
    ''' Reads a text file whose first line is skipped and whose next 512 lines each hold one value,
    ''' written to DevCalImage(0) through DevCalImage(511) in order. Val takes the leading number of
    ''' each line, so "12 ab" gives 12 and a non-numeric line gives 0. Each stage reports the same
    ''' "Error opening file" message and returns early.
    ''' </summary>
    Public Sub GoLoadCalibrationData(FilePath As Object, FileName As Object)
        Dim MyFile As System.IO.StreamReader
        Dim Index As Integer

        Try
            MyFile = My.Computer.FileSystem.OpenTextFileReader(FilePath & "\" & FileName)
        Catch ex As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try
        Try
            ' The first line is a header; its content is not used.
            MyFile.ReadLine()
        Catch ex As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try
        Try
            ' Exactly 512 values are taken; any lines after these are ignored.
            For Index = 0 To 511
                DevCalImage(Index) = Val(MyFile.ReadLine())
            Next

        Catch ex As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try
        ' Reached only when all 512 values were read.
        MyFile.Close()
    End Sub

    ''' <summary>
    ''' Shows DevCalImage in the calibration boxes. The image holds the metering chip's 16-bit
    ''' registers, low byte first, in the tab's column order from byte 0: the 3CT volt and amp
    ''' scales and offsets, the 1CT ones, the power offsets, energy gains and phase angles, then the
    ''' fundamental power gains and offsets. The volt and amp scales are unsigned, the others two's
    ''' complement. DAC scale and offset are 4-byte floats at 500 and 504; bytes 511 down to 508 are
    ''' the serial number, in hex.
    ''' </summary>
    Private Sub TransferCalDataFromMemoryToForm()
        ' Order matters: box k takes bytes 2k and 2k+1, so the 42 boxes cover bytes 0 to 83, and
        ' inserting or moving a box shifts every later register.
        Dim Registers() As TextBox = {TB_Cal_AC_UgainA, TB_Cal_AC_UoffsetA, TB_Cal_AC_UgainB, TB_Cal_AC_UoffsetB, TB_Cal_AC_UgainC, TB_Cal_AC_UoffsetC,
            TB_Cal_AC_IgainA, TB_Cal_AC_IoffsetA, TB_Cal_AC_IgainB, TB_Cal_AC_IoffsetB, TB_Cal_AC_IgainC, TB_Cal_AC_IoffsetC,
            TB_Cal_AC_UgainAltA, TB_Cal_AC_UoffsetAltA, TB_Cal_AC_UgainAltB, TB_Cal_AC_UoffsetAltB, TB_Cal_AC_UgainAltC, TB_Cal_AC_UoffsetAltC,
            TB_Cal_AC_IgainAltA, TB_Cal_AC_IoffsetAltA, TB_Cal_AC_IgainAltB, TB_Cal_AC_IoffsetAltB, TB_Cal_AC_IgainAltC, TB_Cal_AC_IoffsetAltC,
            TB_Cal_AC_PoffsetA, TB_Cal_AC_QoffsetA, TB_Cal_AC_PoffsetB, TB_Cal_AC_QoffsetB, TB_Cal_AC_PoffsetC, TB_Cal_AC_QoffsetC,
            TB_Cal_AC_GainA, TB_Cal_AC_PhiA, TB_Cal_AC_GainB, TB_Cal_AC_PhiB, TB_Cal_AC_GainC, TB_Cal_AC_PhiC,
            TB_Cal_AC_PgainAF, TB_Cal_AC_PoffsetAF, TB_Cal_AC_PgainBF, TB_Cal_AC_PoffsetBF, TB_Cal_AC_PgainCF, TB_Cal_AC_PoffsetCF}
        Dim Index As Integer
        Dim SgnVal As Long

        For Index = 0 To Registers.Length - 1
            ' Low byte first: with bytes 6 and 7 equal to &H34 and &HFF, box 3
            ' (TB_Cal_AC_UoffsetB) gets 255*256+52 = 65332.
            SgnVal = DevCalImage(Index * 2 + 1) * 256 + DevCalImage(Index * 2)
            If SgnVal > 32767 And Not Registers(Index).Name Like "TB_Cal_AC_[UI]gain*" Then SgnVal = SgnVal - 65536
            ' ###0 prints the whole number with no digit grouping, e.g. -204 or 65332.
            Registers(Index).Text = Format(SgnVal, "###0")
        Next
        TB_Cal_M_DACS.Text = Convert_Array_To_Double(DevCalImage, 500)
        TB_Cal_M_DACO.Text = Convert_Array_To_Double(DevCalImage, 504)
        ' Each serial byte is shown as two upper-case hex digits with a leading zero kept: byte 10
        ' gives Hex "A", then "00A", then the rightmost two, "0A". Byte 511 fills the first box.
        TB_Cal_M_SN1.Text = Strings.Right("00" & Hex(DevCalImage(511)), 2)
        TB_Cal_M_SN2.Text = Strings.Right("00" & Hex(DevCalImage(510)), 2)
        TB_Cal_M_SN3.Text = Strings.Right("00" & Hex(DevCalImage(509)), 2)
        TB_Cal_M_SN4.Text = Strings.Right("00" & Hex(DevCalImage(508)), 2)
    End Sub

    ''' <summary>
    ''' The item's Checked state when Click runs picks the view and is saved under
    ''' D304/Configurator/Full as the text True or False, so it can be read back with GetSetting.
    ''' </summary>
    Private Sub EnableFullConfiguratorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EnableFullConfiguratorToolStripMenuItem.Click
        If EnableFullConfiguratorToolStripMenuItem.Checked Then
            EnableFullConfiguratorToolStripMenuItemCheckedIsTrue()
            SaveSetting("D304", "Configurator", "Full", "True")
        Else
            EnableFullConfiguratorToolStripMenuItemCheckedIsFalse()
            SaveSetting("D304", "Configurator", "Full", "False")
        End If
    End Sub

    ''' <summary>
    ''' Shows the tab control, the file buttons, the extra menu items and their separators for the
    ''' full view.
    ''' </summary>
    Private Sub EnableFullConfiguratorToolStripMenuItemCheckedIsTrue()
        TabControl1.Visible = True
        Btn_ReadFile.Visible = True
        Btn_WriteFile.Visible = True
        LoadFactoryDefaultsToolStripMenuItem.Visible = True
        APMToolStripMenuItem.Visible = True
        ToolStripSeparator2.Visible = True
        ToolStripSeparator3.Visible = True
        ToolStripSeparator5.Visible = True
        ' The menu item itself is made visible here only when the DeviceSelector Program/Code
        ' setting reads Enabled; a missing setting defaults to Disabled.
        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Enabled" Then
            EnableFullConfiguratorToolStripMenuItem.Visible = True
        End If
    End Sub

    Private Sub EnableFullConfiguratorToolStripMenuItemCheckedIsFalse()
        TabControl1.Visible = False
        Btn_ReadFile.Visible = False
        Btn_WriteFile.Visible = False
        LoadFactoryDefaultsToolStripMenuItem.Visible = False
        APMToolStripMenuItem.Visible = False
        ToolStripSeparator2.Visible = False
        ToolStripSeparator3.Visible = False
        ToolStripSeparator5.Visible = False
        ' The menu item is hidden only when the DeviceSelector setting is not Enabled, so with it
        ' Enabled the user can still switch the full view back on.
        If Not GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Enabled" Then
            EnableFullConfiguratorToolStripMenuItem.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Sends USB command &amp;H83 with a zeroed payload, and does nothing while ApmDeviceDetected
    ''' is False. Success is silent; a message appears only for no reply or a reply whose second
    ''' byte does not echo &amp;H83.
    ''' </summary>
    Private Sub CtrlB_Cal_Ram2Rom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CtrlB_Cal_Ram2Rom.Click
        ' 0 To 64 gives 65 bytes, all zero.
        Dim Buffer(0 To 64) As Byte


        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName & " unit not connected, Ram 2 Rom not actioned", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If


        Dim Reply() As Byte = UsbDataIO(&H83S, 0, Buffer)
        ' OrElse keeps Reply(1) from being read when UsbDataIO returned Nothing.
        If Reply Is Nothing OrElse Reply(1) <> &H83S Then
            MsgBox(BrandProdCodeName & " Ram 2 Rom Failed", MsgBoxStyle.OkOnly, "Error")
        End If
    End Sub

    ''' <summary>
    ''' The order is required: the form fields are saved under the old AlarmNumber before it
    ''' changes, otherwise the edits would be written to the newly selected alarm.
    ''' </summary>
    Private Sub TC_Alm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TC_Alm.SelectedIndexChanged

        'Transfer Form Data for previous alarm into Device Memory Image Working Array
        TransferFormToDevMemImgWorkingAlarm(AlarmNumber)

        'Change alarm number
        AlarmNumber = TC_Alm.SelectedIndex

        'Transfer Device Memory Image Working Array to Form for Alarm selected
        TransferDevMemImgWorkingToFormAlarm(AlarmNumber)
    End Sub

    ''' <summary>
    ''' Mode 0 makes the first tick close, reopen and set up the port and send a fresh register
    ''' request.
    ''' </summary>
    Private Sub TabPageModbusReg_Enter(sender As Object, e As EventArgs) Handles TabPageModbusReg.Enter
        TimerMode = 0
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Stops polling; the port stays as the last tick left it, open if a request was pending, and
    ''' the next Enter restarts at mode 0, which closes it before reopening.
    ''' </summary>
    Private Sub TabPageModbusReg_Leave(sender As Object, e As EventArgs) Handles TabPageModbusReg.Leave
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs one polling step per tick, chosen by TimerMode: 0 sets up the port and sends the
    ''' register read, 1 waits one extra tick at 4800 baud, 2 reads and shows the registers and then
    ''' sends the coil read, 3 reads the alarm coils, closes the port, logs and jumps back to mode 0
    ''' in the same tick. The timer is off while a step runs and is re-enabled at RestartTimer,
    ''' which each Exit Select, GoTo and fall-through reaches, so the interval is counted from the
    ''' end of each step.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        Select Case TimerMode

            Case 0
' Also the jump target at the end of mode 3, so each cycle rereads the port, baud rate and parity
' from the form.
PortSetup:
                Try
                    ' The port is closed first because PortName cannot be changed while it is
                    ' open.
                    If SerialPort1.IsOpen = True Then
                        SerialPort1.Close()
                    End If
                Catch ex As Exception
                    TB_ModbusReg_Param_Status.Text = "Communications Port Error"
                    Exit Select
                End Try
                If RB_ModbusReg_CommPort_None.Checked Then
                    TB_ModbusReg_Param_Status.Text = "No Comm Port Selected"
                    ' The port list is rescanned and the tick ends; the timer still restarts, so
                    ' this repeats each tick until a port is picked.
                    ScanCommPorts()
                    Exit Select
                ElseIf RB_ModbusReg_CommPort_1.Checked Then
                    SerialPort1.PortName = "COM1"
                ElseIf RB_ModbusReg_CommPort_2.Checked Then
                    SerialPort1.PortName = "COM2"
                ElseIf RB_ModbusReg_CommPort_3.Checked Then
                    SerialPort1.PortName = "COM3"
                ElseIf RB_ModbusReg_CommPort_4.Checked Then
                    SerialPort1.PortName = "COM4"
                ElseIf RB_ModbusReg_CommPort_5.Checked Then
                    SerialPort1.PortName = "COM5"
                ElseIf RB_ModbusReg_CommPort_6.Checked Then
                    SerialPort1.PortName = "COM6"
                ElseIf RB_ModbusReg_CommPort_7.Checked Then
                    SerialPort1.PortName = "COM7"
                ElseIf RB_ModbusReg_CommPort_8.Checked Then
                    SerialPort1.PortName = "COM8"
                ElseIf RB_ModbusReg_CommPort_9.Checked Then
                    SerialPort1.PortName = "COM9"
                ElseIf RB_ModbusReg_CommPort_10.Checked Then
                    SerialPort1.PortName = "COM10"
                ElseIf RB_ModbusReg_CommPort_11.Checked Then
                    SerialPort1.PortName = "COM11"
                ElseIf RB_ModbusReg_CommPort_12.Checked Then
                    SerialPort1.PortName = "COM12"
                ElseIf RB_ModbusReg_CommPort_13.Checked Then
                    SerialPort1.PortName = "COM13"
                ElseIf RB_ModbusReg_CommPort_14.Checked Then
                    SerialPort1.PortName = "COM14"
                ElseIf RB_ModbusReg_CommPort_15.Checked Then
                    SerialPort1.PortName = "COM15"
                ElseIf RB_ModbusReg_CommPort_16.Checked Then
                    SerialPort1.PortName = "COM16"
                ElseIf RB_ModbusReg_CommPort_17.Checked Then
                    SerialPort1.PortName = "COM17"
                ElseIf RB_ModbusReg_CommPort_18.Checked Then
                    SerialPort1.PortName = "COM18"
                ElseIf RB_ModbusReg_CommPort_19.Checked Then
                    SerialPort1.PortName = "COM19"
                ElseIf RB_ModbusReg_CommPort_20.Checked Then
                    SerialPort1.PortName = "COM20"
                Else
                    TB_ModbusReg_Param_Status.Text = "Invalid Comm Port"
                    Exit Select
                End If
                ' Val reads the leading number of the selected list text, e.g. "9600" gives 9600.
                SerialPort1.BaudRate = CInt(Val(LB_Mod_Rtu_BaudRate.Items.Item(LB_Mod_Rtu_BaudRate.SelectedIndex)))
                ' No parity pairs with two stop bits, and even or odd parity with one, so each
                ' character keeps the 11-bit frame Modbus RTU uses.
                Select Case LB_Mod_Rtu_Parity.SelectedIndex

                    Case 0
                        SerialPort1.Parity = Ports.Parity.None
                        SerialPort1.StopBits = Ports.StopBits.Two
                    Case 1
                        SerialPort1.Parity = Ports.Parity.Even
                        SerialPort1.StopBits = Ports.StopBits.One
                    Case 2
                        SerialPort1.Parity = Ports.Parity.Odd
                        SerialPort1.StopBits = Ports.StopBits.One
                    Case Else
                        TB_ModbusReg_Param_Status.Text = "Invalid Parity"
                        ' The port is closed at this point and TimerMode is still 0, so the next
                        ' tick starts setup over.
                        GoTo RestartTimer
                End Select
                SerialPort1.DataBits = 8
                ' The port's default ASCII encoding would send "?" for Chr values above 127, such
                ' as CRC bytes; Encoding.Default passes them as single bytes under a single-byte
                ' ANSI code page.
                SerialPort1.Encoding = System.Text.Encoding.Default
                Try
                    SerialPort1.Open()
                Catch ex As Exception
                    TB_ModbusReg_Param_Status.Text = "Open Comm Port Failed"
                    Exit Select
                End Try
                'Send Command
                ModbusOutBuffer = Chr(CDbl_Chk(TB_Mod_Rtu_SlaveID.Text))
                ' Builds a Modbus RTU Read Input Registers frame: slave ID, function 4, start
                ' address 0 as two bytes, then the register count with its high byte fixed at 0,
                ' so the count must fit in one byte.
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H4S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H0S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H0S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H0S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(ModbusRegistersSupported)
                ' CRC_16 is computed over the six bytes built so far and appended.
                ModbusOutBuffer = ModbusOutBuffer & CRC_16(ModbusOutBuffer)
                Try
                    ' Stale bytes are dropped so the next read sees only this reply; errors here
                    ' are ignored.
                    SerialPort1.DiscardInBuffer()
                    SerialPort1.DiscardOutBuffer()
                Catch ex As Exception

                End Try

                SerialPort1.Write(ModbusOutBuffer)
                ' At 4800 baud an extra idle tick (mode 1) passes before the reply is read, giving
                ' the slower link more time to deliver it.
                If SerialPort1.BaudRate = 4800 Then
                    TimerMode = 1
                Else
                    TimerMode = 2
                End If

            Case 1
                TimerMode = 2

            Case 2

                Dim MBI As Integer
                ' MBI keeps the byte count seen before the read and decides below how much of the
                ' reply is shown.
                MBI = SerialPort1.BytesToRead
                If MBI > 0 Then
                    SerialPort1.Read(ModbusInBuffer, 0, SerialPort1.BytesToRead)
                End If
                ' A register reply is 3 header bytes, 4 data bytes per parameter and a 2-byte CRC.
                ' Parameters 0 to 43 need 3+44*4+2 = 181 bytes, and parameter 44 adds 4 more for
                ' 185. Each parameter starts at 3+4k, e.g. parameter 10 at 43.
                If MBI >= 181 Then
                    DisplayModbusParam(TB_ModbusReg_Param_0, 3)

                    DisplayModbusParam(TB_ModbusReg_Param_1, 7)

                    DisplayModbusParam(TB_ModbusReg_Param_2, 11)

                    DisplayModbusParam(TB_ModbusReg_Param_3, 15)

                    DisplayModbusParam(TB_ModbusReg_Param_4, 19)

                    DisplayModbusParam(TB_ModbusReg_Param_5, 23)

                    DisplayModbusParam(TB_ModbusReg_Param_6, 27)

                    DisplayModbusParam(TB_ModbusReg_Param_7, 31)

                    DisplayModbusParam(TB_ModbusReg_Param_8, 35)

                    DisplayModbusParam(TB_ModbusReg_Param_9, 39)

                    DisplayModbusParam(TB_ModbusReg_Param_10, 43)

                    DisplayModbusParam(TB_ModbusReg_Param_11, 47)

                    DisplayModbusParam(TB_ModbusReg_Param_12, 51)

                    DisplayModbusParam(TB_ModbusReg_Param_13, 55)

                    DisplayModbusParam(TB_ModbusReg_Param_14, 59)

                    DisplayModbusParam(TB_ModbusReg_Param_15, 63)

                    DisplayModbusParam(TB_ModbusReg_Param_16, 67)

                    DisplayModbusParam(TB_ModbusReg_Param_17, 71)

                    DisplayModbusParam(TB_ModbusReg_Param_18, 75)

                    DisplayModbusParam(TB_ModbusReg_Param_19, 79)

                    DisplayModbusParam(TB_ModbusReg_Param_20, 83)

                    DisplayModbusParam(TB_ModbusReg_Param_21, 87)

                    DisplayModbusParam(TB_ModbusReg_Param_22, 91)

                    DisplayModbusParam(TB_ModbusReg_Param_23, 95)

                    DisplayModbusParam(TB_ModbusReg_Param_24, 99)

                    DisplayModbusParam(TB_ModbusReg_Param_25, 103)

                    DisplayModbusParam(TB_ModbusReg_Param_26, 107)

                    DisplayModbusParam(TB_ModbusReg_Param_27, 111)

                    DisplayModbusParam(TB_ModbusReg_Param_28, 115)

                    DisplayModbusParam(TB_ModbusReg_Param_29, 119)

                    DisplayModbusParam(TB_ModbusReg_Param_30, 123)

                    DisplayModbusParam(TB_ModbusReg_Param_31, 127)

                    DisplayModbusParam(TB_ModbusReg_Param_32, 131)

                    DisplayModbusParam(TB_ModbusReg_Param_33, 135)

                    DisplayModbusParam(TB_ModbusReg_Param_34, 139)

                    DisplayModbusParam(TB_ModbusReg_Param_35, 143)
                    DisplayModbusParam(TB_ModbusReg_Param_36, 147)
                    DisplayModbusParam(TB_ModbusReg_Param_37, 151)
                    DisplayModbusParam(TB_ModbusReg_Param_38, 155)
                    DisplayModbusParam(TB_ModbusReg_Param_39, 159)
                    DisplayModbusParam(TB_ModbusReg_Param_40, 163)
                    DisplayModbusParam(TB_ModbusReg_Param_41, 167)
                    DisplayModbusParam(TB_ModbusReg_Param_42, 171)
                    DisplayModbusParam(TB_ModbusReg_Param_43, 175)

                    If MBI >= 185 Then
                        DisplayModbusParam(TB_ModbusReg_Param_44, 179)

                    End If

                    TB_ModbusReg_Param_Status.Text = "Data Transfer Successfull"
                ElseIf MBI = 0 Then

                    TB_ModbusReg_Param_Status.Text = "No Data Recieved"
                Else

                    ' A count from 1 to 180 counts as a bad reply, and no parameter box is
                    ' updated.
                    TB_ModbusReg_Param_Status.Text = "Data error"
                End If

                'Send Command
                ModbusOutBuffer = Chr(CDbl_Chk(TB_Mod_Rtu_SlaveID.Text))
                ' Next a Read Coils request (function 1) for 16 coils from address 0; it is sent
                ' whatever the register read gave, and its reply is read on the next tick.
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H1S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H0S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H0S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H0S)
                ModbusOutBuffer = ModbusOutBuffer & Chr(&H10S)
                ModbusOutBuffer = ModbusOutBuffer & CRC_16(ModbusOutBuffer)
                Try
                    SerialPort1.DiscardInBuffer()
                    SerialPort1.DiscardOutBuffer()
                Catch ex As Exception

                End Try

                SerialPort1.Write(ModbusOutBuffer)
                TimerMode = 3

            Case 3
                ' A 16-coil reply is exactly 7 bytes: slave, function, byte count 2, two data
                ' bytes and a 2-byte CRC; any other count greys all ten lamps.
                If SerialPort1.BytesToRead = 7 Then
                    SerialPort1.Read(ModbusInBuffer, 0, SerialPort1.BytesToRead)
                    ' Bits 0 to 7 of the first data byte drive lamps 1 to 8, and bits 0 and 1 of
                    ' the second drive lamps 9 and 10; a set bit shows red and a clear bit green,
                    ' so a first data byte of &H05 lights lamps 1 and 3 red. The other six coils
                    ' are not shown.
                    If (ModbusInBuffer(3) And 1) > 0 Then
                        L_ModbusReg_Param_Alm_Array(1).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(1).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 2) > 0 Then
                        L_ModbusReg_Param_Alm_Array(2).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(2).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 4) > 0 Then
                        L_ModbusReg_Param_Alm_Array(3).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(3).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 8) > 0 Then
                        L_ModbusReg_Param_Alm_Array(4).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(4).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 16) > 0 Then
                        L_ModbusReg_Param_Alm_Array(5).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(5).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 32) > 0 Then
                        L_ModbusReg_Param_Alm_Array(6).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(6).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 64) > 0 Then
                        L_ModbusReg_Param_Alm_Array(7).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(7).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(3) And 128) > 0 Then
                        L_ModbusReg_Param_Alm_Array(8).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(8).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(4) And 1) > 0 Then
                        L_ModbusReg_Param_Alm_Array(9).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(9).BackColor = Color.Green
                    End If
                    If (ModbusInBuffer(4) And 2) > 0 Then
                        L_ModbusReg_Param_Alm_Array(10).BackColor = Color.Red
                    Else
                        L_ModbusReg_Param_Alm_Array(10).BackColor = Color.Green
                    End If

                Else
                    L_ModbusReg_Param_Alm_Array(1).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(2).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(3).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(4).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(5).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(6).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(7).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(8).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(9).BackColor = Color.LightGray
                    L_ModbusReg_Param_Alm_Array(10).BackColor = Color.LightGray
                End If
                ' The port is closed every cycle and LogData runs after the lamps are set; the
                ' jump to PortSetup then runs the next cycle's setup within this same tick.
                SerialPort1.DiscardInBuffer()
                SerialPort1.DiscardOutBuffer()
                SerialPort1.Close()
                TimerMode = 0
                LogData()
                GoTo PortSetup

        End Select

RestartTimer:
        Timer1.Enabled = True
    End Sub


End Class
