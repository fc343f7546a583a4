' Moves a 512-byte configuration image between the form, .cfg files and the connected unit over
' USB, and logs Modbus diagnostic readings to a CSV file. The button handlers chain a read step
' with a write step, and each step returns False when it cannot go on (a cancelled dialog, a
' missing unit, a declined overwrite), so the chain stops and reports failure. DevMemImgWorking is
' the shared staging buffer: form values are copied into it before a file read or a device write,
' and Func_WriteAPM sends it in 32-byte blocks followed by an activate command. DataStoragePath is
' shared by both file dialogs and can be replaced and saved as a user setting whenever another
' folder is picked. LogData appends one row per call to a timestamped file while logging is
' ticked.
Imports System.Threading.Thread
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Folder both file dialogs open in. It is replaced, and saved with SaveSetting, only when the
    ''' user agrees to a different folder picked in either dialog.
    ''' </summary>
    Public Shared DataStoragePath As String

    Public Shared ApmDeviceDetected As Boolean
    Public Shared BrandProdCodeName As String

    ''' <summary>
    ''' Working configuration image, indices 0 to 511. Func_WriteAPM sends exactly these 512 bytes
    ''' to the unit as 16 blocks of 32.
    ''' </summary>
    Public Shared DevMemImgWorking(511) As Byte
    ''' <summary>
    ''' Default image with no fixed size here. Btn_RestoreAPM_Click copies it into DevMemImgWorking,
    ''' so it must be assigned before that button is used.
    ''' </summary>
    Public Shared DevMemImgDefault As Byte()
    Public Shared DevMemImgStored(511) As Byte
    Public Shared DevMemImgWorkingAlarm(511) As Byte
    Public Shared DevCalImage(511) As Byte
    Public Shared AlarmNumber As Integer
    Public Shared Brand, BrandProdFamilyName, BrandWebSite, BrandPath, BrandInstallPath As String
    Public Shared ApmDevicePathName, ApmDeviceManufacturer, ApmDeviceProductName, ApmDeviceProductFirmware As String
    ''' <summary>Set once Form1 is loaded: handlers that reach Form1 through the modules wait for it.</summary>
    Public FormConstructionFinished As Boolean

    ''' <summary>
    ''' Modbus diagnostics polling: Timer1's step, the request sent and the reply read (a Modbus RTU
    ''' frame is at most 256 bytes), and the input registers asked for, 2 per parameter.
    ''' </summary>
    Public Shared TimerMode As Integer
    Public Shared ModbusOutBuffer As String
    Public Shared ModbusInBuffer(255) As Byte
    Public Shared ModbusRegistersSupported As Integer

    ''' <summary>USB command codes and option counts (see Func_WriteAPM).</summary>
    Enum reldat As Byte
        GetConfigInfo = 22
        ''' <summary>
        ''' Byte 1 of the reply to the activation request is compared with this code, and any other
        ''' value makes Func_WriteAPM report failure.
        ''' </summary>
        ActivateConfig = 23
    End Enum
    Enum relrpt As Byte
        SetCnfg = 21
    End Enum
    Enum pkttyp As Byte
        GetData = 3
        SetData = 35
    End Enum

    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents TB_ModbusReg_Param_43 As TextBox
    Friend WithEvents TB_ModbusReg_Param_42 As TextBox
    Friend WithEvents TB_ModbusReg_Param_41 As TextBox
    Friend WithEvents TB_ModbusReg_Param_40 As TextBox
    Friend WithEvents TB_ModbusReg_Param_36 As TextBox
    Friend WithEvents TB_ModbusReg_Param_24 As TextBox
    Friend WithEvents TB_ModbusReg_Param_12 As TextBox
    Friend WithEvents TB_ModbusReg_Param_35 As TextBox
    Friend WithEvents TB_ModbusReg_Param_34 As TextBox
    Friend WithEvents TB_ModbusReg_Param_33 As TextBox
    Friend WithEvents TB_ModbusReg_Param_32 As TextBox
    Friend WithEvents TB_ModbusReg_Param_31 As TextBox
    Friend WithEvents TB_ModbusReg_Param_30 As TextBox
    Friend WithEvents TB_ModbusReg_Param_29 As TextBox
    Friend WithEvents TB_ModbusReg_Param_28 As TextBox
    Friend WithEvents TB_ModbusReg_Param_27 As TextBox
    Friend WithEvents TB_ModbusReg_Param_26 As TextBox
    Friend WithEvents TB_ModbusReg_Param_23 As TextBox
    Friend WithEvents TB_ModbusReg_Param_22 As TextBox
    Friend WithEvents TB_ModbusReg_Param_21 As TextBox
    Friend WithEvents TB_ModbusReg_Param_20 As TextBox
    Friend WithEvents TB_ModbusReg_Param_19 As TextBox
    Friend WithEvents TB_ModbusReg_Param_18 As TextBox
    Friend WithEvents TB_ModbusReg_Param_17 As TextBox
    Friend WithEvents TB_ModbusReg_Param_16 As TextBox
    Friend WithEvents TB_ModbusReg_Param_15 As TextBox
    Friend WithEvents TB_ModbusReg_Param_14 As TextBox
    Friend WithEvents TB_ModbusReg_Param_25 As TextBox
    Friend WithEvents Label188 As Label
    Friend WithEvents TB_ModbusReg_Param_13 As TextBox
    Friend WithEvents Label139 As Label
    Friend WithEvents TB_ModbusReg_Param_11 As TextBox
    Friend WithEvents TB_ModbusReg_Param_10 As TextBox
    Friend WithEvents TB_ModbusReg_Param_9 As TextBox
    Friend WithEvents TB_ModbusReg_Param_8 As TextBox
    Friend WithEvents TB_ModbusReg_Param_7 As TextBox
    Friend WithEvents TB_ModbusReg_Param_6 As TextBox
    Friend WithEvents TB_ModbusReg_Param_5 As TextBox
    Friend WithEvents TB_ModbusReg_Param_4 As TextBox
    Friend WithEvents TB_ModbusReg_Param_3 As TextBox
    Friend WithEvents TB_ModbusReg_Param_2 As TextBox
    Friend WithEvents TB_ModbusReg_Param_1 As TextBox
    Friend WithEvents TB_ModbusReg_Param_0 As TextBox
    Friend WithEvents Label114 As Label
    Friend WithEvents LB_ModbusDiag_VLN As Label
    Friend WithEvents LB_ModbusDiag_A As Label
    Friend WithEvents LB_ModbusDiag_W As Label
    Friend WithEvents LB_ModbusDiag_VA As Label
    Friend WithEvents LB_ModbusDiag_VAR As Label
    Friend WithEvents TB_ModbusReg_Param_Status As TextBox
    Friend WithEvents TB_Alm_1_D_Activate As TextBox
    Friend WithEvents Pnl_Alm_1_D_Ctrl As Panel
    Friend WithEvents CB_Alm_1_D_Enable As CheckBox
    Friend WithEvents CB_ModbusReg_Log As CheckBox
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel

    ''' <summary>
    ''' Appends one CSV row of the diagnostics text boxes while CB_ModbusReg_Log is ticked. The
    ''' checkbox's Tag holds the full path of the current log file. When the Tag is blank, a new
    ''' file named from the current time is made in My Documents and given a header row, and later
    ''' calls append to it. Unticking blanks the Tag, so the next ticked call starts a fresh file.
    ''' </summary>
    Private Sub LogData()

        If CB_ModbusReg_Log.Checked = True Then

            If RTrim(CB_ModbusReg_Log.Tag) = "" Then

                CB_ModbusReg_Log.Tag = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\" & Format(Now, "yyyy-MMM-dd hh-mm-ss") & ".csv"

                ToolStripStatusLabel3.Text = "LogFile:" & CB_ModbusReg_Log.Tag

                ' Opened without append, so this writer creates the file, or replaces one of the
                ' same name, holding only the header row.
                Using sw As StreamWriter = New StreamWriter(CB_ModbusReg_Log.Tag.ToString)
                    ' Write into the file.
                    sw.Write("Time,")
                    sw.Write("Hz,")
                    sw.Write("DegC,")

                    ' Unit captions are read from the diagnostic labels when the file is created,
                    ' so later label changes don't alter this header.
                    sw.Write("L1 " & LB_ModbusDiag_VLN.Text & ",")
                    sw.Write("L2 " & LB_ModbusDiag_VLN.Text & ",")
                    sw.Write("L3 " & LB_ModbusDiag_VLN.Text & ",")

                    sw.Write("L1 " & LB_ModbusDiag_A.Text & ",")
                    sw.Write("L2 " & LB_ModbusDiag_A.Text & ",")
                    sw.Write("L3 " & LB_ModbusDiag_A.Text & ",")

                    sw.Write("L1 " & LB_ModbusDiag_W.Text & ",")
                    sw.Write("L2 " & LB_ModbusDiag_W.Text & ",")
                    sw.Write("L3 " & LB_ModbusDiag_W.Text & ",")
                    sw.Write("Tot " & LB_ModbusDiag_W.Text & ",")

                    sw.Write("L1 " & LB_ModbusDiag_VA.Text & ",")
                    sw.Write("L2 " & LB_ModbusDiag_VA.Text & ",")
                    sw.Write("L3 " & LB_ModbusDiag_VA.Text & ",")
                    sw.Write("Tot " & LB_ModbusDiag_VA.Text & ",")

                    sw.Write("L1 " & LB_ModbusDiag_VAR.Text & ",")
                    sw.Write("L2 " & LB_ModbusDiag_VAR.Text & ",")
                    sw.Write("L3 " & LB_ModbusDiag_VAR.Text & ",")
                    sw.Write("Tot " & LB_ModbusDiag_VAR.Text & ",")

                    sw.Write("L1 V-A Deg,L2 V-A Deg,L3 V-A Deg,") ''L1-L2 V-A, 
                    sw.Write("L1 PF %,L2 PF %,L3 PF %,Tot PF %,")

                    sw.Write("L1 V THD %,L2 V THD %,L3 V THD %,") '' THD, 
                    sw.Write("L1 A THD %,L2 A THD %,L3 A THD %,") '' THD, 
                    sw.Write("L1 % Max,L2 % Max,L3 % Max,") ''PrctMax, 
                    sw.Write("L1-L2 V-V Deg,L1-L3 V-V Deg,")

                    sw.Write("L1-L2 " & Label114.Text & ",")
                    sw.Write("L2-L3 " & Label139.Text & ",")
                    sw.Write("L3-L1 " & Label188.Text & ",")

                    ' One 0/1 column for each of the alarm indicators 1 to 10, then the status
                    ' column.
                    sw.Write("AL1,AL2,AL3,AL4,AL5,AL6,AL7,AL8,AL9,AL10,")

                    sw.WriteLine("Status")
                    sw.Close()
                End Using
            End If

            ' Append mode adds exactly one row per call, and its columns must stay in step with
            ' the header. Hz comes from box 0 and DegC from box 36. Per-phase values come from
            ' boxes 12 apart (L1 = n, L2 = n+12, L3 = n+24), and totals come from boxes 40 to 43.
            ' For example, the three volts columns are boxes 2, 14 and 26.
            Using sw As StreamWriter = New StreamWriter(CB_ModbusReg_Log.Tag.ToString, True)
                sw.Write(Now.ToString & ",")
                sw.Write(TB_ModbusReg_Param_0.Text & ",")
                sw.Write(TB_ModbusReg_Param_36.Text & ",")
                sw.Write(TB_ModbusReg_Param_2.Text & ",")
                sw.Write(TB_ModbusReg_Param_14.Text & ",")
                sw.Write(TB_ModbusReg_Param_26.Text & ",")
                sw.Write(TB_ModbusReg_Param_3.Text & ",")
                sw.Write(TB_ModbusReg_Param_15.Text & ",")
                sw.Write(TB_ModbusReg_Param_27.Text & ",")
                sw.Write(TB_ModbusReg_Param_4.Text & ",")
                sw.Write(TB_ModbusReg_Param_16.Text & ",")
                sw.Write(TB_ModbusReg_Param_28.Text & ",")

                sw.Write(TB_ModbusReg_Param_40.Text & ",")
                sw.Write(TB_ModbusReg_Param_5.Text & ",")
                sw.Write(TB_ModbusReg_Param_17.Text & ",")
                sw.Write(TB_ModbusReg_Param_29.Text & ",")
                sw.Write(TB_ModbusReg_Param_41.Text & ",")
                sw.Write(TB_ModbusReg_Param_6.Text & ",")
                sw.Write(TB_ModbusReg_Param_18.Text & ",")
                sw.Write(TB_ModbusReg_Param_30.Text & ",")
                sw.Write(TB_ModbusReg_Param_42.Text & ",")
                sw.Write(TB_ModbusReg_Param_7.Text & ",")
                sw.Write(TB_ModbusReg_Param_19.Text & ",")
                sw.Write(TB_ModbusReg_Param_31.Text & ",")
                sw.Write(TB_ModbusReg_Param_8.Text & ",")
                sw.Write(TB_ModbusReg_Param_20.Text & ",")
                sw.Write(TB_ModbusReg_Param_32.Text & ",")
                sw.Write(TB_ModbusReg_Param_43.Text & ",")
                sw.Write(TB_ModbusReg_Param_9.Text & ",")
                sw.Write(TB_ModbusReg_Param_21.Text & ",")
                sw.Write(TB_ModbusReg_Param_33.Text & ",")
                sw.Write(TB_ModbusReg_Param_10.Text & ",")
                sw.Write(TB_ModbusReg_Param_22.Text & ",")
                sw.Write(TB_ModbusReg_Param_34.Text & ",")
                sw.Write(TB_ModbusReg_Param_11.Text & ",")
                sw.Write(TB_ModbusReg_Param_23.Text & ",")
                sw.Write(TB_ModbusReg_Param_35.Text & ",")
                sw.Write(TB_ModbusReg_Param_12.Text & ",")
                sw.Write(TB_ModbusReg_Param_24.Text & ",")
                ' The line-to-line columns L1-L2, L2-L3 and L3-L1 are boxes 1, 13 and 25, keeping
                ' the same step of 12.
                sw.Write(TB_ModbusReg_Param_1.Text & ",")
                sw.Write(TB_ModbusReg_Param_13.Text & ",")
                sw.Write(TB_ModbusReg_Param_25.Text & ",")


                ' An alarm is logged as 1 only when its indicator label's BackColor is exactly
                ' Color.Red; any other colour logs 0.
                If (L_ModbusReg_Param_Alm_Array(1).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(2).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(3).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(4).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(5).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(6).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(7).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(8).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(9).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If
                If (L_ModbusReg_Param_Alm_Array(10).BackColor = Color.Red) Then
                    sw.Write("1,")
                Else
                    sw.Write("0,")
                End If

                sw.WriteLine(TB_ModbusReg_Param_Status.Text)

                sw.Close()

            End Using

        Else

            CB_ModbusReg_Log.Tag = ""

        End If

    End Sub


    ''' <summary>
    ''' Loads a .cfg file, then writes it to the unit. If the file dialog is cancelled, no device
    ''' write is tried, and either failure shows the same message.
    ''' </summary>
    Private Sub Btn_ReadFile_WriteAPM_Click(sender As Object, e As EventArgs) Handles Btn_ReadFile_WriteAPM.Click

        Dim Func_Completed As Boolean
        Func_Completed = True

        Func_Completed = Func_ReadFile()

        If (Func_Completed) Then
            Func_Completed = Func_WriteAPM()
        End If

        If (Func_Completed) Then
            MsgBox("Transfer Completed")
        Else
            MsgBox("Transfer Failed", MsgBoxStyle.AbortRetryIgnore)
        End If


    End Sub

    ''' <summary>
    ''' Reads the unit's configuration, then offers to save it; with no unit, the save dialog never
    ''' opens. Unlike Btn_WriteFile_Click, the form is not copied into the working image before
    ''' saving.
    ''' </summary>
    Private Sub Btn_ReadAPM_WriteFile_Click(sender As Object, e As EventArgs) Handles Btn_ReadAPM_WriteFile.Click

        Dim Func_Completed As Boolean
        Func_Completed = True

        Func_Completed = Func_ReadAPM()

        If (Func_Completed) Then
            Func_Completed = Func_WriteFile()
        End If

        If (Func_Completed) Then
            MsgBox("Transfer Completed")
        Else
            MsgBox("Transfer Failed", MsgBoxStyle.AbortRetryIgnore)
        End If


    End Sub


    ''' <summary>
    ''' Asks first, and does nothing on Cancel. On OK, the default image is sent to the unit, and
    ''' Func_WriteAPM may still ask its own overwrite question or fail when no unit is detected.
    ''' </summary>
    Private Sub Btn_RestoreAPM_Click(sender As Object, e As EventArgs) Handles Btn_RestoreAPM.Click

        Dim VarB_Chk As UInt16
        Dim Func_Completed As Boolean
        Func_Completed = True

        VarB_Chk = MsgBox("Restore PD To Default Configuration", MsgBoxStyle.OkCancel, "Restore")

        If (VarB_Chk = MsgBoxResult.Ok) Then

            ' Clone makes a separate array, so later edits to the working image leave
            ' DevMemImgDefault unchanged. The form controls are not refreshed from the image here.
            DevMemImgWorking = DevMemImgDefault.Clone()

            Func_Completed = Func_WriteAPM()

            If (Func_Completed) Then
                MsgBox("Transfer Completed")
            Else
                MsgBox("Transfer Failed", MsgBoxStyle.AbortRetryIgnore)
            End If


        End If

    End Sub


    ''' <summary>
    ''' The loaded image is pushed back onto the form controls only when a file was actually chosen.
    ''' </summary>
    Private Sub Btn_ReadFile_Click(sender As Object, e As EventArgs) Handles Btn_ReadFile.Click

        Dim VarB_Chk As Boolean

        VarB_Chk = Func_ReadFile()

        If VarB_Chk Then
            TransferDevMemImgWorkingToForm()
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when the open dialog is cancelled. Otherwise it loads the chosen file
    ''' through GoLoadConfigurationData and returns True.
    ''' </summary>
    Private Function Func_ReadFile() As Boolean

        Dim VarS_FilePath As String
        Dim VarS_FileName As String

        ' Copies the form into the working image before the dialog opens, so after a cancel the
        ' image still matches the form's current values.
        TransferFormToDevMemImgWorking()

        'Initialise file
        OpenFileDialog1.InitialDirectory = DataStoragePath
        OpenFileDialog1.Filter = "Configuration files (*.cfg)|*.cfg"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = ".cfg"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.DereferenceLinks = True
        OpenFileDialog1.SupportMultiDottedExtensions = True
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False

        If (OpenFileDialog1.ShowDialog <> DialogResult.OK) Then

            Func_ReadFile = False

        Else

            VarS_FilePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            VarS_FileName = System.IO.Path.GetFileName(OpenFileDialog1.FileName)

            ' Only a folder other than DataStoragePath prompts. Answering No keeps the old default
            ' for later dialogs, while still loading from the picked folder.
            If (DataStoragePath <> VarS_FilePath) Then

                If (MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes) Then

                    DataStoragePath = VarS_FilePath
                    ' Saved under an application name taken from the running assembly's file name,
                    ' in section DataStorage, key Path.
                    SaveSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)

                End If

                If Dir(VarS_FilePath & "\*.*") = "" Then
                    MkDir(VarS_FilePath)
                End If

            End If

            GoLoadConfigurationData(VarS_FilePath, VarS_FileName)

            Func_ReadFile = True

        End If

    End Function

    ''' <summary>
    ''' Func_WriteFile does not copy the form itself, so this copy must come first for the saved
    ''' file to match the screen.
    ''' </summary>
    Private Sub Btn_WriteFile_Click(sender As Object, e As EventArgs) Handles Btn_WriteFile.Click

        TransferFormToDevMemImgWorking()

        Func_WriteFile()

    End Sub


    ''' <summary>
    ''' The delay control panel can be used only while its enable box is ticked.
    ''' </summary>
    Private Sub CB_Alm_1_D_Enable_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Alm_1_D_Enable.CheckedChanged

        If (CB_Alm_1_D_Enable.Checked) Then
            Pnl_Alm_1_D_Ctrl.Enabled = True
        Else
            Pnl_Alm_1_D_Ctrl.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' An alarm's trigger, actions and delay can be edited only while the alarm is enabled.
    ''' </summary>
    Private Sub CB_Alm_1_E_Enabled_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Alm_1_E_Enabled.CheckedChanged
        Lab_Alm_1_T.Enabled = CB_Alm_1_E_Enabled.Checked
        GB_Alm_1_T.Enabled = CB_Alm_1_E_Enabled.Checked
        Lab_Alm_1_A.Enabled = CB_Alm_1_E_Enabled.Checked
        GB_Alm_1_A.Enabled = CB_Alm_1_E_Enabled.Checked
        Lab_Alm_1_D.Enabled = CB_Alm_1_E_Enabled.Checked
    End Sub

    ''' <summary>
    ''' The alarm message and its Edit button can be used only while the message is shown.
    ''' </summary>
    Private Sub CB_Alm_1_A_Mess_Enab_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Alm_1_A_Mess_Enab.CheckedChanged
        Lab_Alm_1_A_Mess_Text.Enabled = CB_Alm_1_A_Mess_Enab.Checked
        CtrlB_Alm_1_A_Mess_Edit.Enabled = CB_Alm_1_A_Mess_Enab.Checked
    End Sub

    ''' <summary>
    ''' Handles clicks on both the Edit button and the message label, so clicking the text also
    ''' opens the editor. EditMess is shown and focused before EditInit receives the label.
    ''' </summary>
    Private Sub CtrlB_Alm_1_A_Mess_Edit_Click(sender As Object, e As EventArgs) Handles CtrlB_Alm_1_A_Mess_Edit.Click, Lab_Alm_1_A_Mess_Text.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(Lab_Alm_1_A_Mess_Text)
    End Sub

    ''' <summary>
    ''' Keeps the delay a whole number from 0 to 255. If CDbl_Chk yields 300, the box shows 255;
    ''' 12.7 gives 12. Clamping comes before Int, so Int only drops the fraction of a non-negative
    ''' value.
    ''' </summary>
    Private Sub TB_Alm_1_D_Activate_TextChanged(sender As Object, e As EventArgs) Handles TB_Alm_1_D_Activate.TextChanged

        Dim Varn As Object

        Varn = CDbl_Chk(TB_Alm_1_D_Activate.Text)

        If (Varn > 255) Then
            Varn = 255
        End If

        If (Varn < 0) Then
            Varn = 0
        End If

        Varn = VB.Int(Varn)

        ' The cleaned value replaces whatever was typed, so an out-of-range entry never stays in
        ' the box.
        TB_Alm_1_D_Activate.Text = Varn

    End Sub

    ''' <summary>
    ''' Returns False only when the save dialog is cancelled, and OverwritePrompt guards existing
    ''' files. CheckPathExists is off, so a folder that doesn't exist yet can be typed. That folder
    ''' is created below, but only on the branch taken when it differs from DataStoragePath.
    ''' </summary>
    Private Function Func_WriteFile() As Boolean

        Dim VarS_FilePath As String
        Dim VarS_FileName As String

        SaveFileDialog1.InitialDirectory = DataStoragePath
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Filter = "Configuration files (*.cfg)|*.cfg"
        SaveFileDialog1.DefaultExt = ".cfg"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.CheckPathExists = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.DereferenceLinks = True
        SaveFileDialog1.SupportMultiDottedExtensions = True
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.RestoreDirectory = True

        If (SaveFileDialog1.ShowDialog <> DialogResult.OK) Then

            Func_WriteFile = False

        Else

            VarS_FilePath = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            VarS_FileName = System.IO.Path.GetFileName(SaveFileDialog1.FileName)

            If (DataStoragePath <> VarS_FilePath) Then

                If (MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes) Then

                    DataStoragePath = VarS_FilePath
                    SaveSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)

                End If

                If Not Directory.Exists(VarS_FilePath) Then
                    MkDir(VarS_FilePath)
                End If

            End If

            GoSaveConfigurationData(VarS_FilePath, VarS_FileName)

            Func_WriteFile = True

        End If

    End Function

    Private Sub Btn_ReadAPM_Click(sender As Object, e As EventArgs) Handles Btn_ReadAPM.Click

        Func_ReadAPM()

    End Sub

    ''' <summary>
    ''' Shows an error and returns False when no unit has been detected. Otherwise LoadApmConfigInfo
    ''' does the read and the result is True.
    ''' </summary>
    Private Function Func_ReadAPM() As Boolean

        If (Not ApmDeviceDetected) Then
            MsgBox(BrandProdCodeName & " unit not connected, Configuration data not loaded", , "Error")
            Func_ReadAPM = False
        Else
            LoadApmConfigInfo()
            Func_ReadAPM = True
        End If

    End Function

    ''' <summary>
    ''' The form is copied into the working image first, so the unit receives what is on screen.
    ''' </summary>
    Private Sub Btn_WriteAPM_Click(sender As Object, e As EventArgs) Handles Btn_WriteAPM.Click

        TransferFormToDevMemImgWorking()
        Func_WriteAPM()

    End Sub

    ''' <summary>
    ''' Sends all of DevMemImgWorking, then asks the unit to activate it. Returns False when no unit
    ''' is detected, when the overwrite prompt is cancelled, or when the activation reply is Nothing
    ''' or doesn't echo the command.
    ''' </summary>
    Private Function Func_WriteAPM() As Boolean

        Dim VarUS_Chk As Byte
        Dim VarUS_Addr_H As Byte
        Dim VarUS_Addr_L As Byte
        Dim VarUS_Count As Int32
        Dim VarUS_Val As Byte

        Dim VarB_Buff(64) As Byte

        If (Not ApmDeviceDetected) Then
            MsgBox(BrandProdCodeName & " unit not connected, Configuration data not loaded", , "Error")
            Func_WriteAPM = False
        Else

            VarUS_Chk = MsgBox("Confirm Overwrite configuration data in the " & BrandProdCodeName, MsgBoxStyle.OkCancel, "Confirm")
            If VarUS_Chk = MsgBoxResult.Cancel Then
                Func_WriteAPM = False
            Else

                ' Sixteen passes at offsets 0, 32, and so on up to 480, each carrying one 32-byte
                ' slice.
                For VarUS_Count = 0 To 511 Step 32

                    ' Splits the offset into address bytes. At offset 480, high = Int(480/256) = 1
                    ' and low = 480 - 256 = 224.
                    VarUS_Addr_H = Int(VarUS_Count / 256)
                    VarUS_Addr_L = VarUS_Count - VarUS_Addr_H * 256

                    ' Packet layout: byte 0 is the data length (32), bytes 1 and 2 are the address
                    ' low then high, and bytes 3 to 34 hold the slice. The rest of the 65-byte
                    ' buffer is not set here.
                    VarB_Buff(0) = 32
                    VarB_Buff(1) = VarUS_Addr_L
                    VarB_Buff(2) = VarUS_Addr_H
                    'Data Load
                    For VarUS_Val = 0 To 31
                        VarB_Buff(VarUS_Val + 3) = DevMemImgWorking(VarUS_Val + VarUS_Count)
                    Next

                    UsbDataIO(relrpt.SetCnfg, pkttyp.SetData, VarB_Buff)

                Next

                ' The reply replaces the send buffer, and Nothing is tested before byte 1 is read.
                VarB_Buff = UsbDataIO(reldat.ActivateConfig, 0, VarB_Buff)

                If VarB_Buff Is Nothing OrElse VarB_Buff(1) <> reldat.ActivateConfig Then

                    MsgBox("Send " & BrandProdCodeName & " Configuration Failed", , "Error")

                    Func_WriteAPM = False

                Else

                    Func_WriteAPM = True

                End If

            End If
        End If

    End Function


End Class
