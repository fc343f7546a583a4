' Declares the main window's controls as Friend WithEvents fields, so other code in the assembly
' can reach them and handlers can attach through Handles clauses. It also adds Shared fields for a
' storage path, detected-device details and brand text. Because those fields are Shared, there is
' one copy per application domain, and code reads and writes them through Form1 itself rather than
' through a form instance.
Imports System.Drawing.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because each field is WithEvents, assigning a different control to it detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one; while a field
    ''' is Nothing, no handler bound to it runs.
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
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TrackBar1 As TrackBar
    Friend WithEvents Label9 As Label
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents GroupBox6 As GroupBox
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

    ''' <summary>
    ''' Shared String fields start as Nothing until some code assigns them, so string operations on
    ''' them need a Nothing check when they could run before assignment.
    ''' </summary>
    Public Shared DataStoragePath As String
    Public Shared ApmDevicePathName As String
    ''' <summary>
    ''' Starts as False, so the device counts as not detected until some code sets this field.
    ''' </summary>
    Public Shared ApmDeviceDetected As Boolean
    Public Shared ApmDeviceManufacturer As String
    Public Shared ApmDeviceProductName As String
    Public Shared ApmDeviceProductFirmware As String
    ''' <summary>
    ''' The brand fields are public mutable strings with no checks here, so any code in the program
    ''' can overwrite them and every form sees the same values.
    ''' </summary>
    Public Shared Brand As String
    Public Shared BrandProdFamilyName As String
    Public Shared BrandProdCodeName As String
    Public Shared BrandWebSite As String
    Public Shared BrandPath As String
    Public Shared BrandInstallPath As String

End Class
