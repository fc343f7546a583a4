Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.ApplicationServices

' One test at a time: the stand-ins read process-wide environment variables, and Mono's Windows
' Forms does not build forms on several threads at once.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts a program the way its My.Application does and hands back its main window.</summary>
Public Module Start

    <DllImport("__Internal")>
    Private Function mono_runtime_set_main_args(argc As Integer, argv As String()) As Integer
    End Function

    Private ReadOnly Host As String = Environment.GetCommandLineArgs()(0)

    ''' <summary>The command line the program under test sees through Command().</summary>
    Public Sub CommandLine(ParamArray args As String())
        Dim argv = {Host}.Concat(args).ToArray()
        mono_runtime_set_main_args(argv.Length, argv)
    End Sub

    Public Function MainForm(app As WindowsFormsApplicationBase) As Form
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app), Form)
    End Function

    ''' <summary>A new process has no device handles; the module keeps those of an earlier run in this process closed.</summary>
    Public Sub ForgetHandles(functions As Type)
        For Each name In {"hidHandle", "readHandle", "writeHandle"}
            functions.GetField(name, BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        Next
    End Sub

    ''' <summary>Moves the track bar as a user would: its value, then its Scroll event.</summary>
    Public Sub Scroll(bar As TrackBar, value As Integer)
        bar.Value = value
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
    End Sub

    ''' <summary>Shows the form and lets it handle its pending messages.</summary>
    Public Sub Open(f As Form)
        f.Show()
        Application.DoEvents()
    End Sub

End Module

''' <summary>
''' Answers the modal boxes a program shows (MsgBox, InputBox, file dialogs), in order. Each answer
''' is the text of the button to press, or "button|text" to type text first. Shown keeps what
''' each box said.
''' </summary>
Public Class Answers
    Implements IDisposable

    Private ReadOnly pending As New Queue(Of String)
    Public ReadOnly Shown As New List(Of String)
    Private WithEvents Ticker As New Timer With {.Interval = 30}

    Public Sub New(ParamArray answers As String())
        For Each a In answers
            pending.Enqueue(a)
        Next
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim box = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
        If box Is Nothing OrElse pending.Count = 0 Then Return
        Dim parts = pending.Dequeue().Split("|"c)
        Dim field = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Shown.Add(box.Text & ": " & If(field Is Nothing, String.Join(" ", Controls(box).OfType(Of Label).Select(Function(l) l.Text)), CStr(field.GetValue(box))))
        If parts.Length > 1 Then
            Dim entry = Controls(box).First(Function(c) c.Visible AndAlso (TypeOf c Is TextBox OrElse
                (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)))
            entry.Text = parts(1)
        End If
        Controls(box).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = parts(0)).PerformClick()
    End Sub

    Private Shared Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controls(x)))
    End Function

    ''' <summary>True when every answer was used.</summary>
    Public ReadOnly Property Done As Boolean
        Get
            Return pending.Count = 0
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub

End Class
