<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ApmInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DownloadUpdatesNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomaticToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadALLUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebSiteToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseTestWebsiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DownloadFirmwareAndSoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisableAdvancedFunctionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutomaticallyUpdateAPMsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutDorderiaConfiguratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.APM_Bootloader = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutDorderiaConfiguratorToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.APM_Function = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.APM_Firmware = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.APM_Config_Name = New System.Windows.Forms.ListBox()
        Me.APM_Configure = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.USB_Devices = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.APM_Devices = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ReprogramAPMButton = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.Label()
        Me.APM_Gen = New System.Windows.Forms.ListBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.Label()
        Me.APM_BL = New System.Windows.Forms.ListBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.Label()
        Me.USB_Devices_Count = New System.Windows.Forms.ListBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TestToolStripMenuItem, Me.PropertiesToolStripMenuItem, Me.AdvancedToolStripMenuItem, Me.WebSiteToolStripMenuItem1, Me.AboutToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 28)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem1})
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        Me.TestToolStripMenuItem.Size = New System.Drawing.Size(45, 24)
        Me.TestToolStripMenuItem.Text = "E&xit"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(102, 24)
        Me.ExitToolStripMenuItem1.Text = "E&xit"
        '
        'PropertiesToolStripMenuItem
        '
        Me.PropertiesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ApmInformationToolStripMenuItem, Me.ToolStripSeparator1, Me.DownloadUpdatesNowToolStripMenuItem, Me.AutomaticToolStripMenuItem})
        Me.PropertiesToolStripMenuItem.Name = "PropertiesToolStripMenuItem"
        Me.PropertiesToolStripMenuItem.Size = New System.Drawing.Size(76, 24)
        Me.PropertiesToolStripMenuItem.Text = "&Updates"
        '
        'ApmInformationToolStripMenuItem
        '
        Me.ApmInformationToolStripMenuItem.Enabled = False
        Me.ApmInformationToolStripMenuItem.Name = "ApmInformationToolStripMenuItem"
        Me.ApmInformationToolStripMenuItem.Size = New System.Drawing.Size(303, 24)
        Me.ApmInformationToolStripMenuItem.Text = "Install Updates for Selected Meter"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(300, 6)
        '
        'DownloadUpdatesNowToolStripMenuItem
        '
        Me.DownloadUpdatesNowToolStripMenuItem.Name = "DownloadUpdatesNowToolStripMenuItem"
        Me.DownloadUpdatesNowToolStripMenuItem.Size = New System.Drawing.Size(303, 24)
        Me.DownloadUpdatesNowToolStripMenuItem.Text = "Download Updates Now"
        '
        'AutomaticToolStripMenuItem
        '
        Me.AutomaticToolStripMenuItem.Name = "AutomaticToolStripMenuItem"
        Me.AutomaticToolStripMenuItem.Size = New System.Drawing.Size(303, 24)
        Me.AutomaticToolStripMenuItem.Text = "Automatically Download Updates"
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DownloadALLUpdatesToolStripMenuItem})
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(87, 24)
        Me.AdvancedToolStripMenuItem.Text = "Ad&vanced"
        '
        'DownloadALLUpdatesToolStripMenuItem
        '
        Me.DownloadALLUpdatesToolStripMenuItem.Name = "DownloadALLUpdatesToolStripMenuItem"
        Me.DownloadALLUpdatesToolStripMenuItem.Size = New System.Drawing.Size(234, 24)
        Me.DownloadALLUpdatesToolStripMenuItem.Text = "Download ALL Updates"
        '
        'WebSiteToolStripMenuItem1
        '
        Me.WebSiteToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UseTestWebsiteToolStripMenuItem, Me.DownloadFirmwareAndSoftwareToolStripMenuItem, Me.DisableAdvancedFunctionsToolStripMenuItem, Me.AutomaticallyUpdateAPMsToolStripMenuItem})
        Me.WebSiteToolStripMenuItem1.Name = "WebSiteToolStripMenuItem1"
        Me.WebSiteToolStripMenuItem1.Size = New System.Drawing.Size(80, 24)
        Me.WebSiteToolStripMenuItem1.Text = "Dorderia"
        Me.WebSiteToolStripMenuItem1.Visible = False
        '
        'UseTestWebsiteToolStripMenuItem
        '
        Me.UseTestWebsiteToolStripMenuItem.Name = "UseTestWebsiteToolStripMenuItem"
        Me.UseTestWebsiteToolStripMenuItem.Size = New System.Drawing.Size(304, 24)
        Me.UseTestWebsiteToolStripMenuItem.Text = "Use Test Website"
        '
        'DownloadFirmwareAndSoftwareToolStripMenuItem
        '
        Me.DownloadFirmwareAndSoftwareToolStripMenuItem.Name = "DownloadFirmwareAndSoftwareToolStripMenuItem"
        Me.DownloadFirmwareAndSoftwareToolStripMenuItem.Size = New System.Drawing.Size(304, 24)
        Me.DownloadFirmwareAndSoftwareToolStripMenuItem.Text = "Download Firmware and Software"
        '
        'DisableAdvancedFunctionsToolStripMenuItem
        '
        Me.DisableAdvancedFunctionsToolStripMenuItem.Name = "DisableAdvancedFunctionsToolStripMenuItem"
        Me.DisableAdvancedFunctionsToolStripMenuItem.Size = New System.Drawing.Size(304, 24)
        Me.DisableAdvancedFunctionsToolStripMenuItem.Text = "Disable Advanced Functions"
        '
        'AutomaticallyUpdateAPMsToolStripMenuItem
        '
        Me.AutomaticallyUpdateAPMsToolStripMenuItem.Name = "AutomaticallyUpdateAPMsToolStripMenuItem"
        Me.AutomaticallyUpdateAPMsToolStripMenuItem.Size = New System.Drawing.Size(304, 24)
        Me.AutomaticallyUpdateAPMsToolStripMenuItem.Text = "Automatically Update APM's"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutDorderiaConfiguratorToolStripMenuItem})
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(62, 24)
        Me.AboutToolStripMenuItem1.Text = "&About"
        '
        'AboutDorderiaConfiguratorToolStripMenuItem
        '
        Me.AboutDorderiaConfiguratorToolStripMenuItem.Name = "AboutDorderiaConfiguratorToolStripMenuItem"
        Me.AboutDorderiaConfiguratorToolStripMenuItem.Size = New System.Drawing.Size(226, 24)
        Me.AboutDorderiaConfiguratorToolStripMenuItem.Text = "&About Device Selector"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(102, 24)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'InformationToolStripMenuItem
        '
        Me.InformationToolStripMenuItem.Name = "InformationToolStripMenuItem"
        Me.InformationToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.InformationToolStripMenuItem.Text = "APM Information"
        '
        'APM_Bootloader
        '
        Me.APM_Bootloader.Enabled = False
        Me.APM_Bootloader.Name = "APM_Bootloader"
        Me.APM_Bootloader.Size = New System.Drawing.Size(165, 22)
        Me.APM_Bootloader.Text = "ReProgram APM"
        Me.APM_Bootloader.Visible = False
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.AboutToolStripMenuItem.Text = "Abo&ut"
        '
        'AboutDorderiaConfiguratorToolStripMenuItem1
        '
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Name = "AboutDorderiaConfiguratorToolStripMenuItem1"
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Size = New System.Drawing.Size(262, 22)
        Me.AboutDorderiaConfiguratorToolStripMenuItem1.Text = "&About Dorderia APM Device Selector"
        '
        'APM_Function
        '
        Me.APM_Function.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APM_Function.FormattingEnabled = True
        Me.APM_Function.ItemHeight = 14
        Me.APM_Function.Location = New System.Drawing.Point(27, 51)
        Me.APM_Function.Name = "APM_Function"
        Me.APM_Function.Size = New System.Drawing.Size(262, 144)
        Me.APM_Function.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Connected APMs"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(475, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Firmware"
        '
        'APM_Firmware
        '
        Me.APM_Firmware.FormattingEnabled = True
        Me.APM_Firmware.Location = New System.Drawing.Point(478, 51)
        Me.APM_Firmware.Name = "APM_Firmware"
        Me.APM_Firmware.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.APM_Firmware.Size = New System.Drawing.Size(117, 147)
        Me.APM_Firmware.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(598, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Config Name"
        '
        'APM_Config_Name
        '
        Me.APM_Config_Name.FormattingEnabled = True
        Me.APM_Config_Name.Location = New System.Drawing.Point(601, 51)
        Me.APM_Config_Name.Name = "APM_Config_Name"
        Me.APM_Config_Name.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.APM_Config_Name.Size = New System.Drawing.Size(117, 147)
        Me.APM_Config_Name.TabIndex = 14
        '
        'APM_Configure
        '
        Me.APM_Configure.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.APM_Configure.Location = New System.Drawing.Point(89, 201)
        Me.APM_Configure.Name = "APM_Configure"
        Me.APM_Configure.Size = New System.Drawing.Size(125, 35)
        Me.APM_Configure.TabIndex = 15
        Me.APM_Configure.Text = "Configure APM"
        Me.APM_Configure.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 350)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "USB Devices Found"
        '
        'USB_Devices
        '
        Me.USB_Devices.FormattingEnabled = True
        Me.USB_Devices.Location = New System.Drawing.Point(8, 367)
        Me.USB_Devices.Name = "USB_Devices"
        Me.USB_Devices.Size = New System.Drawing.Size(491, 173)
        Me.USB_Devices.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(5, 550)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "APM Devices Found"
        '
        'APM_Devices
        '
        Me.APM_Devices.FormattingEnabled = True
        Me.APM_Devices.Location = New System.Drawing.Point(8, 566)
        Me.APM_Devices.Name = "APM_Devices"
        Me.APM_Devices.Size = New System.Drawing.Size(491, 30)
        Me.APM_Devices.TabIndex = 19
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(73, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(141, 60)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Downloading Software"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'Label7
        '
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(224, 239)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 14)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "0"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ReprogramAPMButton
        '
        Me.ReprogramAPMButton.Enabled = False
        Me.ReprogramAPMButton.Location = New System.Drawing.Point(162, 201)
        Me.ReprogramAPMButton.Name = "ReprogramAPMButton"
        Me.ReprogramAPMButton.Size = New System.Drawing.Size(97, 35)
        Me.ReprogramAPMButton.TabIndex = 22
        Me.ReprogramAPMButton.Text = "Enter Boot Mode"
        Me.ReprogramAPMButton.UseVisualStyleBackColor = True
        Me.ReprogramAPMButton.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(140, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 20)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "0"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(2, 239)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Calibration Ok"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 60000
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = True
        Me.ToolStripStatusLabel1.Location = New System.Drawing.Point(5, 255)
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel1.TabIndex = 26
        Me.ToolStripStatusLabel1.Text = "."
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = True
        Me.ToolStripStatusLabel2.Location = New System.Drawing.Point(100, 255)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel2.TabIndex = 27
        Me.ToolStripStatusLabel2.Text = "."
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.AutoSize = True
        Me.ToolStripStatusLabel3.Location = New System.Drawing.Point(5, 270)
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel3.TabIndex = 28
        Me.ToolStripStatusLabel3.Text = "."
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.AutoSize = True
        Me.ToolStripStatusLabel4.Location = New System.Drawing.Point(100, 270)
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel4.TabIndex = 29
        Me.ToolStripStatusLabel4.Text = "."
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = True
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel5.Location = New System.Drawing.Point(200, 255)
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel5.TabIndex = 30
        Me.ToolStripStatusLabel5.Text = "."
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.AutoSize = True
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel6.Location = New System.Drawing.Point(200, 270)
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel6.TabIndex = 32
        Me.ToolStripStatusLabel6.Text = "."
        '
        'APM_Gen
        '
        Me.APM_Gen.FormattingEnabled = True
        Me.APM_Gen.Location = New System.Drawing.Point(724, 51)
        Me.APM_Gen.Name = "APM_Gen"
        Me.APM_Gen.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.APM_Gen.Size = New System.Drawing.Size(117, 147)
        Me.APM_Gen.TabIndex = 34
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(721, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "APM Gen"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.AutoSize = True
        Me.ToolStripStatusLabel7.Location = New System.Drawing.Point(5, 285)
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel7.TabIndex = 35
        Me.ToolStripStatusLabel7.Text = "."
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.AutoSize = True
        Me.ToolStripStatusLabel8.Location = New System.Drawing.Point(100, 285)
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel8.TabIndex = 36
        Me.ToolStripStatusLabel8.Text = "."
        '
        'APM_BL
        '
        Me.APM_BL.FormattingEnabled = True
        Me.APM_BL.Location = New System.Drawing.Point(847, 51)
        Me.APM_BL.Name = "APM_BL"
        Me.APM_BL.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.APM_BL.Size = New System.Drawing.Size(117, 147)
        Me.APM_BL.TabIndex = 37
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(844, 35)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "APM Bootloader"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.AutoSize = True
        Me.ToolStripStatusLabel10.Location = New System.Drawing.Point(100, 300)
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel10.TabIndex = 40
        Me.ToolStripStatusLabel10.Text = "."
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.AutoSize = True
        Me.ToolStripStatusLabel9.Location = New System.Drawing.Point(5, 300)
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(10, 13)
        Me.ToolStripStatusLabel9.TabIndex = 39
        Me.ToolStripStatusLabel9.Text = "."
        '
        'USB_Devices_Count
        '
        Me.USB_Devices_Count.FormattingEnabled = True
        Me.USB_Devices_Count.Location = New System.Drawing.Point(505, 367)
        Me.USB_Devices_Count.Name = "USB_Devices_Count"
        Me.USB_Devices_Count.Size = New System.Drawing.Size(109, 173)
        Me.USB_Devices_Count.TabIndex = 41
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1018, 639)
        Me.Controls.Add(Me.USB_Devices_Count)
        Me.Controls.Add(Me.ToolStripStatusLabel10)
        Me.Controls.Add(Me.ToolStripStatusLabel9)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.APM_BL)
        Me.Controls.Add(Me.ToolStripStatusLabel8)
        Me.Controls.Add(Me.ToolStripStatusLabel7)
        Me.Controls.Add(Me.APM_Gen)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ToolStripStatusLabel6)
        Me.Controls.Add(Me.ToolStripStatusLabel5)
        Me.Controls.Add(Me.ToolStripStatusLabel4)
        Me.Controls.Add(Me.ToolStripStatusLabel3)
        Me.Controls.Add(Me.ToolStripStatusLabel2)
        Me.Controls.Add(Me.ToolStripStatusLabel1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ReprogramAPMButton)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.APM_Devices)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.USB_Devices)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.APM_Configure)
        Me.Controls.Add(Me.APM_Config_Name)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.APM_Firmware)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.APM_Function)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "APM Configurator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutDorderiaConfiguratorToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APM_Function As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents APM_Firmware As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents APM_Config_Name As System.Windows.Forms.ListBox
    Friend WithEvents APM_Configure As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents USB_Devices As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents APM_Devices As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents InformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents APM_Bootloader As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutDorderiaConfiguratorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ApmInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents WebSiteToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseTestWebsiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisableAdvancedFunctionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprogramAPMButton As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents AutomaticToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.Label
    Friend WithEvents DownloadUpdatesNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadFirmwareAndSoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DownloadALLUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutomaticallyUpdateAPMsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.Label
    Friend WithEvents APM_Gen As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.Label
    Friend WithEvents APM_BL As System.Windows.Forms.ListBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.Label
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.Label
    Friend WithEvents USB_Devices_Count As System.Windows.Forms.ListBox

End Class
