' Main window of the meter configurator. On load it reads brand text and paths from the registry
' and takes the device path from the command line or a stored setting. It then fills a 512-byte
' working image with defaults, shows that image on screen and reads the unit's configuration when
' the status shows Connected. Finally it adapts the layout to the firmware ID. A stored copy of
' the image is the baseline: Exit, Open and Load Factory Defaults compare the on-screen values
' with it to detect unsaved changes. Device reads and writes move the image in sixteen 32-byte
' blocks through UsbDataIO, and radio-button handlers keep unit labels and phase choices
' consistent.
Imports System.IO.Ports
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.Win32.SafeHandles
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each brand value is read with GetSetting under the DeviceSelector application name. The
        ' last argument is returned when the key is absent, so the form still gets usable text
        ' with no stored settings.
        Brand = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        BrandProdFamilyName = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM")
        BrandProdCodeName = GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM")
        BrandWebSite = GetSetting("DeviceSelector", "Brand", "WebSite", "www.ZalroRen.com")
        ' The default working path is the machine-wide application data folder with a Dorderia
        ' subfolder appended.
        BrandPath = GetSetting("DeviceSelector", "Brand", "WorkingPath", (Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Dorderia"))
        BrandInstallPath = GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath)

        ' These captions are only a starting point; the firmware Select Case further down replaces
        ' the window title for every firmware ID.
        Text = Brand + " Micro Meter (Custom with Outputs) " & BrandProdFamilyName & " Configurator"
        APMToolStripMenuItem.Text = BrandProdFamilyName
        Btn_ReadAPM.Text = "&Read  Configuration From " & BrandProdFamilyName
        Btn_WriteAPM.Text = "&Write  Configuration To " & BrandProdFamilyName
        AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " + BrandProdFamilyName + " Configurator"
        ToolStripStatusLabel1.Text = BrandProdFamilyName + " Status:"

        ' Dir$ returns an empty string when the file is missing, so the custom icon is loaded only
        ' if Brand.ico exists in the install folder.
        If Dir$(BrandInstallPath + "\Brand.ico") <> "" Then Icon = New Icon(BrandInstallPath + "\Brand.Ico")
        Try
            ' The form publishes itself through FrmMy before any device work starts; a failure is
            ' reported and rethrown so loading stops.
            FrmMy = Me
        Catch ex As Exception
            DisplayException(Name, ex)
            Throw
        End Try

        ' Command() holds the whole command line, so an empty value means no device path was
        ' passed. Cancel closes the form and ends the program. OK continues with the device path
        ' stored in the registry, or the built-in default.
        If Command() = "" Then
            If MsgBox("Program started manually, " + BrandProdFamilyName + " functions disabled", MsgBoxStyle.OkCancel, "Warning") = MsgBoxResult.Cancel Then
                Close()
                End
            End If
            ApmDevicePathName = GetSetting("DeviceSelector", "Program", "Hid", "\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}")
        Else
            ' The entire command line, unparsed, is used as the device path name.
            ApmDevicePathName = Command()
        End If
        ' A Code value of Disabled removes the calibration tab and hides the Modbus RTU RC label
        ' and group.
        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Disabled" Then
            TabControl1.TabPages.Remove(TabPageCal)
            L_Mod_Rtu_RC.Visible = False
            GB_Mod_Rtu_RC.Visible = False
        End If
        ' The data folder setting is keyed by the executable's file name taken from CodeBase. It
        ' falls back to the startup folder, and the Open and Save handlers may rewrite it.
        DataStoragePath = GetSetting(Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", Application.StartupPath)
        OpenFileDialog1.FileName = ""
        ' Set before any values reach the controls, so from now on the PDC unit radio handlers
        ' refresh their labels when TransferDevMemImgWorkingToForm checks buttons.
        FormConstructionFinished = True
        ' Defaults are loaded and copied to the baseline first, so the form has valid values and
        ' no pending changes even when no unit answers.
        GoLoadDefaults()                'sets the default configuration table (DevMemImgDefault)
        CopyWorkingToStored()                 'set _Stored from _Default
        TransferDevMemImgWorkingToForm() 'sets the screen values from DevMemImgDefault
        RegisterMyApm()
        ' The device read is tried only when ToolStripStatusLabel2 reads Connected after
        ' RegisterMyApm; otherwise the default values stay on screen.
        If ToolStripStatusLabel2.Text = "Connected" Then
            LoadApmConfigInfo()
        End If
        ' Any value other than Enabled removes the calibration page. A value that is neither
        ' Disabled nor Enabled therefore hides the page but leaves the Modbus RC controls visible.
        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") <> "Enabled" Then
            TabControl1.TabPages.Remove(TabPageCal)
        End If
        ' The view last chosen with Enable Full Configurator, saved by its handler.
        EnableFullConfiguratorToolStripMenuItem.Checked = GetSetting("D304", "Configurator", "Full", "True") = "True"
        If EnableFullConfiguratorToolStripMenuItem.Checked Then
            EnableFullConfiguratorToolStripMenuItemCheckedIsTrue()
        Else
            EnableFullConfiguratorToolStripMenuItemCheckedIsFalse()
        End If

        ' With no firmware ID known, "027929-01" is assumed, which takes the Case Else layout
        ' below.
        If ApmDeviceProductFirmware = "" Then
            ApmDeviceProductFirmware = "027929-01"
        End If

        ' Padding with nine spaces makes Mid$ always return nine characters, so a short ID cannot
        ' match a case by accident. For example, "031113-01" followed by a suffix selects the D304
        ' H2 branch.
        Select Case Mid$(ApmDeviceProductFirmware & "         ", 1, 9)
            Case "026282-01"                'Lornetia
                Text = "Lornetia D270-001 Configurator"
                HideItemsForLornetia()

            Case "031113-01"                'D304 H2
                Text = Brand + " D304 H2Flow Configurator"
                LB_Gen_Dig_Output.Left = 210
                GB_Gen_Dig_Output.Left = 210

            Case Else                          'D900-001 AC current meter
                Text = Brand + " " + ApmDeviceProductName + " Configurator"
                ' For the Case Else family the digital output group moves right and is resized,
                ' and the network group is shortened.
                LB_Gen_Dig_Output.Left = 390
                GB_Gen_Dig_Output.Left = 390
                GB_Gen_Dig_Output.Width = 391
                GB_Gen_Dig_Output.Height = 126
                GB_Gen_Network.Height = 110

                ' This family has no third output enable for alarm 1, so that box is hidden and
                ' three group boxes are reduced to 70 pixels high.
                CB_Alm_1_A_OP_3_Enab.Visible = False
                GroupBox6.Height = 70
                GroupBox10.Height = 70
                GroupBox16.Height = 70
        End Select
        ' Reads characters 12 and 13 of the firmware ID as a number, padding first so Mid$ always
        ' has them. With the default "027929-01" those characters are blanks, Val gives 0, and the
        ' Modbus parameter 44 field is hidden; Timer1 then asks for 88 registers (parameters 0 to 43).
        If Val(Mid$(ApmDeviceProductFirmware & "                ", 12, 2)) < 5.0 Then
            TB_ModbusReg_Param_44.Visible = False
            Label211.Visible = False
            Label8.Visible = False
            ModbusRegistersSupported = 88
        Else
            ' An ID whose characters 12 and 13 read "05" gives Val = 5, which is not below 5, so
            ' the parameter 44 field stays visible and two more registers are counted.
            ModbusRegistersSupported = 90
        End If

        ' Comm ports are scanned last, after the layout is settled.
        ScanCommPorts()

    End Sub

    ''' <summary>
    ''' On closing, DeviceSelector.exe is launched if Dir$ finds it in the current directory. The
    ''' full path is built from CurDir, so the same folder is used for the check and the launch.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim strAppNameWithExt As String
        strAppNameWithExt = "DeviceSelector.exe"
        If Dir$(strAppNameWithExt) <> "" Then Shell(CurDir() & "\" & strAppNameWithExt, AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Shutdown runs after the window is gone; any exception is shown with its source name and then
    ''' rethrown.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Shutdown()
        Catch ex As Exception
            DisplayException("frmMain_Closed", ex)
            Throw
        End Try


    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Me.Enabled = False

        Info.Visible = True
    End Sub
    ''' <summary>
    ''' All three track bars share this handler, so moving any of them refreshes every value display
    ''' through UpdateScrollBarValues.
    ''' </summary>
    Private Sub AllTrackBars_Scroll(sender As Object, e As EventArgs) Handles Track_Gen_Intensity.Scroll, Track_Gen_Alarm_Intensity.Scroll, Track_Alm_1_T_V_H_Value.Scroll
        UpdateScrollBarValues()
    End Sub

    ''' <summary>
    ''' The whole main form is disabled while Info is shown; this handler never re-enables it.
    ''' </summary>
    Private Sub AboutDorderiaConfiguratorToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutDorderiaConfiguratorToolStripMenuItem1.Click
        Me.Enabled = False
        Info.Visible = True

    End Sub

    ''' <summary>
    ''' The screen is captured into the working image first so IsWorkingSameAsStored compares
    ''' current edits. With no changes it closes at once; otherwise only OK closes. Close then runs
    ''' the FormClosing and FormClosed handlers.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        TransferFormToDevMemImgWorking()
        If IsWorkingSameAsStored() OrElse MsgBox("Changes have been made, Exit?", MsgBoxStyle.OkCancel, "Confirm") <> MsgBoxResult.Cancel Then Close()
    End Sub

    Private Sub LoadToolStripMenuItem_Click(sender As Object, e As EventArgs)
        ' Without a detected unit nothing is sent. Otherwise the screen is captured into the
        ' working image before LoadApmConfigInfo replaces it with the unit's data.
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", MsgBoxStyle.OkOnly, "Error")
            Return
        End If
        TransferFormToDevMemImgWorking()  'read the form screen values into DevMemImgWorking
        LoadApmConfigInfo()
    End Sub

    ''' <summary>
    ''' Reads the whole 512-byte configuration in sixteen 32-byte requests into a temporary image.
    ''' The working image, baseline and screen are updated only if every block arrives. Despite its
    ''' name, RcvdOK works as a failure flag: any missing reply, reply of 32 bytes or fewer, or
    ''' undetected unit sets it True. The loop keeps going and the load is abandoned at the end.
    ''' </summary>
    Private Sub LoadApmConfigInfo()
        Dim RcvdOK As Boolean
        Dim StartAddr As Integer
        Dim StartAddrHi As Byte
        Dim StartAddrLo As Byte
        Dim Index As Byte
        Dim Buffer() As Byte = New Byte(64) {}
        Dim RtnBuf() As Byte
        Dim DevMemImgWorkingTemp(512) As Byte  'buffer

        RcvdOK = False
        ' Request layout: byte 0 is the block length, 32; bytes 1 and 2 are the start address, low
        ' byte first. For StartAddr 288, Int(288/256) = 1 gives the high byte and 288 - 256 = 32
        ' the low byte.
        For StartAddr = 0 To 511 Step 32
            StartAddrHi = Int(StartAddr / 256)
            StartAddrLo = StartAddr - (StartAddrHi * 256)
            Buffer(0) = 32
            Buffer(1) = StartAddrLo
            Buffer(2) = StartAddrHi

            RtnBuf = UsbDataIO(reldat.GetConfigInfo, pkttyp.GetData, Buffer)

            If RtnBuf IsNot Nothing Then
                If RtnBuf.Length > 32 Then
                    If ApmDeviceDetected Then   'place all the data in the DevMemImgWorkingTemp array
                        ' The 32 data bytes of a reply start at offset 5 and land at the same
                        ' offsets in the temporary image, so block 288 fills indices 288 to 319.
                        For Index = 0 To 31
                            DevMemImgWorkingTemp(Index + StartAddr) = CByte(RtnBuf(Index + 5)) 'add 5 to skip the 4 byte header and the 1 byte report
                        Next
                    Else
                        RcvdOK = True
                    End If
                Else
                    RcvdOK = True
                End If
            Else
                RcvdOK = True
            End If
        Next
        ' Only indices 0 to 511 are copied. The baseline is then set equal to the device data, so
        ' what was read counts as unchanged.
        If Not RcvdOK Then
            For StartAddr = 0 To 511
                DevMemImgWorking(StartAddr) = DevMemImgWorkingTemp(StartAddr)
            Next
            CopyWorkingToStored()
            TransferDevMemImgWorkingToForm()
        Else
            MsgBox("Load " + BrandProdCodeName + " Configuration Failed", MsgBoxStyle.OkOnly, "Error")
        End If
    End Sub

    ''' <summary>
    ''' Writes the working image to the unit in sixteen 32-byte blocks, then sends an activate
    ''' command. Each block buffer is the length byte 32, the low and high address bytes, and then
    ''' 32 data bytes at offsets 3 to 34 of the 65-byte buffer. Replies to the block writes are not
    ''' checked.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(sender As Object, e As EventArgs)

        Dim StartAddr As Integer
        Dim StartAddrHi As Byte
        Dim StartAddrLo As Byte
        Dim Index As Byte
        Dim Buffer() As Byte = New Byte(64) {}

        Dim RtnBitsBuffer(512) As Byte  '(32 bits per byte ~ 512 bits)
        Dim result As Byte

        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", MsgBoxStyle.OkOnly, "Error")
            Return
        End If
        ' Screen values are captured before the confirmation, so a cancelled write still leaves
        ' the working image matching the screen.
        TransferFormToDevMemImgWorking()
        result = MsgBox("Confirm Overwrite configuration data in the " + BrandProdCodeName, MsgBoxStyle.OkCancel, "Confirm")
        If result = MsgBoxResult.Cancel Then Return


        For StartAddr = 0 To 511 Step 32
            StartAddrHi = Int(StartAddr / 256) 'compute the address parameters
            StartAddrLo = StartAddr - (StartAddrHi * 256)
            Buffer(0) = 32
            Buffer(1) = StartAddrLo
            Buffer(2) = StartAddrHi

            For Index = 0 To 31
                Buffer(Index + 3) = DevMemImgWorking(Index + StartAddr)
            Next
            UsbDataIO(relrpt.SetCnfg, pkttyp.SetData, Buffer)

        Next

        'activate the new configuration data
        RtnBitsBuffer = UsbDataIO(reldat.ActivateConfig, 0, Buffer)
        ' Activation counts as successful only when a reply comes back with 23 in byte 1. On
        ' failure the baseline keeps its old value, so the edits still show as unsaved.
        If RtnBitsBuffer Is Nothing OrElse RtnBitsBuffer(1) <> 23 Then
            MsgBox("Send " + BrandProdCodeName + " Configuration Failed", MsgBoxStyle.OkOnly, "Error")
            Return
        End If
        ' After a confirmed activation, the working image becomes the new baseline.
        CopyWorkingToStored()

    End Sub


    ''' <summary>
    ''' Loads a configuration file into the working image, but first asks before discarding unsaved
    ''' on-screen edits. The file must exist, and only one .cfg file can be chosen.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs)
        TransferFormToDevMemImgWorking()  'read the form screen values into _Working
        If Not IsWorkingSameAsStored() AndAlso MsgBox("Changes have been made, Overwrite?", MsgBoxStyle.OkCancel, "Confirm") = MsgBoxResult.Cancel Then
            Return
        End If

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
        If OpenFileDialog1.ShowDialog <> DialogResult.OK Then
            Return
        End If

        Dim fileName, DirName As String
        DirName = Path.GetDirectoryName(OpenFileDialog1.FileName)
        fileName = Path.GetFileName(OpenFileDialog1.FileName)
        ' Picking a file outside the remembered data folder offers to store the new folder under
        ' the executable's name. The next Open or Save then starts there.
        If DataStoragePath <> DirName Then
            If MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                DataStoragePath = DirName
                SaveSetting(Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
            End If
            If Dir(DirName + "\*.*") = "" Then MkDir(DirName)

        End If
        ' The file sets the working image, the screen is filled from it, and only then is the
        ' baseline set, so the loaded file counts as unchanged.
        GoLoadConfigurationData(DirName, fileName)  'sets _Working from fileName
        TransferDevMemImgWorkingToForm()    'write the form screen values from _Working
        CopyWorkingToStored()
    End Sub

    ''' <summary>
    ''' Saves the current screen values to a .cfg file. No unsaved-changes prompt is shown, since
    ''' the edits are being kept. CheckPathExists is False, so a folder that does not exist may be
    ''' typed.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs)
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
        If SaveFileDialog1.ShowDialog <> DialogResult.OK Then Exit Sub
        Dim fileName, DirName As String
        DirName = Path.GetDirectoryName(SaveFileDialog1.FileName)
        fileName = Path.GetFileName(SaveFileDialog1.FileName)
        If DataStoragePath <> DirName Then
            If MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                DataStoragePath = DirName
                SaveSetting(Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
            End If
            ' A typed folder that does not exist is created here, but only when it differs from
            ' the remembered data folder.
            If Not Directory.Exists(DirName) Then MkDir(DirName)
        End If
        ' The baseline is updated before the file is written, so after saving, Exit sees no
        ' pending changes.
        TransferFormToDevMemImgWorking()  'read the form screen values into _Working
        CopyWorkingToStored()            'set _Stored from _Working
        GoSaveConfigurationData(DirName, fileName)
    End Sub

    ''' <summary>
    ''' Replaces the working image with the built-in defaults after the same unsaved-changes prompt
    ''' used by Open. The baseline is then reset so the defaults count as unchanged.
    ''' </summary>
    Private Sub LoadFactoryDefaultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadFactoryDefaultsToolStripMenuItem.Click
        TransferFormToDevMemImgWorking()  'read the form screen values into _Working
        If Not IsWorkingSameAsStored() AndAlso MsgBox("Changes have been made, Overwrite?", MsgBoxStyle.OkCancel, "Confirm") = MsgBoxResult.Cancel Then
            Return
        End If
        GoLoadDefaults()                'sets the default configuration table (DevMemImgDefault)
        TransferDevMemImgWorkingToForm()               'sets the screen's values from DevMemImgDefault
        CopyWorkingToStored()                 'set _Stored from _Working
    End Sub

    ''' <summary>
    ''' Shows the message editor, enables it and moves the keyboard focus to it.
    ''' </summary>
    Private Sub Lab_Disp_Def_Mess_Edit_Click(sender As Object, e As EventArgs)
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
    End Sub

    Private Sub TextDef_TextChanged(sender As Object, e As EventArgs)
        UpdateWorkingUnits()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Listen for Device Change Notifications (System wide events)
        Try
            ' Only device-change notifications are forwarded to OnDeviceChange, and this happens
            ' before base processing. Every message, including those, still reaches
            ' MyBase.WndProc.
            If (m.Msg = WM_DEVICECHANGE) Then
                OnDeviceChange(m)
            End If

            MyBase.WndProc(m)
        Catch ex As Exception
            DisplayException(Name, ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Packs the action and text into an argument array and runs AccessForm through Control.Invoke.
    ''' It therefore executes on the thread that owns the form, and the caller waits until it
    ''' returns.
    ''' </summary>
    Public Sub MyMarshalToForm(action As String, textToDisplay As String)
        Dim args(1) As Object
        Dim marshalDelegate As New MarshalToForm(AddressOf AccessForm)
        args(0) = action
        args(1) = textToDisplay
        Invoke(marshalDelegate, args)
    End Sub

    Public Sub UpdateWorkingUnits()
    End Sub

    ''' <summary>
    ''' Lornetia units hide the digital I/O, alarm and networking groups and drop the Parameters,
    ''' analog output and Modbus RTU tabs.
    ''' </summary>
    Private Sub HideItemsForLornetia()
        Label4.Visible = False          'Gen_Dig_Input
        Label5.Visible = False          'Gen_Dig_Output
        Label9.Visible = False          'Gen_Alarm
        Label46.Visible = False         'Gen_Networking
        GroupBox4.Visible = False       'Gen_Dig_Input
        GroupBox6.Visible = False       'Gen_Dig_Ouput
        GroupBox10.Visible = False      'Gen_Networking
        GroupBox11.Visible = False      'Gen_Alarm
        Panel4.Visible = False          'must be after all others, Gen_Dig_Input
        ' The Parameters, analog output and Modbus RTU pages are taken out of the tab control
        ' entirely, so their settings cannot be viewed or edited.
        TabControl1.TabPages.Remove(TabPageParam)    'Params
        TabControl1.TabPages.Remove(TabPageAout)     'Aouts
        TabControl1.TabPages.Remove(TabPageModbusRTU)  'ModbusRTU
        ' Alarm 1 loses its S code and setpoints, the first two output enables, and the KWH reset
        ' button.
        Lab_Alm_1_S.Visible = False     'Alarm1 S code
        GB_Alm_1_S.Visible = False      'Alarm1 S setpoints
        CB_Alm_1_A_OP_1_Enab.Visible = False    'Alarm1 A OP1 Enable
        CB_Alm_1_A_OP_2_Enab.Visible = False    'Alarm1 A OP2 Enable
        CtrlB_General_Reset_KWH.Visible = False    'Reset KWH output Button

    End Sub
#Region "System Config command click routines"
    Private Sub RB_Gen_Net_1_Phase_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Gen_Net_1_Phase.CheckedChanged, RB_Gen_Net_2_Phase.CheckedChanged, RB_Gen_Net_3_Phase.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set, so this
        ' runs twice per change. Phase_Selection reads only current Checked states, so the last
        ' call decides the layout.
        Phase_Selection()
    End Sub

#End Region 'end of system config command click routines

#Region "Parameters click routines"

    Private Sub RB_Param_PDC_Units_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Param_PDC_Units_MVLL.CheckedChanged, RB_Param_PDC_Units_VLL.CheckedChanged, RB_Param_PDC_Units_KVLL.CheckedChanged, RB_Param_PDC_Units_MVLN.CheckedChanged, RB_Param_PDC_Units_VLN.CheckedChanged, RB_Param_PDC_Units_KVLN.CheckedChanged, RB_Param_PDC_Units_MA.CheckedChanged, RB_Param_PDC_Units_A.CheckedChanged, RB_Param_PDC_Units_KA.CheckedChanged, RB_Param_PDC_Units_MW.CheckedChanged, RB_Param_PDC_Units_W.CheckedChanged, RB_Param_PDC_Units_KW.CheckedChanged, RB_Param_PDC_Units_MVA.CheckedChanged, RB_Param_PDC_Units_VA.CheckedChanged, RB_Param_PDC_Units_KVA.CheckedChanged, RB_Param_PDC_Units_MVAR.CheckedChanged, RB_Param_PDC_Units_VAR.CheckedChanged, RB_Param_PDC_Units_KVAR.CheckedChanged, RB_Param_PDC_Units_TW.CheckedChanged, RB_Param_PDC_Units_TVA.CheckedChanged, RB_Param_PDC_Units_TVAr.CheckedChanged
        ' The designer checks a unit before Form1 exists; the labels are set at load.
        If FormConstructionFinished Then RB_Param_PDC_Units_Update()
    End Sub

#End Region 'end of Parameters command click routines

#Region "Analog Input click routines"

    Private Sub RB_AI_PS_Source_Changed(sender As Object, e As EventArgs) Handles RB_AI_PS_VLL.CheckedChanged, RB_AI_PS_VLN.CheckedChanged, RB_AI_PS_A.CheckedChanged, RB_AI_PS_W.CheckedChanged, RB_AI_PS_VA.CheckedChanged, RB_AI_PS_VAR.CheckedChanged, RB_AI_PS_HP.CheckedChanged
        Dim AI_ML_Units_Temp As String

        ' The unit text combines the chosen source with the PDC unit for that quantity. VLL with
        ' KVLL checked gives "kV". When neither the plain nor the k unit of the pair is checked,
        ' the M unit is used, including when the checked PDC unit belongs to another quantity. The
        ' final Else, which covers the HP source, gives "V".
        If RB_AI_PS_VLL.Checked Then
            If RB_Param_PDC_Units_VLL.Checked Then
                AI_ML_Units_Temp = "V"
            ElseIf RB_Param_PDC_Units_KVLL.Checked Then
                AI_ML_Units_Temp = "kV"
            Else
                AI_ML_Units_Temp = "MV"
            End If
        ElseIf RB_AI_PS_VLN.Checked Then
            If RB_Param_PDC_Units_VLN.Checked Then
                AI_ML_Units_Temp = "V"
            ElseIf RB_Param_PDC_Units_KVLN.Checked Then
                AI_ML_Units_Temp = "kV"
            Else
                AI_ML_Units_Temp = "MV"
            End If
        ElseIf RB_AI_PS_A.Checked Then
            If RB_Param_PDC_Units_A.Checked Then
                AI_ML_Units_Temp = "A"
            ElseIf RB_Param_PDC_Units_KA.Checked Then
                AI_ML_Units_Temp = "kA"
            Else
                AI_ML_Units_Temp = "MA"
            End If
        ElseIf RB_AI_PS_W.Checked Then
            If RB_Param_PDC_Units_W.Checked Then
                AI_ML_Units_Temp = "W"
            ElseIf RB_Param_PDC_Units_KW.Checked Then
                AI_ML_Units_Temp = "kW"
            Else
                AI_ML_Units_Temp = "MW"
            End If
        ElseIf RB_AI_PS_VA.Checked Then
            If RB_Param_PDC_Units_VA.Checked Then
                AI_ML_Units_Temp = "VA"
            ElseIf RB_Param_PDC_Units_KVA.Checked Then
                AI_ML_Units_Temp = "kVA"
            Else
                AI_ML_Units_Temp = "MVA"
            End If
        ElseIf RB_AI_PS_VAR.Checked Then
            If RB_Param_PDC_Units_VAR.Checked Then
                AI_ML_Units_Temp = "VAr"
            ElseIf RB_Param_PDC_Units_KVAR.Checked Then
                AI_ML_Units_Temp = "kVAr"
            Else
                AI_ML_Units_Temp = "MVAr"
            End If

        Else
            AI_ML_Units_Temp = "V"
        End If
        TB_Param_ML_Units.Text = AI_ML_Units_Temp

    End Sub

#End Region 'end of Analog Input command click routines

#Region "Analog Outputs click routines"

    Private Sub RB_AO_OS_Source_Changed(sender As Object, e As EventArgs) Handles RB_AO_OS_F.CheckedChanged, RB_AO_OS_VLL.CheckedChanged, RB_AO_OS_VLN.CheckedChanged, RB_AO_OS_A.CheckedChanged, RB_AO_OS_W.CheckedChanged, RB_AO_OS_VA.CheckedChanged, RB_AO_OS_VAR.CheckedChanged, RB_AO_OS_PF.CheckedChanged, RB_AO_OS_VTHD.CheckedChanged, RB_AO_OS_ATHD.CheckedChanged, RB_AO_OS_ML.CheckedChanged, RB_AO_OS_HP.CheckedChanged
        Dim AO_ML_Units_Temp As String

        ' Same rule as the analog input units, plus fixed units: frequency gives "Hz", PF gives
        ' "PF", and both THD sources and ML give "%". Source W with MW checked yields "MW".
        If RB_AO_OS_F.Checked Then
            AO_ML_Units_Temp = "Hz"
        ElseIf RB_AO_OS_VLL.Checked Then
            If RB_Param_PDC_Units_VLL.Checked Then
                AO_ML_Units_Temp = "V"
            ElseIf RB_Param_PDC_Units_KVLL.Checked Then
                AO_ML_Units_Temp = "kV"
            Else
                AO_ML_Units_Temp = "MV"
            End If
        ElseIf RB_AO_OS_VLN.Checked Then
            If RB_Param_PDC_Units_VLN.Checked Then
                AO_ML_Units_Temp = "V"
            ElseIf RB_Param_PDC_Units_KVLN.Checked Then
                AO_ML_Units_Temp = "kV"
            Else
                AO_ML_Units_Temp = "MV"
            End If
        ElseIf RB_AO_OS_A.Checked Then
            If RB_Param_PDC_Units_A.Checked Then
                AO_ML_Units_Temp = "A"
            ElseIf RB_Param_PDC_Units_KA.Checked Then
                AO_ML_Units_Temp = "kA"
            Else
                AO_ML_Units_Temp = "MA"
            End If

        ElseIf RB_AO_OS_W.Checked Then
            If RB_Param_PDC_Units_W.Checked Then
                AO_ML_Units_Temp = "W"
            ElseIf RB_Param_PDC_Units_KW.Checked Then
                AO_ML_Units_Temp = "kW"
            Else
                AO_ML_Units_Temp = "MW"
            End If

        ElseIf RB_AO_OS_VA.Checked Then
            If RB_Param_PDC_Units_VA.Checked Then
                AO_ML_Units_Temp = "VA"
            ElseIf RB_Param_PDC_Units_KVA.Checked Then
                AO_ML_Units_Temp = "kVA"
            Else
                AO_ML_Units_Temp = "MVA"
            End If
        ElseIf RB_AO_OS_VAR.Checked Then
            If RB_Param_PDC_Units_VAR.Checked Then
                AO_ML_Units_Temp = "VAr"
            ElseIf RB_Param_PDC_Units_KVAR.Checked Then
                AO_ML_Units_Temp = "kVAr"
            Else
                AO_ML_Units_Temp = "MVAr"
            End If

        ElseIf RB_AO_OS_PF.Checked Then
            AO_ML_Units_Temp = "PF"
        ElseIf RB_AO_OS_VTHD.Checked Then
            AO_ML_Units_Temp = "%"
        ElseIf RB_AO_OS_ATHD.Checked Then
            AO_ML_Units_Temp = "%"
        ElseIf RB_AO_OS_ML.Checked Then
            AO_ML_Units_Temp = "%"
        Else
            AO_ML_Units_Temp = "Hz"
        End If
        ' Both range ends share one unit. Phase_Selection follows because the valid phase choices
        ' depend on the source just picked.
        TB_AO_R_4_Units.Text = AO_ML_Units_Temp
        TB_AO_R_20_Units.Text = AO_ML_Units_Temp
        Phase_Selection()

    End Sub

    ''' <summary>
    ''' Enables and labels the analog output phase choices from two inputs: the output source
    ''' (line-to-line voltage, line-to-neutral voltage, or anything else) and the network type, 1, 2
    ''' or 3 phase. A network with neither 1 nor 2 phase checked is treated as 3 phase. TOT is
    ''' offered only for W, VA and VAR on 2 or 3 phase networks.
    ''' </summary>
    Private Sub Phase_Selection()

        ' For line-to-line voltage, a 1 phase network forces L1, labelled L1-N, and disables the
        ' rest. A 2 phase network relabels L1 and L2 as L1-L2 and L2-L1, disables L3 and moves a
        ' checked L3 to AVE.
        If RB_AO_OS_VLL.Checked Then
            RB_AO_PS_TOT.Enabled = False
            If RB_Gen_Net_1_Phase.Checked Then
                RB_AO_PS_L1.Checked = True
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = False
                RB_AO_PS_L3.Enabled = False
                RB_AO_PS_MAX.Enabled = False
                RB_AO_PS_AVE.Enabled = False
                RB_AO_PS_MIN.Enabled = False
                RB_AO_PS_L1.Text = "L1-N"
                RB_AO_PS_L2.Text = "L2"
                RB_AO_PS_L3.Text = "L3"
            ElseIf RB_Gen_Net_2_Phase.Checked Then
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = True
                RB_AO_PS_L3.Enabled = False
                RB_AO_PS_MAX.Enabled = True
                RB_AO_PS_AVE.Enabled = True
                RB_AO_PS_MIN.Enabled = True
                RB_AO_PS_L1.Text = "L1-L2"
                RB_AO_PS_L2.Text = "L2-L1"
                RB_AO_PS_L3.Text = "L3"
                If RB_AO_PS_L3.Checked Then
                    RB_AO_PS_AVE.Checked = True
                End If
            Else 'treat as 3 phase
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = True
                RB_AO_PS_L3.Enabled = True
                RB_AO_PS_MAX.Enabled = True
                RB_AO_PS_AVE.Enabled = True
                RB_AO_PS_MIN.Enabled = True
                RB_AO_PS_L1.Text = "L1-L2"
                RB_AO_PS_L2.Text = "L2-L3"
                RB_AO_PS_L3.Text = "L3-L1"
            End If
        ElseIf RB_AO_OS_VLN.Checked Then
            RB_AO_PS_TOT.Enabled = False
            If RB_Gen_Net_1_Phase.Checked Then
                RB_AO_PS_L1.Checked = True
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = False
                RB_AO_PS_L3.Enabled = False
                RB_AO_PS_MAX.Enabled = False
                RB_AO_PS_AVE.Enabled = False
                RB_AO_PS_MIN.Enabled = False
                RB_AO_PS_L1.Text = "L1-N"
                RB_AO_PS_L2.Text = "L2"
                RB_AO_PS_L3.Text = "L3"
            ElseIf RB_Gen_Net_2_Phase.Checked Then
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = True
                RB_AO_PS_L3.Enabled = False
                RB_AO_PS_MAX.Enabled = True
                RB_AO_PS_AVE.Enabled = True
                RB_AO_PS_MIN.Enabled = True
                RB_AO_PS_L1.Text = "L1-N"
                RB_AO_PS_L2.Text = "L2-N"
                RB_AO_PS_L3.Text = "L3"
                If RB_AO_PS_L3.Checked Then
                    RB_AO_PS_AVE.Checked = True
                End If
            Else 'treat as 3 phase
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = True
                RB_AO_PS_L3.Enabled = True
                RB_AO_PS_MAX.Enabled = True
                RB_AO_PS_AVE.Enabled = True
                RB_AO_PS_MIN.Enabled = True
                RB_AO_PS_L1.Text = "L1-N"
                RB_AO_PS_L2.Text = "L2-N"
                RB_AO_PS_L3.Text = "L3-N"
            End If

        Else
            If RB_Gen_Net_1_Phase.Checked Then
                RB_AO_PS_L1.Checked = True
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = False
                RB_AO_PS_L3.Enabled = False
                RB_AO_PS_MAX.Enabled = False
                RB_AO_PS_AVE.Enabled = False
                RB_AO_PS_MIN.Enabled = False
                RB_AO_PS_L1.Text = "L1"
                RB_AO_PS_L2.Text = "L2"
                RB_AO_PS_L3.Text = "L3"
                RB_AO_PS_TOT.Enabled = False
            ElseIf RB_Gen_Net_2_Phase.Checked Then
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = True
                RB_AO_PS_L3.Enabled = False
                RB_AO_PS_MAX.Enabled = True
                RB_AO_PS_AVE.Enabled = True
                RB_AO_PS_MIN.Enabled = True
                RB_AO_PS_L1.Text = "L1"
                RB_AO_PS_L2.Text = "L2"
                RB_AO_PS_L3.Text = "L3"
                If RB_AO_PS_L3.Checked Then
                    RB_AO_PS_AVE.Checked = True
                End If
                If RB_AO_OS_W.Checked Or RB_AO_OS_VA.Checked Or RB_AO_OS_VAR.Checked Then
                    RB_AO_PS_TOT.Enabled = True
                Else
                    RB_AO_PS_TOT.Enabled = False
                End If
            Else 'treat as 3 phase (load all selection even though some may be invalid selection)
                RB_AO_PS_L1.Enabled = True
                RB_AO_PS_L2.Enabled = True
                RB_AO_PS_L3.Enabled = True
                RB_AO_PS_MAX.Enabled = True
                RB_AO_PS_AVE.Enabled = True
                RB_AO_PS_MIN.Enabled = True
                RB_AO_PS_L1.Text = "L1"
                RB_AO_PS_L2.Text = "L2"
                RB_AO_PS_L3.Text = "L3"
                If RB_AO_OS_W.Checked Or RB_AO_OS_VA.Checked Or RB_AO_OS_VAR.Checked Then
                    RB_AO_PS_TOT.Enabled = True
                Else
                    RB_AO_PS_TOT.Enabled = False
                End If
            End If
        End If

        ' A TOT choice left checked after TOT was disabled moves to AVE, or to L1 when AVE is also
        ' off. For example, switching the source from W to A on a 3 phase network changes TOT to
        ' AVE.
        If Not RB_AO_PS_TOT.Enabled And RB_AO_PS_TOT.Checked Then
            If RB_AO_PS_AVE.Enabled Then
                RB_AO_PS_AVE.Checked = True
            Else
                RB_AO_PS_L1.Checked = True
            End If
        End If

        ' The CT options apply only to 3 phase networks. Otherwise the group is disabled and its 3
        ' CT option is checked.
        If RB_Gen_Net_3_Phase.Checked Then
            GB_Gen_Network_CT.Enabled = True
        Else
            GB_Gen_Network_CT.Enabled = False
            RB_Gen_Net_3_CT.Checked = True
        End If
    End Sub

#End Region 'Analog Outputs command click routines

End Class
