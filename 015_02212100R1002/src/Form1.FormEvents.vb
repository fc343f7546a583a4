' Event handlers for the main configurator window: loading branding and device settings, tailoring
' the controls to one firmware variant, and moving a 1024-byte configuration image between the
' controls, a USB device and .cfg files. Two arrays hold the configuration: DevMemImgWorking, the
' editable image, and a stored copy that CopyWorkingToStored refreshes. Each menu action first
' pulls control values into the working image (TransferFormToDevMemImgWorking), then loads or
' saves that image, then pushes it back to the controls (TransferDevMemImgWorkingToForm). At
' startup the order is: registry settings, registration with the device, factory defaults, an
' optional device read, a form/memory round trip, then the per-variant layout.
Imports System.Math
Imports System.IO
Imports System.IO.Directory

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form Events"

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        '*************************************************************
        '*                   Load Registry Setting into Variables    *
        '*************************************************************
        Brand = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        ' Every branding value comes from the registry with a built-in default, so a missing key
        ' still gives a usable caption and menu text.
        BrandProdFamilyName = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM")
        BrandProdCodeName = GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM")
        BrandWebSite = GetSetting("DeviceSelector", "Brand", "WebSite", "www.brand-site.example")
        ' The default working path is a subfolder of the machine-wide application data folder; the
        ' default install path is the executable's folder, which is where the icon below is looked
        ' for.
        BrandPath = GetSetting("DeviceSelector", "Brand", "WorkingPath", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Dorderia")
        BrandInstallPath = GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath)
        '*************************************************************
        '*               User Interface branded  by Brand Name       *
        '*               Different Programs so they can be run at    *
        '*               the same time                               *
        '*************************************************************
        Me.Text = Brand & " Micro Meter (Custom with Outputs) " & BrandProdFamilyName & " Configurator"
        ' The menu captions and status label carry the product family name so several branded
        ' builds can run side by side and still be told apart.
        APMToolStripMenuItem.Text = BrandProdFamilyName
        LoadToolStripMenuItem.Text = "&Read  Configuration From " & BrandProdFamilyName
        SaveToolStripMenuItem1.Text = "&Write  Configuration To " & BrandProdFamilyName
        AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " & BrandProdFamilyName & " Configurator"
        ToolStripStatusLabel1.Text = BrandProdFamilyName & " Status:"
        '*************************************************************
        '*           Assign Icon to program if file exist            *
        '*           Brand.ICO                                       *
        '*************************************************************
        If (Dir(BrandInstallPath & "\Brand.ico")) <> "" Then Me.Icon = New System.Drawing.Icon(BrandInstallPath & "\Brand.Ico")


        ' ******************************************************************
        ' *      Initialize Function Modual Form1.vb                       *
        ' *************************************************************
        Try
            ' FrmMy must be set before any later call uses it, so a failure is shown to the user
            ' and then rethrown, which ends the load.
            FrmMy = Me ' Initialize values needed in Functions Module
        Catch ex As Exception
            DisplayException(Name, ex) ' Display Error In Config
            Throw
        End Try
        '****************************************************************************
        '* If program Started with out ID find last ID                              *
        '****************************************************************************
        If Command() = "" Then
            ' No command-line argument means the program was launched directly. Cancel closes the
            ' form and ends the process; OK carries on using the last device path saved in the
            ' registry.
            If (MsgBox("Program started manually, " + BrandProdFamilyName + " functions disabled", vbOKCancel, "Warning")) = vbCancel Then
                Me.Close()
                End
            End If
            ' The registry fallback path is used only when no argument was given; otherwise the
            ' whole command line is taken as the device path.
            ApmDevicePathName = GetSetting("DeviceSelector", "Program", "Hid", "\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}")

        Else
            ApmDevicePathName = Command()
        End If

        '****************************************************************************
        '*      If Program not set up to use Cal Tab disable Cal if enabled         *
        '****************************************************************************

        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Disabled" Then
            ' The calibration tab is removed when the registry code is "Disabled"; a second test
            ' further down removes it for any value other than "Enabled".
            TabControl1.TabPages.Remove(TabPageCal)
        End If
        '******************************************************************
        '* Find Where last Data Set was stored                            *
        '******************************************************************
        DataStoragePath = GetSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName.CodeBase), "DataStorage", "Path", Application.StartupPath)
        ' DataStoragePath is stored under a registry key named after the executable file, so each
        ' build remembers its own data folder. The dialog's file name is cleared so it does not
        ' start with a stale entry.
        OpenFileDialog1.FileName = ""
        '******************************************************************
        '*    set Flags for Ready to Close                                *
        '******************************************************************
        FormConstructionFinished = True

        '*************************************************************
        '*          Register Routine used to communicate with APM *
        '*************************************************************

        RegisterMyApm()
        '*************************************************************
        '*               Branded APM part number from Code Number    *
        '*************************************************************
        Dim zPCodeT As String
        Dim zPCode As String
        ' The part number is taken from the first nine characters of the executable's file name.
        ' For example, "022121-03xyz.exe" gives "022121-03", which selects firmware "022173-03".
        zPCodeT = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName.CodeBase)
        ' A file name beginning "022121-00" is treated as "022121-09".
        If Mid(zPCodeT, 1, 9) = "022121-00" Then
            zPCodeT = "022121-09"
        End If
        zPCode = Mid(zPCodeT, 1, 9)
        ' A prefix not in this list leaves ApmDeviceProductFirmware unchanged, so the later Select
        ' can reach Case Else and remove the device tab.
        Select Case zPCode
            Case "022121-01"
                ApmDeviceProductFirmware = "022173-01"
            Case "022121-02"
                ApmDeviceProductFirmware = "022173-02"
            Case "022121-03"
                ApmDeviceProductFirmware = "022173-03"
            Case "022121-07"
                ApmDeviceProductFirmware = "022173-07"
            Case "022121-09"
                ApmDeviceProductFirmware = "022173-09"
            Case "022121-10"
                ApmDeviceProductFirmware = "022173-10"
            Case "022121-14"
                ApmDeviceProductFirmware = "022173-14"
            Case "022121-15"
                ApmDeviceProductFirmware = "022173-15"
        End Select

        ' The window tag keeps only the first word of the product name when the first space is at
        ' position 3 or later. For example, "APM2 Meter" has its space at 5, so the tag becomes
        ' "APM2". A space at position 1 or 2 leaves the name whole, and an empty name falls back
        ' to the family name.
        Me.Tag = ApmDeviceProductName
        If InStr(CStr(Me.Tag), " ") > 2 Then
            Me.Tag = Mid(CStr(Me.Tag), 1, InStr(CStr(Me.Tag), " ") - 1)
        End If
        If Me.Tag = "" Then Me.Tag = BrandProdFamilyName
        '*************************************************************
        '*               Load Factory Defaults                       *
        '*************************************************************

        GoLoadDefaults()
        '*************************************************************
        '*               If Device Connected Load Configuration Info *
        '*               Check for new Configuration Information     *
        '*************************************************************
        If ToolStripStatusLabel2.Text = "Connected" Then LoadApmConfigInfo()
        '*************************************************************
        '*                Force memory Match                         *
        '*************************************************************
        TransferDevMemImgWorkingToForm()
        ' Pushing the image to the controls and reading it straight back leaves the working image
        ' holding exactly what the controls can show.
        TransferFormToDevMemImgWorking()

        ' The stored copy is taken after that round trip, so the working and stored images start
        ' out equal.
        CopyWorkingToStored()

        ProgressBar1.Left = 200
        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") <> "Enabled" Then
            TabControl1.TabPages.Remove(TabPageCal)
        End If
        ' The caption is set again here so it uses the tag worked out above instead of the generic
        ' title set at the start.
        Me.Text = Brand & " " & Me.Tag & " Configurator" ' Setup Me.Text
        '************************************************************
        '*           Disable Extra functions that do not apply      *
        '************************************************************

        Select Case Mid(ApmDeviceProductFirmware & "         ", 1, 9)
            ' The firmware string is padded with nine spaces before it is cut to nine characters,
            ' so a short or empty value still yields a full-length key that matches no case.
            ' Variant 01: the ExtPT group takes the place of the hidden Mode group, byte 592 of
            ' the working image is set to 0 and the VM radio button is checked.
            Case "022173-01"
                APM_M2.APM_M2_Cal_Text() '' Asign Size To Gage
                APM_M2_LB_Mode.Visible = False
                APM_M2_GB_Mode.Visible = False
                APM_M2_LB_ExtCT.Visible = False
                APM_M2_GB_ExtCT.Visible = False
                APM_M2_LB_ExtPT.Visible = True
                APM_M2_GB_ExtPT.Visible = True

                APM_M2_LB_Threshold.Visible = False
                APM_M2_GB_Threshold.Visible = False
                APM_M2_LB_QS.Visible = False
                APM_M2_GB_QS.Visible = False

                ' The moved group copies Left and Top from the hidden Mode controls, which keep
                ' their coordinates while hidden.
                APM_M2_LB_ExtPT.Left = APM_M2_LB_Mode.Left
                APM_M2_GB_ExtPT.Left = APM_M2_GB_Mode.Left
                APM_M2_LB_ExtPT.Top = APM_M2_LB_Mode.Top
                APM_M2_GB_ExtPT.Top = APM_M2_GB_Mode.Top
                ' This write happens after the stored copy was taken, so index 592 in the working
                ' image may differ from the stored copy until the next copy.
                DevMemImgWorking(592) = 0
                APM_M2_RB_Mode_VM.Checked = True

            ' Variant 02: the same layout as 01, but the ExtCT group replaces Mode, byte 592 is
            ' set to 1 and AM is checked.
            Case "022173-02"
                APM_M2.APM_M2_Cal_Text() '' Asign Size To Gage
                APM_M2_LB_Mode.Visible = False
                APM_M2_GB_Mode.Visible = False
                APM_M2_LB_ExtCT.Visible = True
                APM_M2_GB_ExtCT.Visible = True
                APM_M2_LB_ExtPT.Visible = False
                APM_M2_GB_ExtPT.Visible = False


                APM_M2_LB_Threshold.Visible = False
                APM_M2_GB_Threshold.Visible = False
                APM_M2_LB_QS.Visible = False
                APM_M2_GB_QS.Visible = False

                APM_M2_LB_ExtCT.Left = APM_M2_LB_Mode.Left
                APM_M2_GB_ExtCT.Left = APM_M2_GB_Mode.Left
                APM_M2_LB_ExtCT.Top = APM_M2_LB_Mode.Top
                APM_M2_GB_ExtCT.Top = APM_M2_GB_Mode.Top
                DevMemImgWorking(592) = 1
                APM_M2_RB_Mode_AM.Checked = True

            ' Variant 03: the Threshold group replaces Mode, byte 592 is set to 2 and FM is
            ' checked.
            Case "022173-03"
                APM_M2.APM_M2_Cal_Text() '' Asign Size To Gage
                APM_M2_LB_Mode.Visible = False
                APM_M2_GB_Mode.Visible = False
                APM_M2_LB_ExtCT.Visible = False
                APM_M2_GB_ExtCT.Visible = False
                APM_M2_LB_ExtPT.Visible = False
                APM_M2_GB_ExtPT.Visible = False
                APM_M2_LB_Threshold.Visible = True
                APM_M2_GB_Threshold.Visible = True
                APM_M2_LB_QS.Visible = False
                APM_M2_GB_QS.Visible = False

                APM_M2_LB_Threshold.Left = APM_M2_LB_Mode.Left
                APM_M2_GB_Threshold.Left = APM_M2_GB_Mode.Left
                APM_M2_LB_Threshold.Top = APM_M2_LB_Mode.Top
                APM_M2_GB_Threshold.Top = APM_M2_GB_Mode.Top
                DevMemImgWorking(592) = 2
                APM_M2_RB_Mode_FM.Checked = True

            ' Variant 07: the Mode group stays and the QS group is moved to the ExtPT position.
            ' FM, RF and RT are hidden, and the two mA QS options move up into the rows of the
            ' hidden uA options.
            Case "022173-07"
                APM_M2_LB_ExtCT.Visible = False
                APM_M2_GB_ExtCT.Visible = False
                APM_M2_LB_ExtPT.Visible = False
                APM_M2_GB_ExtPT.Visible = False
                APM_M2_LB_Threshold.Visible = False
                APM_M2_GB_Threshold.Visible = False
                APM_M2_LB_QS.Visible = True
                APM_M2_GB_QS.Visible = True
                APM_M2_RB_Mode_FM.Visible = False
                ' The Mode group's height is set from QS before QS is moved, which lines up the
                ' two side-by-side groups.
                APM_M2_GB_Mode.Height = APM_M2_GB_QS.Height
                APM_Proc_CtrlB_QS_Uni_uA.Visible = False
                APM_Proc_CtrlB_QS_Bi_uA.Visible = False
                APM_Proc_CtrlB_QS_Uni_mA.Top = APM_Proc_CtrlB_QS_Uni_uA.Top
                APM_Proc_CtrlB_QS_Bi_mA.Top = APM_Proc_CtrlB_QS_Bi_uA.Top

                APM_M2_LB_QS.Top = APM_M2_LB_ExtPT.Top
                APM_M2_LB_QS.Left = APM_M2_LB_ExtPT.Left
                APM_M2_GB_QS.Top = APM_M2_GB_ExtPT.Top
                APM_M2_GB_QS.Left = APM_M2_GB_ExtPT.Left

                APM_M2_RB_Mode_AM.Text = "Milli Ammeter"
                APM_M2_RB_Mode_RF.Visible = False
                APM_M2_RB_Mode_RT.Visible = False
                APM_M2_RB_Mode_AM.Top = 55
                APM_M2_RB_Mode_FM.Top = 90


            ' Variant 09: only the RF and RT mode buttons stay visible. The TB and RI groups fill
            ' the ExtCT and ExtPT positions, and both TB group boxes share one spot.
            Case "022173-09"
                APM_M2_LB_ExtCT.Visible = False
                APM_M2_GB_ExtCT.Visible = False
                APM_M2_LB_ExtPT.Visible = False
                APM_M2_GB_ExtPT.Visible = False
                APM_M2_LB_Threshold.Visible = False
                APM_M2_GB_Threshold.Visible = False
                APM_M2_LB_QS.Visible = False
                APM_M2_GB_QS.Visible = False

                APM_M2_RB_Mode_VM.Visible = False
                APM_M2_RB_Mode_AM.Visible = False
                APM_M2_RB_Mode_FM.Visible = False

                APM_M2_LB_TB.Visible = True
                ' Only the F group box is shown here, and only when RF is already checked; nothing
                ' in this method shows the T box.
                APM_M2_GB_TB_F.Visible = APM_M2_RB_Mode_RF.Checked
                APM_M2_LB_RI.Visible = True
                APM_M2_GB_RI.Visible = True

                APM_M2_RB_Mode_RF.Top = 20
                APM_M2_RB_Mode_RT.Top = 55

                APM_M2_LB_RI.Left = APM_M2_LB_ExtPT.Left
                APM_M2_LB_RI.Top = APM_M2_LB_ExtPT.Top
                APM_M2_GB_RI.Left = APM_M2_GB_ExtPT.Left
                APM_M2_GB_RI.Top = APM_M2_GB_ExtPT.Top

                APM_M2_LB_TB.Left = APM_M2_LB_ExtCT.Left
                APM_M2_LB_TB.Top = APM_M2_LB_ExtCT.Top
                APM_M2_GB_TB_F.Left = APM_M2_GB_ExtCT.Left
                APM_M2_GB_TB_F.Top = APM_M2_GB_ExtCT.Top


                APM_M2_GB_TB_T.Left = APM_M2_GB_ExtCT.Left
                APM_M2_GB_TB_T.Top = APM_M2_GB_ExtCT.Top

                APM_M2_GB_TB_F.Width = 200
                APM_M2_GB_TB_T.Width = 200

                ' The response value labels are moved left to x = 35 in this variant only.
                LB_Resp_Digit_Value.Left = 35
                LB_Resp_Bar_Value.Left = 35
                LB_Resp_Alarm_Value.Left = 35
                LB_Resp_Peak_Value.Left = 35

            ' Variant 10: identical in layout and values to variant 02 (ExtCT in Mode's place,
            ' byte 592 = 1, AM checked).
            Case "022173-10"
                APM_M2_LB_Mode.Visible = False
                APM_M2_GB_Mode.Visible = False
                APM_M2_LB_ExtCT.Visible = True
                APM_M2_GB_ExtCT.Visible = True

                APM_M2_LB_ExtPT.Visible = False
                APM_M2_GB_ExtPT.Visible = False


                APM_M2_LB_Threshold.Visible = False
                APM_M2_GB_Threshold.Visible = False
                APM_M2_LB_QS.Visible = False
                APM_M2_GB_QS.Visible = False

                APM_M2_LB_ExtCT.Left = APM_M2_LB_Mode.Left
                APM_M2_GB_ExtCT.Left = APM_M2_GB_Mode.Left
                APM_M2_LB_ExtCT.Top = APM_M2_LB_Mode.Top
                APM_M2_GB_ExtCT.Top = APM_M2_GB_Mode.Top
                DevMemImgWorking(592) = 1
                APM_M2_RB_Mode_AM.Checked = True

            ' Variant 14: the Mode group is hidden and QS takes its place. Only the two uA QS
            ' options stay visible, moved into the rows of the hidden V options.
            Case "022173-14"
                APM_M2_LB_ExtCT.Visible = False
                APM_M2_GB_ExtCT.Visible = False
                APM_M2_LB_ExtPT.Visible = False
                APM_M2_GB_ExtPT.Visible = False
                APM_M2_LB_Threshold.Visible = False
                APM_M2_GB_Threshold.Visible = False
                APM_M2_LB_QS.Visible = True
                APM_M2_GB_QS.Visible = True

                APM_M2_LB_Mode.Visible = False
                APM_M2_GB_Mode.Visible = False
                APM_Proc_CtrlB_QS_Uni_mA.Visible = False
                APM_Proc_CtrlB_QS_Bi_mA.Visible = False
                APM_Proc_CtrlB_QS_Uni_V.Visible = False
                APM_Proc_CtrlB_QS_Bi_V.Visible = False
                APM_Proc_CtrlB_QS_Uni_uA.Top = APM_Proc_CtrlB_QS_Uni_V.Top
                APM_Proc_CtrlB_QS_Bi_uA.Top = APM_Proc_CtrlB_QS_Bi_V.Top

                APM_M2_LB_QS.Top = APM_M2_LB_Mode.Top
                APM_M2_LB_QS.Left = APM_M2_LB_Mode.Left
                APM_M2_GB_QS.Top = APM_M2_GB_Mode.Top
                APM_M2_GB_QS.Left = APM_M2_GB_Mode.Left
                ' A fixed height of 60 fits the two remaining QS options.
                APM_M2_GB_QS.Height = 60
                APM_M2_RB_Mode_AM.Text = "Micro Ammeter"

            ' Variant 15: the full Mode group stays, but the QS group and the RF/RT buttons are
            ' hidden and AM/FM move up to y = 55 and 90.
            Case "022173-15"
                APM_M2_LB_QS.Visible = False
                APM_M2_GB_QS.Visible = False
                APM_M2_RB_Mode_RF.Visible = False
                APM_M2_RB_Mode_RT.Visible = False
                APM_M2_RB_Mode_AM.Top = 55
                APM_M2_RB_Mode_FM.Top = 90

            ' Any firmware string not listed, including an unset one, removes the device tab
            ' entirely.
            Case Else ' Disable APM Set As Universal Device Configurator
                TabControl1.TabPages.Remove(TabPage_APM_M2)

        End Select
        ' The gauge text is refreshed after every branch; variants 01 to 03 therefore run it
        ' twice.
        APM_M2.APM_M2_Cal_Text() '' Asign Size To Gage

    End Sub
    ''' <summary>
    ''' If DeviceSelector.exe is found in the current directory it is started when the window
    ''' closes. Closing is never cancelled here.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Mess As String
        Mess = "DeviceSelector.exe"
        If Dir(Mess) <> "" Then
            Shell(CurDir() & "\" & Mess, AppWinStyle.NormalFocus)
        End If
    End Sub
    ''' <summary>
    ''' Shutdown runs after the window has closed; any exception is shown and then rethrown to the
    ''' caller of the event.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            Shutdown()

        Catch ex As Exception
            DisplayException("frmMain_Closed", ex)
            Throw

        End Try
    End Sub
    ''' <summary>
    ''' Disables the main form and shows the Info panel; this handler has no Handles clause.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs)
        Me.Enabled = False
        Info.Visible = True
    End Sub
    ''' <summary>
    ''' Both intensity track bars share one handler, so moving either one refreshes all displayed
    ''' scroll values.
    ''' </summary>
    Private Sub AllTrackBars_Scroll(sender As Object, e As EventArgs) Handles Track_Gen_Intensity.Scroll, Track_Gen_Alarm_Intensity.Scroll

        UpdateScrollBarValues()

    End Sub

    ''' <summary>
    ''' The main form is disabled while Info is visible, so input goes only to the Info panel.
    ''' </summary>
    Private Sub AboutDorderiaConfiguratorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutDorderiaConfiguratorToolStripMenuItem1.Click
        'Display Title
        Me.Enabled = False
        Info.Visible = True
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click

        '*************************************************************
        '*               Exit if device is Not connected             *
        '*************************************************************
        If ApmDeviceDetected = False Then
            ' Without a detected device the read is refused before anything changes; pending
            ' control edits are not copied either.
            MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", vbOKOnly, "Error")
            Exit Sub
        End If

        '*************************************************************
        '*                Transfer any changes to working memory     *
        '*************************************************************
        TransferFormToDevMemImgWorking()
        '*************************************************************
        '*                Device Connected Load Configuration Info   *
        '*                Check for new Configuration Information    *
        '*************************************************************
        LoadApmConfigInfo()
        ' The status label names the device as the data source once the read attempt has finished.
        ToolStripStatusLabel3.Text = "Data from APM"

    End Sub
    ' ********************************************************
    ' * Sub to Read all Memory From APM                      *
    ' ********************************************************
    Private Sub LoadApmConfigInfo()
        ' Reads the whole 1024-byte device image in 32 blocks of 32 bytes into a temporary buffer.
        ' The working image is replaced only if every block succeeds; after that the stored copy
        ' and the controls are updated. Any failure leaves the working image as it was and shows
        ' one error message.
        Dim FailFlag As Boolean
        Dim i As Byte
        Dim ii As Integer
        Dim OutPut(64) As Byte
        Dim MemTmp(1024) As Byte
        Dim InPut() As Byte
        Dim SegT As Integer
        Dim SamT As Integer
        FailFlag = False
        ProgressBar1.Value = 0 : ProgressBar1.Visible = True

        ' Each block address is split into low and high bytes. For example, SegNew = 288 gives
        ' SegT = 1 and SamT = 32, so the request bytes are 32, 32, 1.
        For SegNew As Integer = 0 To 1023 Step 32
            SegT = CInt(Int(SegNew / 256))
            SamT = SegNew - (SegT * 256)

            OutPut(0) = CByte(32) ' Command
            OutPut(1) = CByte(SamT)
            OutPut(2) = CByte(SegT)
            ' The request is sent with command 22 and three meaningful bytes; a missing reply
            ' marks the whole read as failed.
            InPut = UsbDataIO(22, 3, OutPut)
            If Not InPut Is Nothing Then
                ' A reply must be longer than 32 bytes; data is taken from offset 5 onward. The
                ' device must still be detected when each block arrives, so a disconnect partway
                ' through fails the whole read.
                If InPut.Length > 32 Then          ' There should be over 35 Bytes in Buffer (32 data bytes) if not Error
                    If ApmDeviceDetected = True Then
                        For i = 0 To 31 ' cycle through data and return 
                            MemTmp(i + SegNew) = InPut(i + 5)
                        Next
                    Else
                        FailFlag = True
                    End If
                Else
                    FailFlag = True
                End If
            Else
                FailFlag = True
            End If
            ' The progress bar reaches 1024 after the last block, one step per 32 bytes.
            ProgressBar1.Value = SegNew + 32
        Next
        ProgressBar1.Visible = False
        ' Read in Complete 
        If FailFlag = False Then
            ' Only indices 0 to 1023 are copied; the temporary buffer's extra slot at 1024 is
            ' never used.
            For ii = 0 To 1023
                DevMemImgWorking(ii) = MemTmp(ii)
            Next
            CopyWorkingToStored()
            TransferDevMemImgWorkingToForm()
        Else
            MsgBox("Load " & BrandProdCodeName & " Configuration Failed", vbOKOnly, "Error")
        End If
    End Sub

    'Transfer configuration data to Instrument
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        ' Writes the working image to the device in the same 32-byte blocks the read uses, then
        ' sends a separate command 23 request. The stored copy is updated only when the reply
        ' echoes 23 in byte 1.
        Dim ret As Byte
        Dim i As Byte
        Dim OutPut(64) As Byte
        Dim InPut() As Byte
        Dim SegT As Integer
        Dim SamT As Integer
        '*************************************************************
        '*               Exit if device is Not connected             *
        '*************************************************************

        If ApmDeviceDetected = False Then
            MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", vbOKOnly, "Error")
            Exit Sub
        End If

        TransferFormToDevMemImgWorking()

        ' Control edits are already in the working image before the user is asked to confirm, so
        ' Cancel keeps them there but sends nothing.
        ret = CByte(MsgBox("Confirm Overwrite configuration data in the " + BrandProdCodeName, vbOKCancel, "Confirm"))

        If ret = vbCancel Then Exit Sub

        ProgressBar1.Value = 0 : ProgressBar1.Visible = True

        ' Block addressing is the same as in LoadApmConfigInfo: byte 0 is the command, bytes 1 and
        ' 2 are the low and high address.
        For SegNew As Integer = 0 To 1023 Step 32
            SegT = CInt(Int(SegNew / 256))
            SamT = SegNew - (SegT * 256)

            OutPut(0) = CByte(32) ' Command
            OutPut(1) = CByte(SamT)
            OutPut(2) = CByte(SegT)

            ' Data bytes fill OutPut(3) to OutPut(34), giving the 35-byte length passed to
            ' UsbDataIO.
            For i = 0 To 31 ' cycle through data and return 
                OutPut(i + 3) = DevMemImgWorking(i + SegNew)
            Next
            ' Replies to the individual block writes are not checked; success is judged only by
            ' the final request.
            UsbDataIO(21, 35, OutPut)    ' Need Longer TimeOut
            ProgressBar1.Value = SegNew + 32
        Next
        ProgressBar1.Visible = False

        ' The final request reuses the last block's buffer with a length of zero.
        InPut = UsbDataIO(23, 0, OutPut)
        If InPut Is Nothing OrElse InPut(1) <> 23 Then
            MsgBox("Send " & BrandProdCodeName & " Configuration Failed", vbOKOnly, "Error")
        Else
            CopyWorkingToStored()
        End If

    End Sub
    ''' <summary>
    ''' Control edits are copied to the working image before the dialog opens, so cancelling keeps
    ''' them. Choosing a file loads it, then refreshes the controls and the stored copy.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        Dim FileName1 As String
        Dim Pathname As String
        '**********************************************************
        '*       Save Current Data into Device Memory Table      *
        '**********************************************************
        TransferFormToDevMemImgWorking()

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
        ' Any result other than OK leaves every image and setting unchanged.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Pathname = Path.GetDirectoryName(OpenFileDialog1.FileName)
        FileName1 = Path.GetFileName(OpenFileDialog1.FileName)
        ' Choosing a folder other than the remembered one asks whether to make it the new default.
        ' Yes saves it under the executable-named registry key used at startup.
        If DataStoragePath <> Pathname Then
            If MsgBox("Data Storage location changed, Update Default location", vbYesNo, "Confirm") = vbYes Then
                DataStoragePath = (Path.GetDirectoryName(OpenFileDialog1.FileName)).ToString
                SaveSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName.CodeBase), "DataStorage", "Path", DataStoragePath)

            End If
            ' The folder is created only when Dir finds nothing in it.
            If Dir(Pathname & "\*.*") = "" Then MkDir(Pathname)
        End If


        ' After loading, the order matters: the working image goes to the controls first, then the
        ' stored copy is taken from it.
        GoLoadConfigurationData(Pathname, FileName1)

        TransferDevMemImgWorkingToForm()
        CopyWorkingToStored()
        ToolStripStatusLabel3.Text = FileName1
    End Sub

    ''' <summary>
    ''' Saves the current configuration to a .cfg file. Control values go to the working image and
    ''' the stored copy before the file is written.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        Dim FileName1 As String
        Dim PathName As String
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
        ' The overwrite prompt is on, but path and file existence checks are off, so a new file
        ' name or folder can be typed in.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        PathName = Path.GetDirectoryName(SaveFileDialog1.FileName)
        FileName1 = Path.GetFileName(SaveFileDialog1.FileName)
        ' This uses the same default-folder prompt as the open handler.
        If DataStoragePath <> PathName Then
            If MsgBox("Data Storage location changed, Update Default location", vbYesNo, "Confirm") = vbYes Then
                DataStoragePath = (Path.GetDirectoryName(SaveFileDialog1.FileName)).ToString
                SaveSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName.CodeBase), "DataStorage", "Path", DataStoragePath)

            End If
            ' The folder is created only when it is both empty to Dir and absent according to
            ' Directory.Exists.
            If Dir(PathName & "\*.*") = "" AndAlso Not Directory.Exists(PathName) Then MkDir(PathName)
        End If
        '**********************************************************
        '*       Save Current Data into Device Memory Table      *
        '**********************************************************
        TransferFormToDevMemImgWorking()

        ' The stored copy is refreshed before the file is written, so it matches what is being
        ' saved.
        CopyWorkingToStored()
        '**********************************************************
        '*                 Save to file                           *
        '**********************************************************
        GoSaveConfigurationData(PathName, FileName1)
        ToolStripStatusLabel3.Text = FileName1
    End Sub




    ''' <summary>
    ''' Control edits are captured first, then GoLoadDefaults writes the defaults over the working
    ''' image.
    ''' </summary>
    Private Sub LoadFactoryDefaultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadFactoryDefaultsToolStripMenuItem.Click
        '*************************************************************
        '*                Transfer any changes to working memory     *
        '*************************************************************
        TransferFormToDevMemImgWorking()
        '*************************************************************
        '*               Load Factory Defaults                       *
        '*                  Write Over Defaults                      *
        '*************************************************************
        GoLoadDefaults()
        ' The controls are refreshed from the defaulted image, and then the stored copy is matched
        ' to it.
        TransferDevMemImgWorkingToForm()
        CopyWorkingToStored()
    End Sub
#End Region

End Class
