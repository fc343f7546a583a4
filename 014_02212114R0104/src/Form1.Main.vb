Imports System.IO
Imports _022121_14_R01_04.Functions
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    '                                           on form load it is read from the registry (If not found then get default from this app)
    '                                           on folder save it is writen to the registry

    ' The following are folder paths to common resources used by this app

    ''' <summary>
    ''' Handlers that test this flag do nothing until Form1_Load sets it.
    ''' </summary>
    Public Shared FormConstructionFinished As Boolean '  Set true atform Load complete (form members may be validated
    ''' <summary>
    ''' Working copy of the meter's settings memory, indices 0..511. It is filled from the form, the
    ''' device, a file or the defaults. CopyWorkingToStored and IsWorkingSameAsStored compare it
    ''' against the stored copy.
    ''' </summary>
    Public Shared DevMemImgWorking(511) As Byte '          Form device data linked-list to the MinMax function and USB Devices
    ''' <summary>The settings as last read, written or saved, which IsWorkingSameAsStored compares against.</summary>
    Public Shared DevMemImgStored(511) As Byte

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '  This code has 4 interfaces
        '  1 to the user, take care to make this seamless and simple
        '  2 to the device , the 12 byte report is 4 byte address plus up to 8 character data
        '  3 to the code is by named constants in the s_detect and s_send subs. Text may need to be changed
        '  4 to the registry to store and retreave user settings, format is Company name/ Section name keyname Value

        'Brand name
        Brand = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        ' The GetSetting defaults apply only when the registry holds no value for that key.
        BrandProdFamilyName = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM")
        BrandProdCodeName = GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM")
        BrandWebSite = GetSetting("DeviceSelector", "Brand", "WebSite", "www.meterbrand.example")
        ' By default, working files live under the all-users application data folder.
        BrandPath = GetSetting("DeviceSelector", "Brand", "WorkingPath", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Dorderia")   ' BrandPath is a string varible name
        BrandInstallPath = GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath)

        Text = Brand & " Micro Meter (with Outputs) " & BrandProdFamilyName & " Configurator"
        APMToolStripMenuItem.Text = BrandProdFamilyName
        LoadToolStripMenuItem.Text = "&Read  Configuration From " & BrandProdFamilyName
        SaveToolStripMenuItem1.Text = "&Write  Configuration To " & BrandProdFamilyName
        AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " & BrandProdFamilyName & " Configurator"
        ToolStripStatusLabel1.Text = BrandProdFamilyName & " Status:"

        ' Dir returns "" when the file is absent, and then the default icon is kept. Windows paths
        ' ignore case, so "Brand.ico" and "Brand.Ico" name the same file.
        If Dir(BrandInstallPath & "\Brand.ico") <> "" Then
            Me.Icon = New Icon(BrandInstallPath & "\Brand.Ico")
        End If
        Try
            ' Module code without its own form reference uses FrmMy, so it must point at this form
            ' before anything that calls such code.
            FrmMy = Me                                          ' Set the global frmMy to this form for subs that can not determine callers form always change this line when using this module
        Catch ex As Exception
            Functions.DisplayException(Name, ex)
            Throw
        End Try
        ' With no command-line argument the program runs stand-alone. Cancel ends the program. OK
        ' falls back to the device path last saved in the registry.
        If Command() = "" Then                                              ' if started manually and there is a cmd line paramater pop the warning 
            If MsgBox("Program started manually, " & BrandProdFamilyName & " functions disabled", vbOKCancel, "Warning") = vbCancel Then
                ' End follows Close so that nothing further in this Sub runs.
                Me.Close()
                End
            End If
            ApmDevicePathName = GetSetting("DeviceSelector", "Program", "Hid", "\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}")      ' Use last know device name if started in a stand alone mode
        Else                                                                        ' Else use the command line paramater as given
            ' The whole command line is taken as the device path.
            ApmDevicePathName = Command()
        End If
        DataStoragePath = GetSetting(Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", Application.StartupPath)
        OpenFileDialog1.FileName = ""                                       ' pre-set all need be non zero length
        ' This must be set before GoLoadDefaults. Handlers that test this flag (such as
        ' RadioButton15) then run while the defaults are pushed onto the form.
        FormConstructionFinished = True                                                     ' Flag set to prevent unwanted form events
        GoLoadDefaults()                                                                    ' Re-initialse all internal data to preset initial values
        ' Marking the defaults as stored stops them from counting as unsaved changes at the first
        ' Exit or Open.
        CopyWorkingToStored()                                                           ' since the ScaledLinear are not in the interface this is required
        TransferDevMemImgWorkingToForm()
        ' Registration must come before the next line, because the automatic read only runs when
        ' ApmDeviceDetected is already set.
        RegisterMyApm()                                                ' add a routine to specifically handle this devuce here
        If ApmDeviceDetected Then LoadToolStripMenuItem_Click(sender, e)    ' Initial load if APM is connected (else try the use the menu item to load)
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Reactivate the APM Launcher form
        Dim TestFil As String
        TestFil = "DeviceSelector.exe"
        ' The relative name is looked up in the current working directory, not the install folder.
        If Dir(TestFil) <> "" Then Shell(CurDir() & "\" & TestFil, AppWinStyle.NormalFocus)           ' restart the launcher app if it is present
    End Sub
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' A failure here is shown to the user and then rethrown, so it is not swallowed.
            Shutdown()                                  ' Shutdown + and -
        Catch ex As Exception
            DisplayException("frmMain_Closed", ex)
            Throw
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This form stays disabled until something sets Enabled back to True.
        Me.Enabled = False
        Info.Visible = True  'show the info form
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Panel6.Enabled = True
        Else
            Panel6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Panel7 and Panel3 are always enabled and disabled together.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            Panel7.Enabled = True
            Panel3.Enabled = True
        Else
            Panel7.Enabled = False
            Panel3.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Panel12 and Panel1 are always enabled and disabled together.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            Panel12.Enabled = True
            Panel1.Enabled = True
        Else
            Panel12.Enabled = False
            Panel1.Enabled = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            Panel13.Enabled = True
        Else
            Panel13.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' GroupBox15 and Label52 are enabled only when CheckBox7 is checked and CheckBox8 is not. When
    ''' CheckBox8 is greyed out it keeps its checked state.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox8.Enabled = True
            If CheckBox8.Checked Then
                GroupBox15.Enabled = False
                Label52.Enabled = False
            Else
                GroupBox15.Enabled = True
                Label52.Enabled = True
            End If
        Else
            GroupBox15.Enabled = False
            Label52.Enabled = False
            CheckBox8.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' This repeats the inner test of CheckBox7_CheckedChanged and must agree with it.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            GroupBox15.Enabled = False
            Label52.Enabled = False
        Else
            GroupBox15.Enabled = True
            Label52.Enabled = True
        End If
    End Sub

    Private Sub TextBox1_2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseEnter, TextBox1.MouseEnter, CheckBox10.MouseEnter, CheckBox9.MouseEnter
        ' On hover, GroupBox1 stretches from GroupBox2's top to GroupBox20's bottom. With
        ' GroupBox2.Top = 10, GroupBox20.Top = 200 and GroupBox20.Height = 80, the height becomes
        ' 270.
        GroupBox1.Height = GroupBox20.Top - GroupBox2.Top + GroupBox20.Height
    End Sub
    Private Sub TextBox1_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseLeave, TextBox1.MouseLeave, CheckBox10.MouseLeave, CheckBox9.MouseLeave
        ' On leave, it shrinks back to GroupBox2's height.
        GroupBox1.Height = GroupBox2.Height
    End Sub
    Private Sub MinMaxChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged, TextBox1.TextChanged, CheckBox10.CheckedChanged, CheckBox9.CheckedChanged
        Dim Temp_String2 As String
        ' Intelligent scale uses fixed percentage labels, so the limits entered do not affect the
        ' labels.
        If CheckBox9.Checked Then           ' Setup Intelligent Scale
            ' In this mode the lower end mirrors the upper, so TextBox1 plays no part and is
            ' disabled.
            If CheckBox10.Checked Then   '   xxxx  50%  0% -50% yyyy   when bar upper is negative
                MinMax1.Text = "100 "
                MinMax2.Text = " 50"
                MinMax3.Text = "  0"
                MinMax4.Text = "-50"
                MinMax5.Text = "100"
                Label76.Visible = False
                TextBox1.Enabled = False
            Else
                MinMax1.Text = "100 "
                MinMax2.Text = " 75"
                MinMax3.Text = " 50"
                MinMax4.Text = " 25"
                MinMax5.Text = "0  "
                Label76.Visible = False
                TextBox1.Enabled = True
            End If
        Else                                '   Setup Best Fit Scale
            If CheckBox10.Checked Then       '  xxx 50% 0% -50% Yyy    when bar upper is negative
                ' A symmetric range is built from TextBox2 alone: 40 is passed as 40 and -40.
                ' TextBox1 is therefore disabled in this mode.
                Temp_String2 = FindBestBarText(CDbl_Chk(TextBox2.Text), -CDbl_Chk(TextBox2.Text))
                ' FindBestBarText returns a fixed layout. Char 1 is "X" to show Label76. Chars 2-5
                ' are the top label, and 6-8, 9-11, 12-14 and 15-17 are the lower four. A shorter
                ' result gives shorter or empty labels rather than an error.
                MinMax1.Text = Mid(Temp_String2, 2, 4)
                MinMax2.Text = Mid(Temp_String2, 6, 3)
                MinMax3.Text = Mid(Temp_String2, 9, 3)
                MinMax4.Text = Mid(Temp_String2, 12, 3)
                MinMax5.Text = Mid(Temp_String2, 15, 3)
                If Mid(Temp_String2, 1, 1) = "X" Then
                    Label76.Visible = True
                Else
                    Label76.Visible = False
                End If
                TextBox1.Enabled = False
            Else                             '  xxxx 50% 0% Yyyy      when bar upper is positive
                Temp_String2 = FindBestBarText(CDbl_Chk(TextBox2.Text), CDbl_Chk(TextBox1.Text))
                MinMax1.Text = Mid(Temp_String2, 2, 4)
                MinMax2.Text = Mid(Temp_String2, 6, 3)
                MinMax3.Text = Mid(Temp_String2, 9, 3)
                MinMax4.Text = Mid(Temp_String2, 12, 3)
                MinMax5.Text = Mid(Temp_String2, 15, 3)
                If Mid(Temp_String2, 1, 1) = "X" Then
                    Label76.Visible = True
                Else
                    Label76.Visible = False
                End If
                TextBox1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' This also fires for the button being unchecked, so each state is tested on its own rather
    ''' than trusting the sender. CheckBox11 chooses between RGB colour output and relay output.
    ''' </summary>
    Private Sub RadioButton_Alarm1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton27.CheckedChanged, RadioButton31.CheckedChanged, RadioButton32.CheckedChanged, RadioButton33.CheckedChanged, CheckBox11.CheckedChanged
        If CheckBox11.Checked Then             '                 Setup RGB
            Panel8.Visible = False                      ' False hides relay on/off text box Panel
            Panel11.Visible = True                      ' True shows three RGB colors for bar & text
            Panel4.Visible = False                      'False hides on/off Panel (Alarm 1) in groupbox2In

            If RadioButton33.Checked Then  ' Active above
                Label80.Text = "Active above"
                Label81.Text = "Inactive below"
                Label82.Visible = False
                Label83.Visible = False
                TextBox17.Visible = False
                TextBox18.Visible = False
            End If
            If RadioButton32.Checked Then  ' Active below
                Label80.Text = "Inactive above"
                Label81.Text = "Active below"
                Label82.Visible = False
                Label83.Visible = False
                TextBox17.Visible = False
                TextBox18.Visible = False
            End If
            ' Between and outside need two thresholds, so the second value boxes are shown. Above
            ' and below need only one.
            If RadioButton31.Checked Then  ' Active between
                Label80.Text = "Inactive above"
                Label81.Text = "Active between"
                Label82.Text = "and"
                Label83.Text = "Inactive below"
                Label82.Visible = True
                Label83.Visible = True
                TextBox17.Visible = True
                TextBox18.Visible = True
            End If
            If RadioButton27.Checked Then  ' Active outside
                Label80.Text = "Active above"
                Label81.Text = "Inactive between"
                Label82.Text = "and"
                Label83.Text = "Active below"
                Label82.Visible = True
                Label83.Visible = True
                TextBox17.Visible = True
                TextBox18.Visible = True
            End If
        Else                                        '           Setup Relay
            Panel11.Visible = False                     'Hides RGB Panel
            Panel8.Visible = True                        'Shows the  on/off text box Panel 
            Panel4.Visible = True                       'Shows on/off Panel (Alarm 1) in groupbox2In
            ' In relay mode only Label18 and TextBox5 change. The RGB labels keep their last text
            ' while hidden.
            If RadioButton27.Checked Then  ' Active outside
                Label18.Visible = True
                TextBox5.Visible = True
            End If
            If RadioButton31.Checked Then  ' Active between
                Label18.Visible = True
                TextBox5.Visible = True
            End If
            If RadioButton32.Checked Then  ' Active below
                Label18.Visible = False
                TextBox5.Visible = False
            End If
            If RadioButton33.Checked Then  ' Active above
                Label18.Visible = False
                TextBox5.Visible = False
            End If

        End If
    End Sub

    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This skips validation until the form load has set the flag.
        If FormConstructionFinished Then
            ValidateAndShowLinear()
        End If
    End Sub


    ''' <summary>
    ''' RadioButton19 and RadioButton20 are exclusive. Only the newly checked button acts, so the
    ''' groups are switched once per change.
    ''' </summary>
    Private Sub RadioButton19_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged
        If RadioButton19.Checked Then
            GroupBox8.Enabled = False   ' Digital Mode Inputs
            GroupBox9.Enabled = True      'Linear Mode Inputs
        End If
    End Sub

    Private Sub RadioButton20_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
        If RadioButton20.Checked Then
            GroupBox8.Enabled = True
            GroupBox9.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Modes 34 and 35 show the extra value box TextBox7, while 36 and 37 hide it.
    ''' </summary>
    Private Sub RadioButton34_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton34.CheckedChanged
        If RadioButton34.Checked Then
            Label35.Visible = True
            TextBox7.Visible = True
        End If
    End Sub

    Private Sub RadioButton35_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton35.CheckedChanged
        If RadioButton35.Checked Then
            Label35.Visible = True
            TextBox7.Visible = True
        End If
    End Sub

    Private Sub RadioButton36_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton36.CheckedChanged
        If RadioButton36.Checked Then
            Label35.Visible = False
            TextBox7.Visible = False
        End If
    End Sub

    Private Sub RadioButton37_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton37.CheckedChanged
        If RadioButton37.Checked Then
            Label35.Visible = False
            TextBox7.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' RadioButton49 and RadioButton50 switch GroupBox10 and GroupBox11 the same way.
    ''' </summary>
    Private Sub RadioButton49_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton49.CheckedChanged
        If RadioButton49.Checked Then
            GroupBox11.Enabled = False
            GroupBox10.Enabled = True
        End If
    End Sub

    Private Sub RadioButton50_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton50.CheckedChanged
        If RadioButton50.Checked Then
            GroupBox11.Enabled = True
            GroupBox10.Enabled = False
        End If
    End Sub
    Private Sub AllTrackBars_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll, TrackBar2.Scroll, TrackBar3.Scroll, TrackBar5.Scroll, TrackBar4.Scroll, TrackBar6.Scroll, TrackBar7.Scroll, TrackBar9.Scroll, TrackBar8.Scroll
        UpdateScrollBarValues()
    End Sub
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll    'Making it a seperate sub best way to update textbox10 to match Trackbar10
        UpdateSTrack_ScaleValues()
    End Sub
    Private Sub AboutDorderiaConfiguratorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutDorderiaConfiguratorToolStripMenuItem1.Click
        Me.Enabled = False                          ' Disable this form
        Info.Visible = True                         ' Show the info form
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        TransferFormToDevMemImgWorking()
        ' OrElse asks the question only when the working image differs from the stored one. Any
        ' answer except Cancel exits.
        If IsWorkingSameAsStored() OrElse MsgBox("Changes have been made, Exit?", MsgBoxStyle.OkCancel, "Confirm") <> MsgBoxResult.Cancel Then Close()
    End Sub

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click        ' show the options form
        Dim k As Byte               'in a device data linked list (in steps of 32)    
        ' Block addresses 0..480 always fit: m is 0 or 1, and t is 0..224.
        Dim t As Byte               'in a device data linked list element pt1         
        Dim m As Byte               'in a device data linked list element pt2         
        Dim g As Integer            'in a device data linked list element (normal)    
        Dim errors As Boolean       'in a device data linked list element (normal)    
        Dim Rx_Ary() As Byte
        ' Declared 0 To 64. Reads use indices 0..2, and block writes use 0..34 (3 header bytes
        ' plus 32 data bytes).
        Dim Tx_Ary(64) As Byte
        ' Declared 0 To 512, but only indices 0..511 are filled or copied.
        Dim DevMemImg(512) As Byte
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName & " unit not connected, Configuration data not loaded", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        ' The form is captured into the working image before reading. This means a failed read
        ' leaves the image matching the screen.
        TransferFormToDevMemImgWorking()             'Update DevMemImgWorking  with current data on the form
        errors = False
        ' The 512-byte settings memory is read in 16 blocks of 32 bytes. Each block address is
        ' split into a high byte m and a low byte t. For example, g = 480 gives m = 1 and t = 224,
        ' and g = 64 gives m = 0 and t = 64.
        For g = 0 To 511 Step 32                                     'step through the device memory
            m = Int(g / 256)                                        ' convert long adr to 2 bytes
            t = g - (m * 256)                                                                        'and store
            Tx_Ary(0) = 32                                          ' load Instruction
            Tx_Ary(1) = t                                           '   + Address
            Tx_Ary(2) = m                                           '
            ' Only the first three bytes of Tx_Ary are filled here: 32 and the two address bytes.
            ' The counts passed to UsbDataIO match what is filled in each case: 3 for a read, 35
            ' for a block write and 0 for the final save.
            Rx_Ary = UsbDataIO(22, 3, Tx_Ary)
            If Rx_Ary Is Nothing Then
                errors = True
            ElseIf Rx_Ary.Length <= 32 Then
                errors = True
            Else
                ' The detect flag is tested again for every block. If it has been cleared while
                ' the reads are running, that block counts as failed.
                If ApmDeviceDetected Then
                    For k = 0 To 31
                        ' The block data starts at offset 2 of the reply. For g = 64, reply bytes
                        ' 2..33 land in DevMemImg(64..95).
                        DevMemImg(k + g) = Rx_Ary(k + 2)
                    Next k
                Else
                    errors = True
                End If
            End If
        Next
        ' The read is all or nothing. The working image is replaced only when all 16 blocks came
        ' back. After any failure the working image still holds what was on the form, because it
        ' was captured at the start.
        If Not errors Then
            For g = 0 To 511
                DevMemImgWorking(g) = DevMemImg(g)
            Next
            CopyWorkingToStored()                                                   ' set flag no update required
            TransferDevMemImgWorkingToForm()
        Else
            MsgBox("Load " & BrandProdCodeName & " Configuration Failed", MsgBoxStyle.OkOnly, "Error")
        End If

    End Sub
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        Dim ReturnVal As Byte
        Dim k As Byte           'in a device data linked list (in steps of 32)    
        Dim t As Byte           'in a device data linked list element pt1         
        Dim m As Byte           'in a device data linked list element pt2         
        Dim g As Integer        'in a device data linked list element (normal)    
        Dim Rx_Ary() As Byte
        Dim Tx_Ary(64) As Byte
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName & " unit not connected, Configuration data not loaded", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        ' The form is captured before the confirm box, so the bytes written are exactly what is on
        ' screen at that moment.
        TransferFormToDevMemImgWorking()                                                   ' MemImg is data to write
        ReturnVal = MsgBox("Confirm Overwrite configuration data in the " & BrandProdCodeName, MsgBoxStyle.OkCancel, "Confirm")
        If ReturnVal <> MsgBoxResult.Cancel Then
            For g = 0 To 511 Step 32                                     'step through the device memory
                m = Int(g / 256)                                        ' convert long adr to 2 bytes
                t = g - (m * 256)                                                                        'and store
                Tx_Ary(0) = 32
                Tx_Ary(1) = t
                Tx_Ary(2) = m
                For k = 0 To 31
                    ' The 32 data bytes follow the 3 header bytes. For g = 32, Tx_Ary(3..34) =
                    ' DevMemImgWorking(32..63).
                    Tx_Ary(k + 3) = DevMemImgWorking(k + g)
                Next
                ' The replies to the block writes are not examined. Success of the whole write is
                ' decided only by the reply to command 23 below.
                Rx_Ary = UsbDataIO(21, 35, Tx_Ary)
            Next
            Rx_Ary = UsbDataIO(23, 0, Tx_Ary)                                             'Stop_And_Save 
            ' The device must echo command 23 in the second reply byte for the write to count as
            ' done.
            If Rx_Ary Is Nothing OrElse Rx_Ary(1) <> 23 Then
                MsgBox("Send " & BrandProdCodeName & " Configuration Failed", MsgBoxStyle.OkOnly, "Error")
            Else
                ' Stored is updated only after the device confirms the save. If the save is not
                ' confirmed, the image still reads as changed, and Exit or Open will still ask
                ' before losing it.
                CopyWorkingToStored()                                                           ' Because of stop and save algorithm
            End If
        End If
        Exit Sub
    End Sub
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Dim TestFilNam As String, TestFilPath As String
        TransferFormToDevMemImgWorking()
        ' The form is captured just before this test, so the comparison covers unsaved edits on
        ' screen.
        If IsWorkingSameAsStored() OrElse MsgBox("Changes have been made, Overwrite?", MsgBoxStyle.OkCancel, "Confirm") <> MsgBoxResult.Cancel Then
            OpenFileDialog1.InitialDirectory = DataStoragePath
            OpenFileDialog1.Filter = "Configuration files (*.cfg)|*.cfg"
            OpenFileDialog1.CheckFileExists = True
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.DefaultExt = ".cfg"
            OpenFileDialog1.AddExtension = True
            OpenFileDialog1.DereferenceLinks = True
            OpenFileDialog1.SupportMultiDottedExtensions = True
            OpenFileDialog1.ValidateNames = True
            OpenFileDialog1.RestoreDirectory = True                                   'User chooses to return the cwd after each file dialog
            OpenFileDialog1.Multiselect = False
            If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then       ' Pop up  open folder browser
                TestFilPath = Path.GetDirectoryName(OpenFileDialog1.FileName)
                TestFilNam = Path.GetFileName(OpenFileDialog1.FileName)
                ' Choosing a file in another folder offers to make that folder the new default.
                ' The file is loaded either way.
                If DataStoragePath <> TestFilPath Then          ' Has the user changed the stored location
                    If MsgBoxResult.Yes = MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") Then
                        DataStoragePath = TestFilPath                 ' Set the new default path
                        SaveSetting(Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
                    End If
                    If Dir(TestFilPath & "\*.*") = "" Then  ' Make the folder if there is not legal folder name there
                        MkDir(TestFilPath)
                    End If
                End If
                ' The order matters: the file is loaded into the working image, then shown, then
                ' marked as stored so it does not count as changed.
                GoLoadConfigurationData(TestFilPath, TestFilNam)            ' Load everthing in the file 
                TransferDevMemImgWorkingToForm()                            ' and refresh the form
                CopyWorkingToStored()
            End If
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim TestFilNam As String, TestFilPath As String

        SaveFileDialog1.InitialDirectory = DataStoragePath         ' find out where we left off SaveFileDialog1
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Filter = "Configuration files (*.cfg)|*.cfg"
        SaveFileDialog1.DefaultExt = ".cfg"
        SaveFileDialog1.AddExtension = True
        ' Typed paths are not checked to exist, so a missing folder may be created below before
        ' saving.
        SaveFileDialog1.CheckPathExists = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.DereferenceLinks = True
        SaveFileDialog1.SupportMultiDottedExtensions = True
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.RestoreDirectory = True                              'User chooses to return the cwd after each file dialog
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then       ' Pop up  open folder browser
            TestFilPath = Path.GetDirectoryName(SaveFileDialog1.FileName)
            TestFilNam = Path.GetFileName(SaveFileDialog1.FileName)
            If DataStoragePath <> TestFilPath Then          ' Has the user changed the stored location
                If MsgBoxResult.Yes = MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") Then
                    DataStoragePath = TestFilPath                 ' Set the new default path
                    SaveSetting(Path.GetFileName(Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
                End If
                If Not Directory.Exists(TestFilPath) Then  ' Make the folder if there is not legal folder name there
                    MkDir(TestFilPath)
                End If
            End If
            ' The form is captured into the working image and marked stored before the file is
            ' written.
            TransferFormToDevMemImgWorking()
            CopyWorkingToStored()
            GoSaveConfigurationData(TestFilPath, TestFilNam)                        ' The data is already in the linked list just save a file 
        End If

    End Sub
    Private Sub LoadFactoryDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFactoryDefaultsToolStripMenuItem.Click
        ' The form is captured first so the change test sees the current edits before defaults
        ' overwrite them.
        TransferFormToDevMemImgWorking()
        If IsWorkingSameAsStored() OrElse MsgBox("Changes have been made, Overwrite?", MsgBoxStyle.OkCancel, "Confirm") <> MsgBoxResult.Cancel Then
            GoLoadDefaults()
            TransferDevMemImgWorkingToForm()
            CopyWorkingToStored()
        End If
    End Sub
    Private Sub TextDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextDef.Click, TextDefBut.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        ' The editor gets the label to write back to and the text it offers as the default.
        EditMess.EditInit(TextDef, ReturnDefaulttext())
    End Sub
    Private Sub TextOp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextOp1.Click, TextOp1But.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextOp1, "AL 1")
    End Sub
    Private Sub TextOp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextOp2.Click, TextOp2But.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextOp2, "AL 2")
    End Sub
    ''' <summary>
    ''' All four unit labels copy TextDef only. Changes to TextOp1 or TextOp2 re-run this without
    ''' affecting them.
    ''' </summary>
    Private Sub TextDef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextDef.TextChanged, TextOp1.TextChanged, TextOp2.TextChanged
        UpdateWorkingUnits()
    End Sub
    Protected Overrides Sub WndProc(ByRef m As Message)                     ' called for all USB change events 
        ' Listen for operating system messages.
        Try
            Select Case m.Msg
                ' WM_DEVICECHANGE arrives for USB connect and removal. It is handled before the
                ' base call so the device state is current.
                Case WM_DEVICECHANGE
                    OnDeviceChange(m)                                                                         'When a device is connected, disconnected 
            End Select
            ' Every message, including device changes, still goes to the base class so normal
            ' window handling continues.
            MyBase.WndProc(m)
        Catch ex As Exception
            DisplayException(Name, ex)
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' This runs AccessForm on the thread that owns this form. Invoke waits until AccessForm has
    ''' finished.
    ''' </summary>
    Sub MyMarshalToForm(ByVal action As String, ByVal textToDisplay As String)  ' pass action to AccessForm with any text
        ' Order matters: the elements are passed as AccessForm's arguments, action first and then
        ' the text.
        Dim Parameters(1) As Object
        Parameters(0) = action
        Parameters(1) = textToDisplay
        ' Execute AccessForm: sends this text and  action back to this form
        Dim workerDelegate As New MarshalToForm(AddressOf AccessForm)
        Me.Invoke(workerDelegate, Parameters)
        '  See AccessForm for how actions are processed
    End Sub
    Sub UpdateWorkingUnits() ' change working table from 1000's code
        Me.Label37.Text = TextDef.Text
        Me.Label38.Text = TextDef.Text
        Me.Label39.Text = TextDef.Text
        Me.Label40.Text = TextDef.Text
    End Sub


End Class
