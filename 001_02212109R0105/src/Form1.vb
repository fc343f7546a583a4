<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so any method in this class whose Handles clause
    ''' names the field is attached to whatever control is currently assigned to it. Assigning a
    ''' different control moves those handlers to the new one, and assigning Nothing detaches them.
    ''' Friend access lets any code in the same assembly read or replace these controls.
    ''' </summary>
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox8 As TextBox
    Friend WithEvents Label35 As Label
    ''' <summary>
    ''' Windows Forms makes radio buttons that share one parent container, such as a Panel or
    ''' GroupBox, mutually exclusive. The order of these field declarations sets neither a control's
    ''' parent nor its tab order, so the fields after a container are not necessarily inside it.
    ''' </summary>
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
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents MenuStrip1 As MenuStrip
    ''' <summary>
    ''' A ToolStripMenuItem is not a Control, so it never appears in the form's Controls collection.
    ''' Code that walks Controls to find or reset controls skips menu items, which are reached only
    ''' through these fields or their owning strip's Items.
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
    ''' <summary>
    ''' TrackBar.Value must stay between Minimum and Maximum inclusive, and assigning a value
    ''' outside that range throws ArgumentOutOfRangeException. Any value written to Value must be
    ''' checked or clamped first; for example, with a range of 0 to 10, assigning 12 throws instead
    ''' of stopping at 10.
    ''' </summary>
    Friend WithEvents TrackBar5 As TrackBar
    Friend WithEvents Label46 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TrackBar4 As TrackBar
    Friend WithEvents Label25 As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents lstResults As ListBox
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    ''' <summary>
    ''' The dialog is kept as a field, so the same instance is shown on every open. Its FileName
    ''' keeps the last choice between calls.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a name, and only then does
    ''' FileName hold a fresh choice. After Cancel, FileName keeps whatever it held before, so code
    ''' must test the result rather than the property.
    ''' </summary>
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
    Friend WithEvents GB_TB_T As GroupBox
    Friend WithEvents Label54 As Label
    ''' <summary>
    ''' TextBox.Text is always a string and may be empty or not a number. Numeric use needs a parse,
    ''' and Double.TryParse returns False on bad input where Double.Parse would throw.
    ''' </summary>
    Friend WithEvents TB_M_UT As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents Label62 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TextDef As Label
    Friend WithEvents TextOp1 As Label
    Friend WithEvents TextOp2 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label63 As Label
    Friend WithEvents TrackBar9 As TrackBar
    Friend WithEvents Label17 As Label
    Friend WithEvents Label64 As Label
    Friend WithEvents Label65 As Label
    Friend WithEvents TrackBar8 As TrackBar
    Friend WithEvents Label66 As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Label68 As Label
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents TrackBar9Label As Label
    Friend WithEvents TrackBar8Label As Label
    Friend WithEvents TrackBar1Label As Label
    Friend WithEvents TrackBar7Label As Label
    Friend WithEvents TrackBar6Label As Label
    Friend WithEvents TrackBar5Label As Label
    Friend WithEvents TrackBar4Label As Label
    Friend WithEvents Label77 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents MinMax5 As Label
    Friend WithEvents MinMax4 As Label
    Friend WithEvents MinMax3 As Label
    Friend WithEvents MinMax2 As Label
    Friend WithEvents MinMax1 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents GroupBox20 As GroupBox
    Friend WithEvents RB_DP0 As RadioButton
    Friend WithEvents RB_DP1 As RadioButton
    Friend WithEvents RB_DP2 As RadioButton
    Friend WithEvents RB_DP3 As RadioButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents LoadFactoryDefaultsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label76 As Label
    Friend WithEvents Label75 As Label
    Friend WithEvents RB_F_Hz As RadioButton
    Friend WithEvents RB_T_mS As RadioButton
    Friend WithEvents Label78 As Label
    Friend WithEvents Label79 As Label
    Friend WithEvents TB_M_ET As TextBox
    Friend WithEvents RB_T_Sec As RadioButton
    Friend WithEvents RB_F_RPM As RadioButton
    Friend WithEvents RB_F_PPH As RadioButton
    Friend WithEvents RB_T_Min As RadioButton
    Friend WithEvents RB_ED_F As RadioButton
    Friend WithEvents RB_ED_R As RadioButton
    Friend WithEvents Label58 As Label
    Friend WithEvents TextDefBut As Button
    Friend WithEvents TextOp1But As Button
    Friend WithEvents TextOp2But As Button
    Friend WithEvents LB_ModeText As Label
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents GB_TB_F As GroupBox
    Friend WithEvents GroupBox21 As GroupBox
    Friend WithEvents RB_T As RadioButton
    Friend WithEvents RB_F As RadioButton
    Friend WithEvents GroupBox23 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label73 As Label
    Friend WithEvents GroupBox16 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBox22 As GroupBox
    Friend WithEvents GroupBox24 As GroupBox
    Friend WithEvents Label55 As Label

    ''' <summary>
    ''' Holds the part of the device path to the data storage file.
    ''' </summary>
    Public Shared DataStoragePath As String

    '''<summary>
    ''' The APM device pathname, used to access the APM device.
    '''</summary>
    Public Shared ApmDevicePathName As String

    '''<summary>
    ''' Used by code that needs to communicate with the APM device.
    '''</summary>
    Public Shared ApmDeviceDetected As Boolean

    '''<summary>
    ''' The device manufacturer, used in detecting the APM device.
    '''</summary>
    Public Shared ApmDeviceManufacturer As String

    '''<summary>
    ''' The device identifier, used in detecting the APM device.
    '''</summary>
    Public Shared ApmDeviceProductName As String

    '''<summary>
    ''' The device interface code revision, used in verifying the APM.
    '''</summary>
    Public Shared ApmDeviceProductFirmware As String

    '''<summary>
    ''' The branding of this application.
    '''</summary>
    Public Shared Brand As String
    ''' <summary>
    ''' These Shared fields hold one value per process, whichever Form1 instance reads or writes
    ''' them. They stay Nothing until code assigns them, so anything that uses them must allow for
    ''' Nothing.
    ''' </summary>
    Public Shared BrandProdFamilyName As String
    ''' <summary>
    ''' Calling an instance member such as Length or Trim on one of these fields before it is
    ''' assigned throws NullReferenceException. Passing the field to a shared helper such as
    ''' String.IsNullOrEmpty does not throw.
    ''' </summary>
    Public Shared BrandProdCodeName As String
    Public Shared BrandWebSite As String
    Public Shared BrandPath As String
    Public Shared BrandInstallPath As String

End Class
