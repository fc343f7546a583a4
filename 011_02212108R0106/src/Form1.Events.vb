' Runs the configurator window's lifecycle and keeps dependent controls enabled or disabled to
' match their checkboxes and radio buttons. On load, branding text comes from stored settings and
' the device path from the command line or a stored value. Defaults are then loaded, copied to the
' stored image and shown on the form, the device is registered, and if it is detected its
' configuration is read. Closing starts a selector program when it is found in the current
' directory, and once the form has closed, Shutdown runs. The min/max handler rebuilds five scale
' labels from a fixed-width string returned by FindBestBarText.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Form "

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GetSetting returns each default only when the key is absent, so stored branding
        ' overrides the title and menu text set below.
        Brand = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        BrandProdFamilyName = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM")
        BrandProdCodeName = GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM")
        BrandWebSite = GetSetting("DeviceSelector", "Brand", "WebSite", "www.meter-vendor.example")
        BrandPath = GetSetting("DeviceSelector", "Brand", "WorkingPath", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\" & "Dorderia")
        BrandInstallPath = GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath)
        Me.Text = Brand & " Shunt Meter (with Outputs) " & BrandProdFamilyName & " Configurator"
        APMToolStripMenuItem.Text = BrandProdFamilyName
        LoadToolStripMenuItem.Text = "&Read  Configuration From " & BrandProdFamilyName
        SaveToolStripMenuItem1.Text = "&Write  Configuration To " & BrandProdFamilyName
        AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " & BrandProdFamilyName & " Configurator"
        ToolStripStatusLabel1.Text = BrandProdFamilyName & " Status:"

        ' Dir returns "" when no file matches, so the icon is replaced only when Brand.ico exists
        ' in the install path.
        If Dir(BrandInstallPath & "\" & "Brand.ico", FileAttribute.Normal) <> "" Then
            Me.Icon = New Icon(BrandInstallPath & "\" & "Brand.Ico")
        End If

        Try
            ' Any failure here is displayed and then rethrown, which aborts the load.
            FrmMy = Me
        Catch ex As Exception
            DisplayException(Name, ex)
            Throw ' Error
        End Try

        ' Command() holds the raw command-line arguments, and an empty result means there is no
        ' device path. Cancel closes the form and ends the process. OK continues with the last
        ' stored HID path.
        If Command() = "" Then ' no command
            If MsgBox("Program started manually, " & BrandProdFamilyName & " functions disabled", MsgBoxStyle.OkCancel, "Warning") = MsgBoxResult.Cancel Then ' user abort
                Call Me.Close()
                End
            End If
            ApmDevicePathName = GetSetting("DeviceSelector", "Program", "Hid", "\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}")
        Else
            ' The whole argument string is used as the device path, with no splitting or trimming.
            ApmDevicePathName = Command()
        End If

        ' The executable's file name serves as the settings section, so a renamed executable reads
        ' a different setting. The default is the startup folder.
        DataStoragePath = GetSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", System.Windows.Forms.Application.StartupPath)
        OpenFileDialog1.FileName = ""

        ' Order matters here. Defaults fill the working image, and that image is copied to the
        ' stored image as a baseline and shown on the form before registration. Only a detected
        ' device causes its configuration to be read, which reuses the menu handler.
        GoLoadDefaults()
        CopyWorkingToStored()
        TransferDevMemImgWorkingToForm()
        RegisterMyApm()

        If ApmDeviceDetected Then Call LoadToolStripMenuItem_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Dir checks the relative name against the current directory, and Shell builds the path from
    ''' CurDir. Both therefore depend on the current directory, not the install path. With Wait set
    ''' to False, Shell returns at once.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim FullPath As String
        FullPath = "DeviceSelector.exe"

        If Dir(FullPath, FileAttribute.Normal) <> "" Then
            Shell(CurDir() & "\" & FullPath, AppWinStyle.NormalFocus, False, -1)
        End If

    End Sub

    ''' <summary>
    ''' Any exception from Shutdown is displayed and rethrown after the form has already closed.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        Try
            Shutdown()
        Catch ex As Exception
            DisplayException("frmMain_Closed", ex)
            Throw
        End Try

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Enabled = False
        Info.Visible = True
    End Sub

#End Region

#Region "enable disable"

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            Panel6.Enabled = True
        Else
            Panel6.Enabled = False
        End If

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            Panel7.Enabled = True
            Panel3.Enabled = True
        Else
            Panel7.Enabled = False
            Panel3.Enabled = False
        End If

    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged

        If CheckBox5.Checked = True Then
            Panel12.Enabled = True
            Panel1.Enabled = True
        Else
            Panel12.Enabled = False
            Panel1.Enabled = False
        End If

    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged

        If CheckBox6.Checked = True Then
            Panel13.Enabled = True
        Else
            Panel13.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' CheckBox8 matters only while CheckBox7 is checked. GroupBox15 and Label52 are enabled only
    ''' when CheckBox7 is checked and CheckBox8 is not, and unchecking CheckBox7 disables all three.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged

        If CheckBox7.Checked = True Then
            CheckBox8.Enabled = True
            If CheckBox8.Checked = False Then
                GroupBox15.Enabled = True
                Label52.Enabled = True
            Else
                GroupBox15.Enabled = False
                Label52.Enabled = False
            End If
        Else
            GroupBox15.Enabled = False
            Label52.Enabled = False
            CheckBox8.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Repeats the inner branch of CheckBox7_CheckedChanged without reading CheckBox7.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged

        If CheckBox8.Checked = False Then
            GroupBox15.Enabled = True
            Label52.Enabled = True
        Else
            GroupBox15.Enabled = False
            Label52.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' While the pointer is over the min/max inputs, GroupBox1 stretches from GroupBox2's top to
    ''' GroupBox20's bottom. Leaving shrinks it back to GroupBox2's height.
    ''' </summary>
    Private Sub TextBox1_2_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseEnter, TextBox1.MouseEnter, CheckBox10.MouseEnter, CheckBox9.MouseEnter

        GroupBox1.Height = GroupBox20.Top - GroupBox2.Top + GroupBox20.Height

    End Sub

    Private Sub TextBox1_2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseLeave, TextBox1.MouseLeave, CheckBox10.MouseLeave, CheckBox9.MouseLeave

        GroupBox1.Height = GroupBox2.Height

    End Sub

    Private Sub MinMaxChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged, CheckBox10.CheckedChanged, TextBox1.TextChanged, TextBox2.TextChanged

        Dim TextBar As String

        ' When CheckBox9 is checked, the labels are fixed and the text boxes are not read. With
        ' CheckBox10 the lower bound is implied, so TextBox1 is disabled. Without CheckBox10 the
        ' labels run from 100 down to 0 in steps of 25.
        If CheckBox9.Checked = True Then
            If CheckBox10.Checked = True Then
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
        Else
            If CheckBox10.Checked = True Then
                ' Blank boxes become "0". Other non-numeric text, such as a lone "-" or ".", reads
                ' as 0 through CDbl_Chk.
                If TextBox1.Text = "" Then TextBox1.Text = "0"
                If TextBox2.Text = "" Then TextBox2.Text = "0"
                ' With CheckBox10 checked the range is symmetric. TextBox2 = "20" passes 20 and
                ' -20, and TextBox1 is ignored and disabled.
                TextBar = FindBestBarText(CDbl_Chk(TextBox2.Text), -CDbl_Chk(TextBox2.Text))
                ' TextBar is fixed-width. Character 1 is a flag, characters 2 to 5 give the top
                ' label, and three-character fields start at 6, 9, 12 and 15. A flag of "X" shows
                ' Label76.
                MinMax1.Text = Mid(TextBar, 2, 4)
                MinMax2.Text = Mid(TextBar, 6, 3)
                MinMax3.Text = Mid(TextBar, 9, 3)
                MinMax4.Text = Mid(TextBar, 12, 3)
                MinMax5.Text = Mid(TextBar, 15, 3)
                If Mid(TextBar, 1, 1) = "X" Then
                    Label76.Visible = True
                Else
                    Label76.Visible = False
                End If
                TextBox1.Enabled = False
            Else
                ' Writing "0" into an empty box raises TextChanged, which re-enters this handler
                ' once with the filled value before the outer call continues.
                If TextBox1.Text = "" Then TextBox1.Text = "0"
                If TextBox2.Text = "" Then TextBox2.Text = "0"
                ' TextBox2 is passed first and TextBox1 second, both as typed.
                TextBar = FindBestBarText(CDbl_Chk(TextBox2.Text), CDbl_Chk(TextBox1.Text))
                MinMax1.Text = Mid(TextBar, 2, 4)
                MinMax2.Text = Mid(TextBar, 6, 3)
                MinMax3.Text = Mid(TextBar, 9, 3)
                MinMax4.Text = Mid(TextBar, 12, 3)
                MinMax5.Text = Mid(TextBar, 15, 3)
                If Mid(TextBar, 1, 1) = "X" Then
                    Label76.Visible = True
                Else
                    Label76.Visible = False
                End If
                TextBox1.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' RadioButton3 and RadioButton4 each act only when they become checked, and each sets the same
    ''' four controls to the opposite state.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged

        If RadioButton3.Checked = True Then
            Label7.Enabled = True
            TextBox4.Enabled = True
            Label6.Enabled = True
            TextBox3.Enabled = True
        End If

    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

        If RadioButton4.Checked = True Then
            Label7.Enabled = False
            TextBox4.Enabled = False
            Label6.Enabled = False
            TextBox3.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' RadioButton13 and RadioButton16 clear each other explicitly and each enables only its own
    ''' box. After either is checked, exactly one of TextBox16 and TextBox13 is editable.
    ''' </summary>
    Private Sub RadioButton13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton13.CheckedChanged

        If RadioButton13.Checked = True Then
            TextBox16.Enabled = True
            RadioButton16.Checked = False
            TextBox13.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' This handler does not test Checked, so it also runs when RadioButton14 is unchecked. TextDef
    ''' switches between "AMPS" and the space-padded "mV  ", so both stay four characters wide. Any
    ''' other text is left unchanged.
    ''' </summary>
    Private Sub RadioButton14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged

        Panel5.Enabled = False
        If TextDef.Text = "AMPS" Then
            TextDef.Text = "mV  "
        End If

    End Sub

    ''' <summary>
    ''' Mirrors RadioButton14_CheckedChanged in reverse, enabling Panel5 and switching "mV  " back
    ''' to "AMPS", again without testing Checked.
    ''' </summary>
    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged

        Panel5.Enabled = True
        If TextDef.Text = "mV  " Then
            TextDef.Text = "AMPS"
        End If

    End Sub

    Private Sub RadioButton16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged

        If RadioButton16.Checked = True Then
            TextBox13.Enabled = True
            RadioButton13.Checked = False
            TextBox16.Enabled = False
        End If

    End Sub

#End Region

End Class
