Imports System.IO
Imports DeviceSelector.Functions
Imports DeviceSelector.Subs

Public Class Form1

    Public Shared DetectBootmodeApm As Boolean = False
    Public Shared ApmUpdateLocationPublic As String
    Public Shared ApmUpdateLocationTest As String
    Public Shared ApmUpdateLocation As String

    Public Shared MyPassCode As String = "PASSCODE_PLACEHOLDER"
    Public Shared MyApplicationPath As String
    Public Shared DataStoragePath As String
    Public Shared BootmodeApmHid As String
    Public Shared Form1Width As Int16
    Public Shared Form1Height As Int16
    Public Shared Form1WidthErr As Int16
    Public Shared Form1HeightErr As Int16
    Public Shared MinutesSinceLastUpdate As Int16
    Public Shared BrandInstallName As String
    Public Shared Brand As String
    Public Shared BrandProdFamilyName As String
    Public Shared BrandProdCodeName As String
    Public Shared BrandUpdateWebSite As String
    Public Shared BrandPath As String
    Public Shared BrandInstallPath As String
    Public Shared BrandWebSite As String
    Public Shared BrandWebUpdate As Boolean
    Public Shared BrandFullInstall As Boolean


    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The width is fixed before centring, so Left is half the screen width minus half of 339:
        ' on a 1920-pixel screen that is 960 - 169.5 = 790.5, which rounds to 790 on assignment to
        ' the Integer property.
        Me.Width = 339
        Me.Left = Screen.PrimaryScreen.Bounds.Width / 2 - Me.Width / 2

        ' The Program/Code setting switches advanced mode: a taller window (355 rather than 325),
        ' status labels 7 to 10 shown and a resizable border. The same check runs again further
        ' down for the button and menu changes.
        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Enabled" Then
            Me.Height = 355
            Me.Top = Screen.PrimaryScreen.Bounds.Height / 2 - Me.Height / 2
            ToolStripStatusLabel7.Visible = True
            ToolStripStatusLabel8.Visible = True
            ToolStripStatusLabel9.Visible = True
            ToolStripStatusLabel10.Visible = True
            Me.FormBorderStyle = FormBorderStyle.Sizable
        Else
            Me.Height = 325
            Me.Top = Screen.PrimaryScreen.Bounds.Height / 2 - Me.Height / 2
            ToolStripStatusLabel7.Visible = False
            ToolStripStatusLabel8.Visible = False
            ToolStripStatusLabel9.Visible = False
            ToolStripStatusLabel10.Visible = False
        End If

        ' GetSetting reads the per-user registry area used by Visual Basic under
        ' DeviceSelector\Brand. Each default applies only when that value has never been saved.
        BrandInstallName = GetSetting("DeviceSelector", "Brand", "BrandInstallName", "APM Configurator")
        Brand = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        BrandProdFamilyName = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM")
        BrandProdCodeName = GetSetting("DeviceSelector", "Brand", "ProdCodeName", "APM")
        BrandWebSite = GetSetting("DeviceSelector", "Brand", "WebSite", "www.vendor.example")
        ' GetSetting returns a string that is converted to Boolean here. A stored value other than
        ' a Boolean literal such as "True" or "False" makes the conversion throw.
        BrandWebUpdate = GetSetting("DeviceSelector", "Brand", "WebUpdate", True)
        BrandUpdateWebSite = GetSetting("DeviceSelector", "Brand", "UpdateWebSite", "http://downloads.example/apm/downloads/APMII.net4.61/")
        BrandFullInstall = GetSetting("DeviceSelector", "Brand", "FullInstall", False)
        BrandPath = GetSetting("DeviceSelector", "Brand", "WorkingPath", Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\Dorderia")
        BrandInstallPath = GetSetting("DeviceSelector", "Brand", "InstallPath", Application.StartupPath)
        ' The test location is the public location with "Test/" appended. The base setting must
        ' therefore end with a slash for the test path to form a subfolder.
        ApmUpdateLocationPublic = BrandUpdateWebSite
        ApmUpdateLocationTest = BrandUpdateWebSite & "Test/"

        ' This folder is searched for configurator executables and holds the .Dem and .con marker
        ' files and the Updates subfolder.
        MyApplicationPath = BrandPath & "\" & BrandProdFamilyName
        ' Dir returns an empty string when no file matches, so the custom icon loads only if it
        ' exists.
        If Dir(BrandInstallPath & "\Brand.ico") <> "" Then
            Me.Icon = New Icon(BrandInstallPath & "\Brand.Ico")
        End If
        ' With web updates off, the Auto setting is forced to Disabled. The check further down
        ' then leaves AutomaticToolStripMenuItem unchecked, so Timer2 only runs its daily update
        ' when advanced mode shows WebSiteToolStripMenuItem1.
        If BrandWebUpdate = False Then
            AdvancedToolStripMenuItem.Visible = False
            DownloadUpdatesNowToolStripMenuItem.Visible = False
            AutomaticToolStripMenuItem.Visible = False
            SaveSetting("DeviceSelector", "Updates", "Auto", "Disabled")
        End If
        Me.Text = BrandInstallName
        Label1.Text = "Connected " & BrandProdFamilyName
        APM_Configure.Text = "Configure " & BrandProdFamilyName
        Config.Button3.Text = "Download All " & BrandProdFamilyName & " Models"

        ' This is the self-replacement handoff. A copy running as DeviceSelectorNew.exe calls
        ' KillDeviceSelector, copies itself over DeviceSelector.exe, launches that file and ends.
        ' A copy running under any other name kills DeviceSelectorNew and deletes its leftover
        ' file.
        If LCase(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase)) = "deviceselectornew.exe" Then
            KillDeviceSelector()

            Try
                ' A failed copy is only reported, so the older DeviceSelector.exe is still
                ' launched below.
                FileCopy(MyApplicationPath & "\DeviceSelectorNew.exe", MyApplicationPath & "\DeviceSelector.exe")
            Catch ex As Exception
                DisplayException(Me.Name, ex)
            End Try

            ' Shell does not wait, and End then stops this process at once, so the rest of Load
            ' never runs for the DeviceSelectorNew instance.
            Shell(MyApplicationPath & "\DeviceSelector.exe", AppWinStyle.NormalFocus, False)
            End
        Else
            KillDeviceSelectorNew()
            If Dir(MyApplicationPath & "\DeviceSelectorNew.exe") <> "" Then
                Kill(MyApplicationPath & "\DeviceSelectorNew.exe")

            End If
        End If

        Try
            ' Any failure while publishing this form through FrmMy is shown and then rethrown, so
            ' loading does not go on without it.
            FrmMy = Me
        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try

        Label7.Text = GetType(Form1).Assembly.GetName.Version.ToString
        ' This must follow the ApmUpdateLocationPublic and ApmUpdateLocationTest assignments
        ' above, because it copies one of them into ApmUpdateLocation.
        If GetSetting("DeviceSelector", "WebSite", "Test", "Disabled") = "Enabled" Then
            UseTestWebsiteToolStripMenuItem.Checked = True
            ApmUpdateLocation = ApmUpdateLocationTest
            Label8.Text = "Test Website"
        Else
            UseTestWebsiteToolStripMenuItem.Checked = False
            ApmUpdateLocation = ApmUpdateLocationPublic
            Label8.Text = "" 'Not Test Website
        End If

        ' In advanced mode APM_Configure moves to Left 27 to make room for ReprogramAPMButton.
        ' DisableAdvancedFunctions moves it back to 87.
        If GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Enabled" Then
            APM_Configure.Left = 27
            ReprogramAPMButton.Visible = True
            WebSiteToolStripMenuItem1.Visible = True
            ToolStripStatusLabel7.Visible = True
            ToolStripStatusLabel8.Visible = True
            ToolStripStatusLabel9.Visible = True
            ToolStripStatusLabel10.Visible = True
        Else
            ToolStripStatusLabel7.Visible = False
            ToolStripStatusLabel8.Visible = False
            ToolStripStatusLabel9.Visible = False
            ToolStripStatusLabel10.Visible = False
        End If

        ' The default is Enabled when the setting is missing, but this sub saved Disabled above
        ' when BrandWebUpdate is False.
        If GetSetting("DeviceSelector", "Updates", "Auto", "Enabled") = "Enabled" Then
            AutomaticToolStripMenuItem.Checked = True
        End If

        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = ""
        ToolStripStatusLabel3.Text = ""
        ToolStripStatusLabel4.Text = ""
        ToolStripStatusLabel5.Text = ""
        ToolStripStatusLabel6.Text = ""
        ToolStripStatusLabel7.Text = ""
        ToolStripStatusLabel8.Text = ""
        ToolStripStatusLabel9.Text = ""
        ToolStripStatusLabel10.Text = ""

        ' The form is shown and painted before its size is recorded, so the stored sizes are those
        ' of the displayed window.
        Me.Show()
        Refresh()
        Form1Width = Me.Width
        Form1Height = Me.Height
        ' The error-window sizes scale the main form by fixed ratios, with the result rounded into
        ' Int16. A 325 by 339 form gives 325 / 311 * 485 ≈ 506.8, so 507 high, and 339 / 300 * 400
        ' = 452 wide.
        Form1HeightErr = Form1Height / 311 * 485
        Form1WidthErr = Form1Width / 300 * 400
        DetectBootmodeApm = False
        BootmodeApmHid = ""

        MinutesSinceLastUpdate = 0

        ' The first device scan runs here once. Timer1 then repeats it on every tick, and Timer2
        ' drives the daily update check.
        Functions.FindTheHid()
        Timer1.Enabled = True
        Timer2.Enabled = True

    End Sub


    ''' <summary>
    ''' Errors from Shutdown are displayed and then rethrown, so they still propagate after the user
    ''' has seen them.
    ''' </summary>
    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            Shutdown()
        Catch ex As Exception
            DisplayException("frmMain_Closed", ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' The caption of APM_Configure works as its state. APM_Function_SelectedIndexChanged sets it,
    ''' and this handler branches on it to launch a configurator, program a boot-mode device, update
    ''' firmware or download software.
    ''' </summary>
    Private Sub APM_Configure_Click(sender As Object, e As EventArgs) Handles APM_Configure.Click
        Dim MyCmd As String
        Dim MyFileName As String
        Dim MyNewestFileName As String
        ' SelectedIndex indexes the parallel lists APM_Config_Name, APM_Devices, APM_Gen, APM_BL
        ' and APM_Firmware, which must keep the same order as APM_Function. With no selection it
        ' is -1.
        Dim MyDir As Integer = APM_Function.SelectedIndex

        If APM_Configure.Text = "Configure " & BrandProdFamilyName Then
            ' With nothing selected, the Config form is filled and the sub returns, so the first
            ' branch never indexes with -1.
            If APM_Function.SelectedItems.Count = 0 Then
                Config.Config_Fill()
                Exit Sub
            End If
            ' Dir with a pattern returns the first match and Dir() the next, so the loop keeps the
            ' greatest name in string order. For example, Name-03.exe beats Name-01.exe.
            MyCmd = APM_Config_Name.Items(MyDir) + "*.exe"
            MyNewestFileName = Dir(MyApplicationPath & "\" & MyCmd)
            MyFileName = Dir()
            Do While MyFileName <> ""
                If MyFileName > MyNewestFileName Then
                    MyNewestFileName = MyFileName
                End If
                MyFileName = Dir()
            Loop
            ' An empty .Dem file is written, overwriting any existing one, and named from the
            ' first 16 characters of the chosen executable. Mid returns the whole name when it is
            ' shorter.
            My.Computer.FileSystem.WriteAllText(MyApplicationPath & "\" & Mid(MyNewestFileName, 1, 16) & ".Dem", "", False)
            MyCmd = MyApplicationPath + "\" + MyNewestFileName + " " + APM_Devices.Items(MyDir)
            ' The device path is opened up to five times with zero access rights and shared
            ' read/write, only to see if it can be opened. Each failure waits 500 ms, about 2.5 s
            ' in all, and the configurator is launched even if every attempt fails.
            Dim ComCount As Int16 = 5
            Do While ComCount <> 0
                ComCount = ComCount - 1
                hidHandle = CreateFile(APM_Devices.Items(MyDir), 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                If hidHandle.IsInvalid = False Then
                    ComCount = 0
                Else
                    Threading.Thread.Sleep(500)
                End If
                hidHandle.Close()
            Loop
            ' The configurator starts without waiting, and closing this form then runs Shutdown
            ' through Form1_FormClosed.
            Shell(MyCmd, AppWinStyle.NormalFocus, False)
            Me.Close()
        ElseIf APM_Configure.Text = "Configure Model Type" Then
            ' The boot-mode device path is stored in the shared BootmodeApmHid field before
            ' BlankApm.ProgramBlankApm is called.
            BootmodeApmHid = APM_Devices.Items(MyDir)
            BlankApm.ProgramBlankApm()
        ElseIf APM_Configure.Text = "Update Firmware" Then
            Call ApmInformationToolStripMenuItem_Click(sender, e)
        ElseIf BrandWebUpdate Then
            Offline.Download_Specific_Software(APM_Config_Name.Items(MyDir), APM_Devices.Items(MyDir))
        End If


    End Sub

    ''' <summary>
    ''' Fills the status bar for the selected device, creates .con marker files when no software or
    ''' firmware file matches, looks for newer firmware and picks the APM_Configure caption.
    ''' ToolStripStatusLabel5.Tag holds the first 13 characters of the newer firmware file name, or
    ''' "" when there is none.
    ''' </summary>
    Private Sub APM_Function_SelectedIndexChanged(sender As Object, e As EventArgs) Handles APM_Function.SelectedIndexChanged
        Dim STR As String
        Dim MyDir As Integer
        Dim Found As Boolean

        ' The Tag is cleared first so a newer firmware name found for a previously selected device
        ' is not installed for this one.
        ToolStripStatusLabel5.Tag = ""
        MyDir = APM_Function.SelectedIndex
        Found = False

        If MyDir >= 0 Then
            ToolStripStatusLabel7.Text = "VID PID"
            ToolStripStatusLabel8.Text = APM_Gen.Items(MyDir)
            ToolStripStatusLabel9.Text = "Booloader"
            ToolStripStatusLabel10.Text = APM_BL.Items(MyDir)
            ' The selected device path is saved under Program/Hid each time the selection changes.
            SaveSetting("DeviceSelector", "Program", "Hid", APM_Devices.Items(MyDir))

            STR = APM_Config_Name.Items(MyDir) + ".exe"

            ' A device whose configurator name is BootLoader is in boot mode. It gets the
            ' model-type caption, and the reprogram button offers to leave boot mode.
            If STR = "BootLoader.exe" Then
                APM_Configure.Text = "Configure Model Type"
                ReprogramAPMButton.Enabled = True
                ReprogramAPMButton.Text = "Leave Boot Mode"
                ApmInformationToolStripMenuItem.Enabled = False
                ToolStripStatusLabel1.Text = ""
                ToolStripStatusLabel2.Text = ""
                ToolStripStatusLabel3.Text = ""
                ToolStripStatusLabel4.Text = ""
                ToolStripStatusLabel5.Text = ""
            Else
                ' FlashTheApm is called with the device path on every selection of a device that
                ' is not in boot mode.
                Functions.FlashTheApm(APM_Devices.Items(MyDir))
                ApmInformationToolStripMenuItem.Enabled = False
                ReprogramAPMButton.Enabled = True
                ReprogramAPMButton.Text = "Enter Boot Mode"
                ToolStripStatusLabel1.Text = "Firmware"
                ToolStripStatusLabel2.Text = APM_Firmware.Items(MyDir)
                ToolStripStatusLabel3.Text = "Software"
                ToolStripStatusLabel4.Text = APM_Config_Name.Items(MyDir)
                ToolStripStatusLabel5.Text = ""
                ' The ? wildcard matches one character, so Name-01.exe matches. When no such
                ' executable exists, an empty Name.con is created once. StreamWriter in append
                ' mode creates the file without truncating it.
                STR = Dir(MyApplicationPath + "\" + APM_Config_Name.Items(MyDir) + "-??.exe")
                If STR = "" Then
                    STR = MyApplicationPath + "\" + APM_Config_Name.Items(MyDir) + ".con"
                    If Dir(STR) = "" Then
                        Using MyFile As StreamWriter = New StreamWriter(STR, True)
                            MyFile.Close()
                        End Using
                    End If
                End If
                ' Update files share the first 11 characters of the firmware string plus two more.
                ' If there are none, an empty marker named from the first 9 characters is created
                ' in Updates.
                STR = Dir(MyApplicationPath & "\Updates" & "\" & Mid(APM_Firmware.Items(MyDir), 1, 11) & "??.enc")
                If STR = "" Then
                    STR = MyApplicationPath & "\Updates" & "\" & Mid(APM_Firmware.Items(MyDir), 1, 9) & ".con"
                    If Dir(STR) = "" Then
                        Using MyFile As StreamWriter = New StreamWriter(STR, True)
                            MyFile.Close()
                        End Using
                    End If
                Else
                    While STR <> "" And Found = False
                        ' Characters 12 to 13 are compared as strings. For firmware ABCDEFGHIJK03
                        ' and a file ABCDEFGHIJK05.enc, "05" > "03", so the Tag becomes
                        ' ABCDEFGHIJK05. The loop stops at the first newer file Dir returns.
                        If (Mid(STR, 12, 2) > Mid(APM_Firmware.Items(MyDir), 12, 2)) Then
                            Found = True
                            ToolStripStatusLabel5.Text = " Update Available"
                            ToolStripStatusLabel5.Tag = Mid(STR, 1, 13)
                            ApmInformationToolStripMenuItem.Enabled = True
                        End If
                        STR = Dir()
                    End While
                End If
                ' Any version of the configurator executable present gives the Configure caption.
                ' Otherwise the caption depends on BrandWebUpdate and on whether newer firmware
                ' was found.
                STR = APM_Config_Name.Items(MyDir) + "*.exe"
                If Dir(MyApplicationPath & "\" & STR) <> "" Then
                    APM_Configure.Text = "Configure " & BrandProdFamilyName
                Else
                    If BrandWebUpdate = False Then
                        If Found = True Then
                            APM_Configure.Text = "Update Firmware"
                        Else
                            APM_Configure.Text = "Unsupported " & BrandProdFamilyName & " Device"
                        End If
                    Else
                        APM_Configure.Text = "Download " & BrandProdFamilyName & " Configurator software"
                    End If
                End If
            End If
        Else
            ReprogramAPMButton.Enabled = False
            ReprogramAPMButton.Text = "Enter Boot Mode"
            APM_Configure.Text = "Configure " & BrandProdFamilyName
            ApmInformationToolStripMenuItem.Enabled = False
            ToolStripStatusLabel1.Text = ""
            ToolStripStatusLabel2.Text = ""
            ToolStripStatusLabel3.Text = ""
            ToolStripStatusLabel4.Text = ""
            ToolStripStatusLabel5.Text = ""
            ToolStripStatusLabel7.Text = ""
            ToolStripStatusLabel8.Text = ""
            ToolStripStatusLabel9.Text = ""
            ToolStripStatusLabel10.Text = ""
        End If
        ' Firmware installs without asking only while the form is enabled, an update was found,
        ' auto-update is checked and exactly one device is listed. Item 0 is then the selected
        ' device.
        If Me.Enabled = True Then
            If ToolStripStatusLabel5.Tag <> "" Then
                If AutomaticallyUpdateAPMsToolStripMenuItem.Checked = True Then
                    If APM_Function.Items.Count = 1 Then

                        UpdateFirmware.Install_Firmware(ToolStripStatusLabel5.Tag, APM_Devices.Items(0))
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Functions.FindTheHid()

    End Sub

    ''' <summary>
    ''' This is a once-a-day software check. While the counter is positive, each tick only
    ''' decrements it. At zero, today's short date string is compared with the saved LastUpdate. If
    ''' they match, nothing changes and the comparison repeats on each tick until the date changes.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim XCommand As DateTime
        Dim MyCount As String
        Dim MyText As String
        If MinutesSinceLastUpdate > 0 Then
            MinutesSinceLastUpdate -= 1
        Else
            If Me.Enabled = True Then

                ' The check runs when automatic updates are on or when advanced mode has made
                ' WebSiteToolStripMenuItem1 visible.
                If AutomaticToolStripMenuItem.Checked = True Or WebSiteToolStripMenuItem1.Visible = True Then
                    XCommand = DateTime.Now
                    MyCount = XCommand.ToShortDateString
                    MyText = GetSetting("DeviceSelector", "Updates", "LastUpdate", "")
                    If MyCount <> MyText Then
                        ' The counter and date are set before the download, so a download that
                        ' fails is not retried until the date string changes. The result of
                        ' Update_AllDownloadedSoftware is ignored here.
                        MinutesSinceLastUpdate = 1440
                        SaveSetting("DeviceSelector", "Updates", "LastUpdate", XCommand.ToShortDateString)
                        Subs.Update_AllDownloadedSoftware(False)
                        Me.Enabled = True
                        Me.Focus()
                        Me.Refresh()
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem1.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The button caption, set by APM_Function_SelectedIndexChanged, decides whether the selected
    ''' device is reset out of boot mode or sent into the bootloader.
    ''' </summary>
    Private Sub ReprogramAPMButton_Click(sender As Object, e As EventArgs) Handles ReprogramAPMButton.Click
        Dim MyDir As Integer = APM_Function.SelectedIndex
        If ReprogramAPMButton.Text = "Leave Boot Mode" Then
            Functions.ResetTheApm(APM_Devices.Items(MyDir))
        Else
            Functions.BootLoaderTheApm(APM_Devices.Items(MyDir))
        End If
    End Sub

    Private Sub AboutDorderiaConfiguratorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutDorderiaConfiguratorToolStripMenuItem.Click
        ' While this form is disabled, Timer2's update check and the automatic firmware install in
        ' APM_Function_SelectedIndexChanged are skipped.
        Me.Enabled = False
        Info.Visible = True
    End Sub


    Private Sub ApmInformationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ApmInformationToolStripMenuItem.Click
        ' Firmware is installed to APM_Devices item 0, so exactly one connected device is
        ' required. The file comes from ToolStripStatusLabel5.Tag, set by
        ' APM_Function_SelectedIndexChanged.
        If APM_Function.Items.Count <> 1 Then
            MsgBox(BrandProdFamilyName & "'s can only be updated when" & vbLf & "only one " & BrandProdFamilyName & " is connected to the PC," & vbLf & "please disconnect the other " & BrandProdFamilyName & "'s", MsgBoxStyle.OkOnly, "Update " & BrandProdFamilyName)
            Exit Sub
        End If
        Dim result As MsgBoxResult = MsgBox("Update " & BrandProdFamilyName & " firmware", MsgBoxStyle.OkCancel, "Update " & BrandProdFamilyName)
        If result = MsgBoxResult.Ok Then
            UpdateFirmware.Install_Firmware(ToolStripStatusLabel5.Tag, APM_Devices.Items(0))
        End If
    End Sub

    Private Sub DownloadUpdatesForOfflineUseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadFirmwareAndSoftwareToolStripMenuItem.Click
        Offline.Offline_Fill()
    End Sub

    ''' <summary>
    ''' The checkbox, ApmUpdateLocation and the WebSite/Test setting are switched together, and Load
    ''' restores the same state on the next start.
    ''' </summary>
    Private Sub UseTestWebsiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UseTestWebsiteToolStripMenuItem.Click
        If UseTestWebsiteToolStripMenuItem.Checked = False Then
            UseTestWebsiteToolStripMenuItem.Checked = True
            ApmUpdateLocation = ApmUpdateLocationTest
            SaveSetting("DeviceSelector", "WebSite", "Test", "Enabled")
            Label8.Text = "Test Website"
        Else
            UseTestWebsiteToolStripMenuItem.Checked = False
            ApmUpdateLocation = ApmUpdateLocationPublic
            SaveSetting("DeviceSelector", "WebSite", "Test", "Disabled")
            Label8.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The checkbox is forced to True, and the toggle handler is then called. It sees True and
    ''' flips everything to the public site, so this always ends with test mode off. The window
    ''' height and labels 7 to 10 keep their advanced look until the next load.
    ''' </summary>
    Private Sub DisableAdvancedFunctionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DisableAdvancedFunctionsToolStripMenuItem.Click
        SaveSetting("DeviceSelector", "Program", "Code", "Disabled")
        ReprogramAPMButton.Visible = False
        APM_Configure.Left = 87
        WebSiteToolStripMenuItem1.Visible = False
        UseTestWebsiteToolStripMenuItem.Checked = True
        UseTestWebsiteToolStripMenuItem_Click(New Object, New System.EventArgs)
    End Sub

    ''' <summary>
    ''' The Updates/Auto setting saved here is read back by Load on the next start.
    ''' </summary>
    Private Sub AutomaticToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutomaticToolStripMenuItem.Click
        If AutomaticToolStripMenuItem.Checked = True Then
            AutomaticToolStripMenuItem.Checked = False
            SaveSetting("DeviceSelector", "Updates", "Auto", "Disabled")
            MsgBox("Automatic Updates Disabled", MsgBoxStyle.OkOnly, "Automatic Updates")
        Else
            AutomaticToolStripMenuItem.Checked = True
            SaveSetting("DeviceSelector", "Updates", "Auto", "Enabled")
            MsgBox("Automatic Updates Enabled", MsgBoxStyle.OkOnly, "Automatic Updates")
        End If
    End Sub

    ''' <summary>
    ''' The form is disabled during the blocking call so there is no input and Timer2 skips its
    ''' check. The returned string is "True", "False" or error text, and a name-resolution failure
    ''' is shown as a missing connection.
    ''' </summary>
    Private Sub DownloadUpdatesNowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadUpdatesNowToolStripMenuItem.Click
        Dim Received As String
        Me.Enabled = False
        Received = Subs.Update_AllDownloadedSoftware(False)
        Me.Enabled = True
        Me.Focus()
        Me.Refresh()
        Me.Enabled = True
        Select Case Received
            Case "True"
                MsgBox("New updates have been downloaded", MsgBoxStyle.OkOnly, "Download Updates")
            Case "False"
                MsgBox("No new updates found", MsgBoxStyle.OkOnly, "Download Updates")
            Case Else
                If InStr(Received, "The remote name could not be resolved") > 0 Then
                    MsgBox("No Internet connection apparent", MsgBoxStyle.Exclamation, "Error")
                Else
                    MsgBox(Received, MsgBoxStyle.Exclamation, "Error")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same flow as DownloadUpdatesNow, but passes True to Update_AllDownloadedSoftware.
    ''' </summary>
    Private Sub DownloadALLUpdatesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DownloadALLUpdatesToolStripMenuItem.Click
        Dim Received As String
        Me.Enabled = False
        Received = Subs.Update_AllDownloadedSoftware(True)
        Me.Enabled = True
        Me.Focus()
        Me.Refresh()
        Me.Enabled = True
        Select Case Received
            Case "True"
                MsgBox("New updates have been downloaded", MsgBoxStyle.OkOnly, "Download Updates")
            Case "False"
                MsgBox("No new updates found", MsgBoxStyle.OkOnly, "Download Updates")
            Case Else
                If InStr(Received, "The remote name could not be resolved") > 0 Then
                    MsgBox("No Internet connection apparent", MsgBoxStyle.Exclamation, "Error")
                Else
                    MsgBox(Received, MsgBoxStyle.Exclamation, "Error")
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Every message is passed to the base handler. An exception raised while one is processed is
    ''' shown with the form name and rethrown.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Try
            Select Case m.Msg
                Case Else
                    MyBase.WndProc(m)

            End Select
        Catch ex As Exception
            DisplayException(Me.Name, ex)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other toggles, this one is not saved to settings, so it lasts only for the
    ''' current run. ToolStripStatusLabel6 shows when it is on.
    ''' </summary>
    Private Sub AutomaticallyUpdateAPMsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AutomaticallyUpdateAPMsToolStripMenuItem.Click
        If AutomaticallyUpdateAPMsToolStripMenuItem.Checked = True Then
            AutomaticallyUpdateAPMsToolStripMenuItem.Checked = False
            ToolStripStatusLabel6.Text = ""
            MsgBox("Automatically Update " & BrandProdFamilyName & "'s firmware" & vbLf & "DISABLED", MsgBoxStyle.OkOnly, "Automatically Update Firmware")
        Else
            AutomaticallyUpdateAPMsToolStripMenuItem.Checked = True
            ToolStripStatusLabel6.Text = "AutoUpdate ON"
            MsgBox("Automatically Update " & BrandProdFamilyName & "'s firmware" & vbLf & "ENABLED", MsgBoxStyle.OkOnly, "Automatically Update Firmware")
        End If
    End Sub

End Class
