' Declares the form's controls and a set of process-wide values. Each control is held in a Friend
' WithEvents field, so event handlers elsewhere in the partial class can bind to it with Handles
' clauses. The Shared fields at the end hold device, storage and brand details that are not tied
' to any one form instance. The fields only hold references; they stay Nothing until something
' creates and assigns the controls, so any code that touches them must run after that setup.
' Because Form1 is Partial, these declarations merge with its other parts into one type at compile
' time.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the non-visual components the form owns. It is typed as the IContainer interface, so
    ''' any implementation can be assigned, and it remains Nothing until that happens.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new Panel to this field detaches Handles-bound handlers from
    ''' the old object and attaches them to the new one. Friend lets other code in the same assembly
    ''' reach the control directly.
    ''' </summary>
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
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
    ''' <summary>
    ''' Like every field here, it is Nothing until assigned, so reading its Items before the form is
    ''' built throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents lstResults As ListBox
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    ''' <summary>
    ''' Dialog components are declared next to the visual controls. Because they are WithEvents,
    ''' their events, such as FileOk, can be wired with Handles clauses in another part of the
    ''' class.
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
    Friend WithEvents Label54 As Label
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Label58 As Label
    Friend WithEvents TextBox15 As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents TextBox16 As TextBox
    Friend WithEvents GroupBox17 As GroupBox
    Friend WithEvents Label62 As Label
    Friend WithEvents TextBox17 As TextBox
    Friend WithEvents Label59 As Label
    Friend WithEvents Label60 As Label
    Friend WithEvents Label61 As Label
    Friend WithEvents GroupBox18 As GroupBox
    Friend WithEvents GroupBox19 As GroupBox
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TextDef As Label
    Friend WithEvents Label15 As Label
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
    ''' <summary>
    ''' MinMax1 to MinMax5 are plain Label fields. Nothing in these declarations ties them to
    ''' particular track bars, so any pairing exists only in the code that sets their text.
    ''' </summary>
    Friend WithEvents MinMax5 As Label
    Friend WithEvents MinMax4 As Label
    Friend WithEvents MinMax3 As Label
    Friend WithEvents MinMax2 As Label
    Friend WithEvents MinMax1 As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents CheckBox8 As CheckBox
    Friend WithEvents GroupBox20 As GroupBox
    ''' <summary>
    ''' Radio buttons are mutually exclusive only among siblings in the same parent container.
    ''' Whether these four RB_DP buttons act as one group therefore depends on which control they
    ''' are added to, not on these field declarations.
    ''' </summary>
    Friend WithEvents RB_DP0 As RadioButton
    Friend WithEvents RB_DP1 As RadioButton
    Friend WithEvents RB_DP2 As RadioButton
    Friend WithEvents RB_DP3 As RadioButton
    Friend WithEvents Label73 As Label
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents LoadFactoryDefaultsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label76 As Label
    Friend WithEvents RadioButton15 As RadioButton
    Friend WithEvents RadioButton14 As RadioButton
    Friend WithEvents RadioButton16 As RadioButton
    Friend WithEvents RadioButton13 As RadioButton
    Friend WithEvents TextBox13 As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents Label75 As Label
    ''' <summary>
    ''' Declaring Buttons and menu items WithEvents is what allows a handler elsewhere in Form1 to
    ''' use a clause such as Handles TextDefBut.Click.
    ''' </summary>
    Friend WithEvents TextDefBut As Button
    Friend WithEvents CheckBox10 As CheckBox
    Friend WithEvents CheckBox9 As CheckBox
    Friend WithEvents TextOp1But As Button
    Friend WithEvents TextOp2But As Button

    ''' <summary>
    ''' Shared fields belong to the Form1 type itself, so there is one copy no matter how many Form1
    ''' instances exist. Code reads and writes them as Form1.DataStoragePath and so on, without
    ''' needing an instance.
    ''' </summary>
    Public Shared DataStoragePath As String
    Public Shared ApmDevicePathName As String
    ''' <summary>
    ''' A Boolean field starts as False, so this flag reads False until some code sets it. The
    ''' neighbouring String fields default to Nothing, so callers must check for Nothing before
    ''' using them.
    ''' </summary>
    Public Shared ApmDeviceDetected As Boolean
    Public Shared ApmDeviceManufacturer As String
    Public Shared ApmDeviceProductName As String
    Public Shared ApmDeviceProductFirmware As String
    ''' <summary>
    ''' These brand strings have no initializers, and nothing here derives one from another, so each
    ''' must be assigned on its own before it is read.
    ''' </summary>
    Public Shared Brand As String
    Public Shared BrandProdFamilyName As String
    Public Shared BrandProdCodeName As String
    Public Shared BrandWebSite As String
    Public Shared BrandPath As String
    Public Shared BrandInstallPath As String

End Class
