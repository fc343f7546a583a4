' Declares the main window's controls and the state the rest of the class shares: device detection
' results, brand name strings with the storage and install paths taken from them, and two images
' of the meter's settings memory. The controls are declared WithEvents, so handlers in the partial
' class can bind to them with Handles clauses. The Shared fields exist once per process and can be
' read as Form1.Name without a form instance.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.IO.File
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents wires every method with a Handles clause for a control whenever its field is
    ''' assigned. Putting a new control object in a field moves those handlers from the old object
    ''' to the new one.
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
    Friend WithEvents Label32 As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Lin_Out_7 As TextBox

    ''' <summary>
    ''' Both names share the one As String clause. Like the other Shared strings, they hold Nothing
    ''' until something assigns them.
    ''' </summary>
    Public Shared DataStoragePath, ApmDevicePathName As String
    ''' <summary>
    ''' Starts False, and the three strings below start as Nothing, so code reading them must allow
    ''' for a device that was never detected.
    ''' </summary>
    Public Shared ApmDeviceDetected As Boolean
    Public Shared ApmDeviceManufacturer As String
    Public Shared ApmDeviceProductName As String
    Public Shared ApmDeviceProductFirmware As String

    ''' <summary>
    ''' The trailing comments give the source of each value and the folder layout the two path
    ''' fields follow.
    ''' </summary>
    Public Shared Brand As String                'Brand.Name    
    Public Shared BrandProdFamilyName As String  'Brand.TransducerDevice.ProductLineName
    Public Shared BrandProdCodeName As String    'Brand.TransducerDevice.ProductName    
    Public Shared BrandWebSite As String 'Brand.WebSite 
    Public Shared BrandPath As String  'Environment.UserName/Documents Folder/Brand.Name/Brand.TransducerDevice.ProductLineName/Brand.TransducerDevice.ProductName/
    Public Shared BrandInstallPath As String     '"C:\Program Files (x86)\" + Brand.Name + "\" + Brand.TransducerDevice.ProductLineName/                                
    ''' <summary>
    ''' Defaults to False.
    ''' </summary>
    Public Shared BrandAdmin As Boolean

    ''' <summary>
    ''' The meter's settings memory (512 bytes) as the form holds it, and as last read, written or
    ''' saved; IsWorkingSameAsStored compares the two. Handlers that test FormConstructionFinished
    ''' do nothing until Form1_Load sets it.
    ''' </summary>
    Public Shared DevMemImgWorking(511), DevMemImgStored(511) As Byte
    ''' <summary>
    ''' Designer initialization sets control properties such as checked states and track bar values,
    ''' which can raise Changed events before the form has loaded. This False default is what keeps
    ''' those handlers idle. Because the flag is Shared, a second Form1 instance would find it
    ''' already True.
    ''' </summary>
    Public Shared FormConstructionFinished As Boolean

    ''' <summary>
    ''' Per instance rather than Shared, so each form starts with it False.
    ''' </summary>
    Private InitialMode As Boolean

End Class
