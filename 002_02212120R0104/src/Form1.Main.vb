' Sets up and runs the main configuration window for a device reached over USB HID. On load it
' reads branding and paths from the VB settings store, builds the admin or user layout, takes the
' device path from the command line or a saved setting, and seeds the form with defaults. Edits
' pass between the form controls and the 512-byte DevMemImgWorking image through
' TransferFormToDevMemImgWorking and TransferDevMemImgWorkingToForm. CopyWorkingToStored sets the
' baseline that IsWorkingSameAsStored compares against before any discard. The image is read from
' and written to the device in 32-byte pages through UsbDataIO, or moved to and from .cfg files,
' and the other handlers enable or show control groups as their options change.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here: the brand values must be read before the captions below use them, and
    ''' FormConstructionFinished is set only after the layout is built. Each GetSetting returns its
    ''' given default when the key is absent, so a machine with no saved settings still starts.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Brand = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        BrandProdFamilyName = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM")
        BrandProdCodeName = GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM")
        BrandWebSite = GetSetting("DeviceSelector", "Brand", "WebSite", "www.ZalroRen.com")
        BrandPath = GetSetting("DeviceSelector", "Brand", "WorkingPath", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Dorderia")
        BrandInstallPath = GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath)
        ' The default is CStr(False), so the user layout is chosen unless a stored value converts
        ' to True; a stored string that CBool cannot convert throws here.
        BrandAdmin = CBool(GetSetting("DeviceSelector", "Brand", "Admin", CStr(False)))

        ' InitialMode is True only while the layout call runs and is reset straight after it.
        InitialMode = True
        If BrandAdmin Then
            ShowAdminWindows()
        Else
            ShowUserWindows()
        End If

        InitialMode = False
        ' Title, menu and status captions are all built from BrandProdFamilyName, so changing that
        ' setting relabels the whole window.
        Me.Text = "FlowVis " + BrandProdFamilyName + " Configurator"
        APMToolStripMenuItem.Text = BrandProdFamilyName
        LoadToolStripMenuItem.Text = "&Read  Configuration From " + BrandProdFamilyName
        SaveToolStripMenuItem1.Text = "&Write  Configuration To " + BrandProdFamilyName
        AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About " + BrandProdFamilyName + " Configurator"
        ToolStripStatusLabel1.Text = BrandProdFamilyName + " Status:"


        ' Dir returns an empty string when the file does not exist, so the default form icon is
        ' kept unless the install folder holds the icon file.
        If (Dir(BrandInstallPath + "\Brand.ico")) <> "" Then
            Me.Icon = New Drawing.Icon(BrandInstallPath + "\Brand.Ico")
        End If

        Try
            FrmMy = Me

        Catch ex As Exception
            DisplayException(Name, ex)
            Throw
        End Try

        ' Command() returns the raw command line. When it is empty, no device path was passed. The
        ' user can cancel, which closes the form and ends the process at once, or continue with
        ' the saved device path.
        If (Command() = "") Then
            If MsgBox("Program started manually, " + BrandProdFamilyName + " functions disabled", vbOKCancel, "Warning") = vbCancel Then
                Close()
                End
            End If
            ' The path comes from the Program/Hid setting; the literal is used only when that
            ' setting has never been saved.
            ApmDevicePathName = GetSetting("DeviceSelector", "Program", "Hid", "\\?\hid#vid_04d8&pid_003f&mi_01#8&392214b3&0&0000#{4d1e55b2-f16f-11cf-88cb-001111000030}")
        Else
            ' The whole command line, unsplit, is taken as the device path.
            ApmDevicePathName = Command()

        End If
        ' This setting is keyed by the executable's file name rather than the DeviceSelector
        ' section, and it falls back to the startup folder. Open and Save write the same key when
        ' the user accepts a new folder.
        DataStoragePath = GetSetting(Path.GetFileName([System].Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", Application.StartupPath)
        OpenFileDialog1.FileName() = ""

        ' Once this flag is set, handlers guarded by FormConstructionFinished run, including while
        ' the defaults below are pushed into the controls.
        FormConstructionFinished = True

        ' Defaults go into the working image and are copied to the stored baseline before they
        ' reach the form, so a fresh start reports no unsaved changes. A detected device then
        ' overwrites them with its own configuration.
        GoLoadDefaults()
        CopyWorkingToStored()
        TransferDevMemImgWorkingToForm()
        RegisterMyApm()

        If ApmDeviceDetected Then
            LoadToolStripMenuItem_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' When the form closes, the executable named in strCmdText is launched from the current
    ''' directory if Dir finds it there. With Wait set to False, Shell returns without waiting for
    ''' it.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim strCmdText As String
        strCmdText = "DeviceSelector.exe" ' getapplication name
        If (Dir(strCmdText)) <> "" Then
            Shell(CurDir() & "\" & strCmdText, vbNormalFocus, False, -1)
        End If
    End Sub
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try
            ' Any exception from Shutdown is shown and then rethrown, so a close failure is not
            ' silently lost.
            Shutdown()
            Exit Sub
        Catch ex As Exception
            DisplayException("frmMain_Closed", ex)
            Throw
        End Try
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Enabled = False
        Info.Visible = True
    End Sub

    ''' <summary>
    ''' While a feature checkbox is checked, its dependent panels are enabled; when it is unchecked
    ''' they are disabled but keep their values. The handlers for CheckBox2, CheckBox5 and CheckBox6
    ''' follow the same pattern.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            Panel6.Enabled = True
        Else
            Panel6.Enabled = False
        End If
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            Panel7.Enabled = True
            Panel3.Enabled = True
        Else
            Panel7.Enabled = False
            Panel3.Enabled = False
        End If
    End Sub
    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked Then
            Panel12.Enabled = True
            Panel1.Enabled = True
        Else
            Panel12.Enabled = False
            Panel1.Enabled = False
        End If
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked Then
            Panel13.Enabled = True
        Else
            Panel13.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' GroupBox15 and Label52 are enabled only when CheckBox7 is checked and CheckBox8 is not. For
    ''' example, 7 checked with 8 checked disables them, and 7 unchecked disables them along with
    ''' CheckBox8 itself.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            CheckBox8.Enabled = True

            If CheckBox8.Checked <> True Then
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
    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        ' This repeats the inner branch of the CheckBox7 handler. CheckBox8 can be clicked only
        ' while CheckBox7 is checked, because that handler disables it otherwise.
        If CheckBox8.Checked <> True Then
            GroupBox15.Enabled = True
            Label52.Enabled = True
        Else
            GroupBox15.Enabled = False
            Label52.Enabled = False
        End If
    End Sub
    Private Sub TextBox1_2_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.MouseEnter, TextBox2.MouseEnter, CheckBox9.MouseEnter, CheckBox10.MouseEnter
        ' On hover, GroupBox1 grows to reach the bottom of GroupBox19, measured from the top of
        ' GroupBox2. For example, GroupBox2.Top 10, GroupBox19.Top 100 and Height 40 give a height
        ' of 130. Leaving the controls restores it to GroupBox2's height.
        GroupBox1.Height = GroupBox19.Top - GroupBox2.Top + GroupBox19.Height
    End Sub
    Private Sub TextBox1_2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.MouseLeave, TextBox2.MouseLeave, CheckBox9.MouseLeave, CheckBox10.MouseLeave
        GroupBox1.Height = GroupBox2.Height
    End Sub

    ''' <summary>
    ''' Refreshes the five bar-scale labels whenever the range text or the CheckBox9 (fixed) and
    ''' CheckBox10 (percent) options change. Fixed modes use literal labels. Autoscale asks
    ''' FindBestBarText for them, and the percent modes disable TextBox1 because it is not used
    ''' there.
    ''' </summary>
    Private Sub MinMaxChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, TextBox2.TextChanged, CheckBox9.CheckedChanged, CheckBox10.CheckedChanged
        If CheckBox9.Checked Then ' Fixed
            If CheckBox10.Checked Then 'Percent
                MinMax1.Text = "100 "
                MinMax2.Text = " 50"
                MinMax3.Text = "  0"
                MinMax4.Text = "-50"
                MinMax5.Text = "100"
                Label76.Visible = False
                TextBox1.Enabled = False
            Else ' Non Percent
                MinMax1.Text = "100 "
                MinMax2.Text = " 75"
                MinMax3.Text = " 50"
                MinMax4.Text = " 25"
                MinMax5.Text = "0  "
                Label76.Visible = False
                TextBox1.Enabled = True
            End If
        Else ' AutoScale
            If CheckBox10.Checked Then  ' Percent
                ' In percent autoscale the range is symmetric: TextBox2's value and its negation.
                ' The result is split by position: character 1 is a flag that shows Label76 when
                ' it is "X", characters 2–5 give the first label, and 3-character fields start at
                ' 6, 9, 12 and 15, so 17 characters fill every label.
                Dim MinMax As String = FindBestBarText(CDbl_Chk(TextBox2.Text), -CDbl_Chk(TextBox2.Text))
                MinMax1.Text = Mid(MinMax, 2, 4)
                MinMax2.Text = Mid(MinMax, 6, 3)
                MinMax3.Text = Mid(MinMax, 9, 3)
                MinMax4.Text = Mid(MinMax, 12, 3)
                MinMax5.Text = Mid(MinMax, 15, 3)
                If Mid(MinMax, 1, 1) = "X" Then
                    Label76.Visible = True
                Else
                    Label76.Visible = False
                End If
                TextBox1.Enabled = False
            Else
                ' Non-percent autoscale passes TextBox2 and TextBox1 as entered and slices the
                ' result the same way as the percent branch.
                Dim MinMax As String = FindBestBarText(CDbl_Chk(TextBox2.Text), CDbl_Chk(TextBox1.Text))
                MinMax1.Text = Mid(MinMax, 2, 4)
                MinMax2.Text = Mid(MinMax, 6, 3)
                MinMax3.Text = Mid(MinMax, 9, 3)
                MinMax4.Text = Mid(MinMax, 12, 3)
                MinMax5.Text = Mid(MinMax, 15, 3)
                If Mid(MinMax, 1, 1) = "X" Then
                    Label76.Visible = True
                Else
                    Label76.Visible = False
                End If
                TextBox1.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' CheckBox11 switches between Panel11, with threshold captions worded for the chosen mode, and
    ''' Panels 8 and 4. RadioButton33 and RadioButton32 are single-threshold modes (active above /
    ''' active below). RadioButton31 and RadioButton27 are band modes that show the second threshold
    ''' fields TextBox17 and TextBox18.
    ''' </summary>
    Private Sub RadioButton_Alarm1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged, RadioButton33.CheckedChanged, RadioButton32.CheckedChanged, RadioButton31.CheckedChanged, RadioButton27.CheckedChanged
        If CheckBox11.Checked Then
            Panel8.Visible = False
            Panel11.Visible = True
            Panel4.Visible = False
            If RadioButton33.Checked Then
                Label80.Text = "Active above"
                Label81.Text = "Inactive below"
                Label82.Visible = False
                Label83.Visible = False
                TextBox17.Visible = False
                TextBox18.Visible = False
            End If
            If RadioButton32.Checked Then
                Label80.Text = "Inactive above"
                Label81.Text = "Active below"
                Label82.Visible = False
                Label83.Visible = False
                TextBox17.Visible = False
                TextBox18.Visible = False
            End If
            If RadioButton31.Checked Then
                Label80.Text = "Inactive above"
                Label81.Text = "Active between"
                Label82.Text = "and"
                Label83.Text = "Inactive below"
                Label82.Visible = True
                Label83.Visible = True
                TextBox17.Visible = True
                TextBox18.Visible = True
            End If
            If RadioButton27.Checked Then
                Label80.Text = "Active above"
                Label81.Text = "Inactive between"
                Label82.Text = "and"
                Label83.Text = "Active below"
                Label82.Visible = True
                Label83.Visible = True
                TextBox17.Visible = True
                TextBox18.Visible = True
            End If
        Else

            ' Without CheckBox11, only the two band modes (RadioButton27 and RadioButton31) show
            ' the extra Label18 and TextBox5 field; the single-threshold modes hide it.
            Panel11.Visible = False
            Panel8.Visible = True
            Panel4.Visible = True
            If RadioButton27.Checked Then
                Label18.Visible = True
                TextBox5.Visible = True
            End If
            If RadioButton31.Checked Then
                Label18.Visible = True
                TextBox5.Visible = True
            End If
            If RadioButton32.Checked Then
                Label18.Visible = False
                TextBox5.Visible = False
            End If
            If RadioButton33.Checked Then
                Label18.Visible = False
                TextBox5.Visible = False
            End If

        End If
    End Sub

    Private Sub RadioButton15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The guard stops ValidateAndShowLinear from running before Form1_Load has finished
        ' building the form.
        If FormConstructionFinished Then ValidateAndShowLinear()
    End Sub
    Private Sub RadioButton19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton19.CheckedChanged
        ' CheckedChanged fires both for the button that becomes checked and for the one that
        ' becomes unchecked. Acting only when Checked is true lets RadioButton19 and RadioButton20
        ' switch GroupBox8 and GroupBox9 without fighting over them.
        If RadioButton19.Checked Then
            GroupBox8.Enabled = False
            GroupBox9.Enabled = True
        End If
    End Sub
    Private Sub RadioButton20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton20.CheckedChanged
        If RadioButton20.Checked Then
            GroupBox8.Enabled = True
            GroupBox9.Enabled = False
        End If
    End Sub
    Private Sub RadioButton34_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton34.CheckedChanged
        ' RadioButton34 and RadioButton35 show the Label35/TextBox7 field, and RadioButton36 and
        ' RadioButton37 hide it; each acts only when it becomes checked.
        If RadioButton34.Checked Then
            Label35.Visible = True
            TextBox7.Visible = True
        End If
    End Sub
    Private Sub RadioButton35_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton35.CheckedChanged
        If RadioButton35.Checked Then
            Label35.Visible = True
            TextBox7.Visible = True
        End If
    End Sub
    Private Sub RadioButton36_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton36.CheckedChanged
        If RadioButton36.Checked Then
            Label35.Visible = False
            TextBox7.Visible = False
        End If
    End Sub
    Private Sub RadioButton37_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton37.CheckedChanged
        If RadioButton37.Checked Then
            Label35.Visible = False
            TextBox7.Visible = False
        End If
    End Sub

    Private Sub RadioButton49_CheckedChanged(ByVal sender As System.Object, e As System.EventArgs) Handles RadioButton49.CheckedChanged
        ' RadioButton49 enables GroupBox10 and RadioButton50 disables it.
        If RadioButton49.Checked Then
            GroupBox10.Enabled = True
        End If
    End Sub

    Private Sub RadioButton50_CheckedChanged(ByVal sender As System.Object, e As System.EventArgs) Handles RadioButton50.CheckedChanged
        If RadioButton50.Checked Then
            GroupBox10.Enabled = False
        End If
    End Sub
    Private Sub AllTrackBars_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll, TrackBar6.Scroll, TrackBar5.Scroll, TrackBar3.Scroll, TrackBar2.Scroll, TrackBar1.Scroll, TrackBar9.Scroll, TrackBar8.Scroll, TrackBar7.Scroll
        ' The nine listed track bars share one refresh; TrackBar10 has its own scale update below.
        UpdateScrollBarValues()
    End Sub
    Private Sub TrackBar10_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar10.Scroll
        UpdateSTrack_ScaleValues()
    End Sub
    Private Sub AboutDorderiaConfiguratorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutDorderiaConfiguratorToolStripMenuItem1.Click
        ' The main form is disabled so that only Info takes input while it is shown.
        Me.Enabled = False
        Info.Visible = True
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' The form is captured into the working image first so the comparison includes edits not
        ' yet transferred. If the user cancels, the window stays open; otherwise Close raises the
        ' closing handlers above.
        TransferFormToDevMemImgWorking()
        If IsWorkingSameAsStored() Then ' do nothing
        ElseIf MsgBox("Changes have been made, Exit?", vbOKCancel, "Confirm") = vbCancel Then
            Exit Sub ' do nothing
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the device's 512-byte configuration as 16 pages of 32 bytes into a scratch buffer. Any
    ''' missing reply, short reply or loss of ApmDeviceDetected during the loop marks the read as
    ''' failed. The remaining pages are still requested, but nothing is applied.
    ''' </summary>
    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", vbOKOnly, "Error")
            Exit Sub
        End If
        Dim ByteCntr As Byte
        Dim Outpacket(64) As Byte
        Dim Inpacket() As Byte
        Dim DataBuffer(512) As Byte
        Dim ReadFailed As Boolean
        Dim Index As Integer
        Dim RamAddrMsbValue As Byte
        Dim RamAddrLsbValue As Byte
        ' The working image is synced to the form first, so a failed read leaves the image
        ' matching the screen.
        TransferFormToDevMemImgWorking()
        ReadFailed = False
        ' Any missing or short reply marks the whole read as failed.
        Index = 0 ' load 16 pages of 32 bytes 
        Do
            ' The page address is split into bytes. For example, Index 480 (&H1E0) gives MSB 1 and
            ' LSB 224. The highest index is &H1E0, so both values fit in a Byte.
            RamAddrMsbValue = Int(Index / 256)
            RamAddrLsbValue = Index - (RamAddrMsbValue * 256)

            Outpacket(0) = &H20
            Outpacket(1) = RamAddrLsbValue
            Outpacket(2) = RamAddrMsbValue
            Inpacket = UsbDataIO(22, 3, Outpacket)
            If Not (Inpacket Is Nothing) Then
                If Inpacket.Length > 32 Then
                    If ApmDeviceDetected Then
                        For ByteCntr = 0 To 31
                            ' The page data starts at offset 2 of the reply, so reply bytes 2–33
                            ' fill buffer bytes Index to Index+31.
                            DataBuffer(ByteCntr + Index) = Inpacket(ByteCntr + 2)
                        Next
                    Else
                        ReadFailed = True
                    End If
                Else
                    ReadFailed = True
                End If
            Else
                ReadFailed = True
            End If
            Index = Index + &H20
        Loop While Index <= &H1FF
        ' The buffer reaches the working image only after all 16 pages succeed. The stored
        ' baseline is then updated so the device contents count as unchanged.
        If ReadFailed = False Then
            For Index = 0 To &H1FF
                DevMemImgWorking(Index) = DataBuffer(Index)
            Next
            CopyWorkingToStored()
            TransferDevMemImgWorkingToForm()
        Else
            MsgBox("Load " + BrandProdCodeName + " Configuration Failed", vbOKOnly, "Error")
        End If

    End Sub
    ''' <summary>
    ''' Writes the working image to the device, then issues a separate command that the device must
    ''' acknowledge. The stored baseline is updated only after that acknowledgement, so a failed
    ''' send still shows as unsaved changes.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        Dim YesNo As Byte
        Dim ByteCntr As Byte
        Dim Outpacket(64) As Byte
        Dim Index As Integer
        Dim RamAddrMsbValue As Byte
        Dim RamAddrLsbValue As Byte
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName + " unit not connected, Configuration data not loaded", vbOKOnly, "Error")
            Exit Sub
        End If
        TransferFormToDevMemImgWorking()
        ' setup for user confirm
        YesNo = MsgBox("Confirm Overwrite configuration data in the " + BrandProdCodeName, vbOKCancel, "Confirm")
        ' YesNo holds the MsgBox result. Any answer other than Cancel proceeds with the write.
        If YesNo <> vbCancel Then
            ' program the ram one page at a time
            Index = 0
            Do
                RamAddrMsbValue = Int(Index / 256)
                RamAddrLsbValue = Index - (RamAddrMsbValue * 256)
                Outpacket(0) = &H20
                Outpacket(1) = RamAddrLsbValue
                Outpacket(2) = RamAddrMsbValue
                ' Each page packet has command &H20 in byte 0, the address LSB and MSB in bytes
                ' 1–2, and 32 data bytes in bytes 3–34. The replies to these page writes are not
                ' checked.
                For ByteCntr = 0 To 31
                    Outpacket(ByteCntr + 3) = DevMemImgWorking(ByteCntr + Index)
                Next
                UsbDataIO(&H15, &H23, Outpacket)
                Index = Index + &H20
            Loop While Index <= &H1FF
            ' copy ram to rom
            Dim Inpacket() As Byte
            Inpacket = UsbDataIO(&H17, 0, Outpacket)
            ' Success requires a reply of at least 2 bytes that echoes &H17 in byte 1; any other
            ' outcome shows the error and skips the baseline update.
            If Inpacket Is Nothing OrElse Inpacket.Length < 2 OrElse Inpacket(1) <> &H17 Then
                MsgBox("Send " + BrandProdCodeName + " Configuration Failed", vbOKOnly, "Error")
                Exit Sub
            End If
            CopyWorkingToStored()
        End If
    End Sub
    ''' <summary>
    ''' Loads a .cfg file after the usual unsaved-change check. The file flows into the working
    ''' image, then the form, then the stored baseline, so the loaded file becomes the unchanged
    ''' state.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        TransferFormToDevMemImgWorking()
        If IsWorkingSameAsStored() Then ' do nothing
        ElseIf MsgBox("Changes have been made, Overwrite?", vbOKCancel, "Confirm") = vbCancel Then
            Exit Sub ' do nothing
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
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim NewDirectory, t As String
            NewDirectory = Path.GetDirectoryName(OpenFileDialog1.FileName())
            t = Path.GetFileName(OpenFileDialog1.FileName())

            ' Choosing a file outside DataStoragePath offers to make that folder the new default
            ' and saves it under the executable-named settings key read in Form1_Load.
            If DataStoragePath <> NewDirectory Then
                If MsgBox("Data Storage location changed, Update Default location", vbYesNo, "Confirm") = vbYes Then
                    DataStoragePath = NewDirectory
                    SaveSetting(Path.GetFileName([System].Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
                End If
                ' Dir with *.* returns an empty string when the folder holds no files or does not
                ' exist, and only then is MkDir called.
                If (Dir(NewDirectory + "\*.*")) = "" Then
                    MkDir(NewDirectory)
                End If
            End If
            GoLoadConfigurationData(NewDirectory, t)
            TransferDevMemImgWorkingToForm()
            CopyWorkingToStored()
        End If

    End Sub
    ''' <summary>
    ''' Saves to a .cfg file in the order form to working image, then working image to stored
    ''' baseline, then to the file. No unsaved-change prompt is needed because nothing on screen is
    ''' discarded.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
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

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim NewDirectory, t As String
            NewDirectory = Path.GetDirectoryName(SaveFileDialog1.FileName())
            t = Path.GetFileName(SaveFileDialog1.FileName())

            ' Handles a folder change the same way as Open: it offers to store the new default,
            ' and MkDir runs when Dir finds no files there.
            If DataStoragePath <> NewDirectory Then
                If MsgBox("Data Storage location changed, Update Default location", vbYesNo, "Confirm") = vbYes Then
                    DataStoragePath = NewDirectory
                    SaveSetting(Path.GetFileName([System].Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
                End If
                If (Dir(NewDirectory + "\*.*")) = "" Then
                    MkDir(NewDirectory)
                End If
            End If
            TransferFormToDevMemImgWorking()
            CopyWorkingToStored()

            GoSaveConfigurationData(NewDirectory, t)
        End If
    End Sub
    ''' <summary>
    ''' Discards edits only after the same changed/confirm check used by Open and Exit. The defaults
    ''' then become both the screen contents and the unchanged baseline.
    ''' </summary>
    Private Sub LoadFactoryDefaultsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFactoryDefaultsToolStripMenuItem.Click
        TransferFormToDevMemImgWorking()

        If IsWorkingSameAsStored() Then ' do nothing
        ElseIf MsgBox("Changes have been made, Overwrite?", vbOKCancel, "Confirm") = vbCancel Then
            Exit Sub ' do nothing
        End If
        GoLoadDefaults()
        TransferDevMemImgWorkingToForm()
        CopyWorkingToStored()
    End Sub


    ''' <summary>
    ''' Both the text field and its button open the EditMess editor bound to the field. The default
    ''' field's fallback text comes from ReturnDefaulttext, while TextOp1 and TextOp2 use fixed
    ''' texts. The editor is made visible and enabled before Focus, because a hidden or disabled
    ''' control cannot take focus.
    ''' </summary>
    Private Sub TextDef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextDefBut.Click, TextDef.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextDef, ReturnDefaulttext())
    End Sub
    Private Sub TextOp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextOp1But.Click, TextOp1.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextOp1, "AL 1")
    End Sub
    Private Sub TextOp2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextOp2But.Click, TextOp2.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextOp2, "AL 2")
    End Sub
    Private Sub TextDef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextDef.TextChanged, TextOp1.TextChanged, TextOp2.TextChanged
        UpdateWorkingUnits()
    End Sub
    ''' <summary>
    ''' Edits in any of the 20 input/output pairs of the linear table are revalidated only while
    ''' Panel5 is visible; changes made while it is hidden are not checked here.
    ''' </summary>
    Private Sub Lin_InOut_TextChanged(sender As System.Object, e As System.EventArgs) Handles Lin_Out_18.TextChanged, Lin_In_18.TextChanged, Lin_Out_17.TextChanged, Lin_In_17.TextChanged, Lin_Out_19.TextChanged, Lin_Out_16.TextChanged, Lin_In_19.TextChanged, Lin_In_16.TextChanged, Lin_Out_0.TextChanged, Lin_Out_15.TextChanged, Lin_In_15.TextChanged, Lin_In_0.TextChanged, Lin_Out_14.TextChanged, Lin_In_14.TextChanged, Lin_Out_13.TextChanged, Lin_In_1.TextChanged, Lin_In_13.TextChanged, Lin_Out_1.TextChanged, Lin_In_2.TextChanged, Lin_Out_12.TextChanged, Lin_Out_2.TextChanged, Lin_In_12.TextChanged, Lin_In_3.TextChanged, Lin_Out_3.TextChanged, Lin_Out_11.TextChanged, Lin_In_11.TextChanged, Lin_Out_10.TextChanged, Lin_In_4.TextChanged, Lin_In_10.TextChanged, Lin_Out_4.TextChanged, Lin_In_5.TextChanged, Lin_Out_9.TextChanged, Lin_Out_5.TextChanged, Lin_In_9.TextChanged, Lin_Out_8.TextChanged, Lin_In_6.TextChanged, Lin_In_8.TextChanged, Lin_Out_6.TextChanged, Lin_In_7.TextChanged, Lin_Out_7.TextChanged
        If Panel5.Visible = True Then
            ValidateAndShowLinear()
        End If
    End Sub
    ''' <summary>
    ''' Device-change messages go to OnDeviceChange before base processing, and every message still
    ''' reaches MyBase.WndProc. Exceptions are shown and then rethrown.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try

            If m.Msg = WM_DEVICECHANGE Then OnDeviceChange(m)

            MyBase.WndProc(m)

        Catch ex As Exception
            DisplayException(Name, ex)
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Invoke runs AccessForm on the form's UI thread and blocks until it returns. The array order
    ''' (action, then text) must match the MarshalToForm delegate's parameters.
    ''' </summary>
    Sub MyMarshalToForm(ByVal action As String, ByVal textToDisplay As String)
        Dim parameters() As Object = {action, textToDisplay}
        Dim MarshalToFormDellegate As New MarshalToForm(AddressOf AccessForm)
        Invoke(MarshalToFormDellegate, parameters)
    End Sub
    ''' <summary>
    ''' All four unit labels show TextDef's text. Changes to TextOp1 and TextOp2 also trigger this
    ''' refresh, but their text is not copied.
    ''' </summary>
    Public Sub UpdateWorkingUnits()
        Label37.Text = TextDef.Text
        Label38.Text = TextDef.Text
        Label39.Text = TextDef.Text
        Label40.Text = TextDef.Text
    End Sub
End Class
