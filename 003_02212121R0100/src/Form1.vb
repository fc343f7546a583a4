' Declares the designer-managed half of a partial Windows Forms window. It holds fields for the
' window's labels, text boxes, track bars, radio buttons, check boxes, panels, group boxes, tab
' pages, menu items, status strip and file dialogs, plus shared fields for device and brand
' details. Because every control field is declared WithEvents, any method of this partial class
' can attach to that control's events with a Handles clause. Assigning a different control to such
' a field moves those handlers to the new object. The shared fields exist once per process rather
' than once per window, so every Form1 instance and any other class reading them through Form1
' sees the same values.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control reachable from anywhere in the same assembly, so other classes can
    ''' read or change control state directly. Renaming one of these fields breaks compilation of
    ''' every Handles clause and every reference that uses the old name.
    ''' </summary>
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among siblings in the same parent container. Each
    ''' GroupBox or Panel here that holds radio buttons therefore forms its own independent choice,
    ''' and moving a button to another container changes which buttons it clears.
    ''' </summary>
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox4 As GroupBox
    ''' <summary>
    ''' TrackBar1 and TrackBar1Label are separate controls, and nothing in these declarations links
    ''' them. Any text on the label that reflects the bar's Value must be written by code when the
    ''' bar changes.
    ''' </summary>
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label9 As Label
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBox6 As GroupBox
    ''' <summary>
    ''' The TabControl shows one TabPage at a time. Controls on hidden pages still exist and keep
    ''' their values, so code can read them whether or not their page is selected.
    ''' </summary>
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label31 As Label
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents TrackBar2Label As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents TrackBar2 As TrackBar
    Friend WithEvents Label23 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Panel9 As Panel
    Friend WithEvents RadioButton27 As RadioButton
    Friend WithEvents RadioButton31 As RadioButton
    Friend WithEvents RadioButton32 As RadioButton
    Friend WithEvents RadioButton33 As RadioButton
    Friend WithEvents Label16 As Label
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Panel7 As Panel
    Friend WithEvents RadioButton23 As RadioButton
    Friend WithEvents RadioButton24 As RadioButton
    Friend WithEvents RadioButton25 As RadioButton
    Friend WithEvents RadioButton26 As RadioButton
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents RadioButton21 As RadioButton
    Friend WithEvents RadioButton22 As RadioButton
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents TextBox10 As TextBox
    Friend WithEvents TextBox9 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents RadioButton19 As RadioButton
    Friend WithEvents RadioButton20 As RadioButton
    Friend WithEvents Label32 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents TrackBar3Label As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents TrackBar3 As TrackBar
    Friend WithEvents Label29 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel10 As Panel
    Friend WithEvents RadioButton34 As RadioButton
    Friend WithEvents RadioButton35 As RadioButton
    Friend WithEvents RadioButton36 As RadioButton
    Friend WithEvents RadioButton37 As RadioButton
    Friend WithEvents Label36 As Label
    Friend WithEvents CheckBox4 As CheckBox
    Friend WithEvents Panel12 As Panel
    Friend WithEvents RadioButton41 As RadioButton
    Friend WithEvents RadioButton42 As RadioButton
    Friend WithEvents RadioButton43 As RadioButton
    Friend WithEvents RadioButton44 As RadioButton
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents Panel13 As Panel
    Friend WithEvents RadioButton45 As RadioButton
    Friend WithEvents RadioButton46 As RadioButton
    Friend WithEvents CheckBox6 As CheckBox
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox12 As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents Label42 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents RadioButton49 As RadioButton
    Friend WithEvents RadioButton50 As RadioButton
    Friend WithEvents Label43 As Label
    Friend WithEvents Label44 As Label
    ''' <summary>
    ''' The status strip holds ToolStripStatusLabel1 and ToolStripStatusLabel2. Their Text can be
    ''' set at any time to report state to the user.
    ''' </summary>
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents MenuStrip1 As MenuStrip
    ''' <summary>
    ''' The menu items are WithEvents like the other controls, so their Click handlers attach
    ''' through Handles clauses on these field names.
    ''' </summary>
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents APMToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AboutDorderiaConfiguratorToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label45 As Label
    Friend WithEvents TrackBar5 As TrackBar
    Friend WithEvents Label46 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TrackBar4 As TrackBar
    Friend WithEvents Label25 As Label
    Friend WithEvents TabPage3 As TabPage
    ''' <summary>
    ''' A ListBox stores its entries as Object and displays each one through its ToString result.
    ''' Adding a custom object therefore shows whatever that method returns.
    ''' </summary>
    Friend WithEvents lstResults As ListBox
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    ''' <summary>
    ''' A file dialog's FileName is only meaningful after ShowDialog returns DialogResult.OK. On
    ''' Cancel, it keeps its previous value, which may be empty.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents GroupBox14 As GroupBox
    Friend WithEvents Label47 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents TrackBar6 As TrackBar
    Friend WithEvents Label49 As Label
    Friend WithEvents Panel3 As Panel
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents RadioButton12 As RadioButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents RadioButton10 As RadioButton
    Friend WithEvents CheckBox7 As CheckBox
    Friend WithEvents GroupBox15 As GroupBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents TrackBar7 As TrackBar
    Friend WithEvents Label52 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents Label53 As Label
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents GroupBox18 As GroupBox
    ''' <summary>
    ''' ToolStripSeparator items only draw a divider line between menu entries and raise no Click
    ''' events.
    ''' </summary>
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    ''' <summary>
    ''' TextDef, TextOp1 and TextOp2 are labels, each declared next to a button with the same name
    ''' plus But. Nothing in these declarations connects a button to its label.
    ''' </summary>
    Friend WithEvents TextDef As Label
    Friend WithEvents TextOp1 As Label
    Friend WithEvents TextOp2 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents TrackBar9 As TrackBar
    Friend WithEvents Label54 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents TrackBar8 As TrackBar
    Friend WithEvents Label17 As Label
    Friend WithEvents TrackBar9Label As Label
    Friend WithEvents TrackBar8Label As Label
    Friend WithEvents TrackBar1Label As Label
    Friend WithEvents TrackBar7Label As Label
    Friend WithEvents TrackBar6Label As Label
    Friend WithEvents TrackBar5Label As Label
    Friend WithEvents TrackBar4Label As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label72 As Label
    ''' <summary>
    ''' MinMax1 to MinMax5 are plain labels. Their text is whatever code assigns, and they do not
    ''' derive from any TrackBar's Minimum or Maximum.
    ''' </summary>
    Friend WithEvents MinMax5 As Label
    Friend WithEvents MinMax4 As Label
    Friend WithEvents MinMax3 As Label
    Friend WithEvents MinMax2 As Label
    Friend WithEvents MinMax1 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents GroupBox20 As GroupBox
    ''' <summary>
    ''' RB_DP0 to RB_DP3 share GroupBox20 only if the designer places them there. If they do,
    ''' checking one unchecks the other three, so exactly one stays checked once any has been
    ''' chosen.
    ''' </summary>
    Friend WithEvents RB_DP0 As RadioButton
    Friend WithEvents RB_DP1 As RadioButton
    Friend WithEvents RB_DP2 As RadioButton
    Friend WithEvents RB_DP3 As RadioButton
    Friend WithEvents Label73 As Label
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents LoadFactoryDefaultsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TabPage5 As TabPage
    ''' <summary>
    ''' Lin_In and Lin_Out text boxes come in input and output pairs indexed 0 and 19, with matching
    ''' Lin_Lab labels. TextBox.Text is always a String, so numeric use needs parsing that can fail
    ''' on empty or malformed entries.
    ''' </summary>
    Friend WithEvents Lin_In_0 As TextBox
    Friend WithEvents Lin_Out_0 As TextBox
    Friend WithEvents Label66 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents Lin_Lab_19 As Label
    Friend WithEvents Lin_Out_19 As TextBox
    Friend WithEvents Lin_In_19 As TextBox
    Friend WithEvents Lin_Lab_0 As Label
    Friend WithEvents Lin_Lab_2 As Label
    Friend WithEvents Lin_Lab_1 As Label
    Friend WithEvents Label97 As Label
    Friend WithEvents Label96 As Label
    Friend WithEvents Label95 As Label
    Friend WithEvents Label94 As Label
    Friend WithEvents Label93 As Label
    Friend WithEvents Label92 As Label
    Friend WithEvents TrackBar10 As TrackBar
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label68 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents Label74 As Label
    ''' <summary>
    ''' The RB_Thermo_Type radio buttons are named for the letters B, E, J, K, N, R, S and T. They
    ''' are mutually exclusive only where they share one parent container.
    ''' </summary>
    Friend WithEvents RB_Thermo_Type_E As RadioButton
    Friend WithEvents RB_Thermo_Type_B As RadioButton
    Friend WithEvents Label76 As Label
    Friend WithEvents Preset1 As Button
    Friend WithEvents Label85 As Label
    Friend WithEvents TextDefBut As Button
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents TextOp1But As Button
    Friend WithEvents TextOp2But As Button
    Friend WithEvents Label83 As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents Label81 As Label
    Friend WithEvents Label80 As Label
    Friend WithEvents TextBox18 As TextBox
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents CheckBox11 As CheckBox
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel11 As Panel
    Friend WithEvents RB_Thermo_Type_T As RadioButton
    Friend WithEvents RB_Thermo_Type_S As RadioButton
    Friend WithEvents RB_Thermo_Type_R As RadioButton
    Friend WithEvents RB_Thermo_Type_N As RadioButton
    Friend WithEvents RB_Thermo_Type_K As RadioButton
    Friend WithEvents RB_Thermo_Type_J As RadioButton
    Friend WithEvents GroupBox17 As GroupBox
    ''' <summary>
    ''' RB_NRF_50 and RB_NRF_60 form a two-way choice when they share a container. Checking one
    ''' clears the other.
    ''' </summary>
    Friend WithEvents RB_NRF_50 As RadioButton
    Friend WithEvents RB_NRF_60 As RadioButton
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox19 As GroupBox
    ''' <summary>
    ''' RB_U_F and RB_U_C form another two-way choice, independent of the others as long as they sit
    ''' in their own container.
    ''' </summary>
    Friend WithEvents RB_U_F As RadioButton
    Friend WithEvents RB_U_C As RadioButton
    Friend WithEvents Label6 As Label

    ''' <summary>
    ''' DataStoragePath is Nothing until assigned. VB's &amp; operator treats Nothing as an empty
    ''' string, but IO.Path.Combine and file APIs throw on a Nothing argument.
    ''' </summary>
    Public Shared DataStoragePath As String
    ''' <summary>
    ''' ApmDevicePathName holds a path string for the detected device. It stays Nothing until code
    ''' assigns it, so code must check it before use.
    ''' </summary>
    Public Shared ApmDevicePathName As String
    ''' <summary>
    ''' Shared Boolean fields start as False. ApmDeviceDetected therefore reads as not detected
    ''' until code explicitly sets it to True.
    ''' </summary>
    Public Shared ApmDeviceDetected As Boolean
    ''' <summary>
    ''' The manufacturer, product name and firmware strings start as Nothing and are independent of
    ''' ApmDeviceDetected. Setting the flag does not fill them, and clearing it does not reset them.
    ''' </summary>
    Public Shared ApmDeviceManufacturer As String
    Public Shared ApmDeviceProductName As String
    Public Shared ApmDeviceProductFirmware As String
    ''' <summary>
    ''' In VB, the trailing As String applies to every name in the list, so all four brand fields
    ''' are Strings. Each starts as Nothing until assigned.
    ''' </summary>
    Public Shared Brand, BrandProdFamilyName, BrandProdCodeName, BrandWebSite As String
    ''' <summary>
    ''' BrandPath and BrandInstallPath are both Strings for the same reason. Being Shared, a value
    ''' written by one window is seen by every other Form1 instance.
    ''' </summary>
    Public Shared BrandPath, BrandInstallPath As String

End Class
