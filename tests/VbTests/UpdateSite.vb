Imports System.IO
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports System.Xml.Linq

''' <summary>
''' The update web site stand-in (stubs/web/updatesite.py) while the tests of ApmConfigurator and
''' DeviceSelector run: its folder filled from the build's out/ and served on 127.0.0.1.
''' </summary>
Public Class UpdateSite
    Implements IDisposable

    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(UpdateSite).Assembly.Location), "..", "..", ".."))
    Public Shared ReadOnly Out As String = Path.Combine(Root, "out")
    Public ReadOnly Folder As String = NewFolder()
    Public ReadOnly Address As String
    Private ReadOnly Server As Process

    Public Sub New()
        Python("fill", Out, Folder).WaitForExit()
        Server = Python("serve", Folder)
        Address = "http://127.0.0.1:" & Server.StandardOutput.ReadLine() & "/"
    End Sub

    Private Shared Function Python(ParamArray args As String()) As Process
        Dim line = String.Join(" ", {Path.Combine(Root, "stubs", "web", "updatesite.py")}.Concat(args).Select(Function(a) """" & a & """"))
        Return Process.Start(New ProcessStartInfo("python3", line) With {.UseShellExecute = False, .RedirectStandardOutput = True})
    End Function

    Public Shared Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>An address on this machine where nothing listens.</summary>
    Public Shared Function Unreachable() As String
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Return "http://127.0.0.1:" & port & "/"
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
    End Sub

End Class

''' <summary>
''' The processes of this machine whose command line holds the text (and whose environment holds the
''' variable, when one is given): the programs a test had started.
''' </summary>
Public Module Processes

    Public Function Running(text As String, Optional variable As String = Nothing) As List(Of Process)
        Dim found As New List(Of Process)
        For Each folder In Directory.GetDirectories("/proc").Where(Function(d) IsNumeric(Path.GetFileName(d)))
            Try
                If File.ReadAllText(folder & "/cmdline").Contains(text) AndAlso
                   (variable Is Nothing OrElse File.ReadAllText(folder & "/environ").Split(ChrW(0)).Contains(variable)) Then
                    found.Add(Process.GetProcessById(CInt(Path.GetFileName(folder))))
                End If
            Catch ex As Exception
            End Try
        Next
        Return found
    End Function

End Module

<CollectionDefinition("Update site")>
Public Class UpdateSiteCollection
    Implements ICollectionFixture(Of UpdateSite)
End Class

''' <summary>
''' A program run as a process of its own (it ends with End), with its own HOME (so its own Mono
''' registry).
''' Inside, /usr/share (Mono's CommonApplicationData, where ApmConfigurator installs) is an overlay
''' whose writes land in Share. Disposing it ends what it started.
''' </summary>
Public Class Child
    Implements IDisposable

    Public ReadOnly Home As String = UpdateSite.NewFolder()
    Public ReadOnly Share As String = UpdateSite.NewFolder()
    Public ReadOnly Apm As String = Path.Combine(Share, "Dorderia", "APM")
    Public Process As Process
    ''' <summary>What the program wrote to its standard output, such as the calls Mono traces.</summary>
    Public ReadOnly Output As New Text.StringBuilder

    ''' <summary>Runs mono with its options (a --trace, say) on the program.</summary>
    Public Sub Start(exe As String, proxy As String, Optional monoOptions As String = "")
        Dim mount = "mount -t overlay overlay -o lowerdir=/usr/share,upperdir=" & Share & ",workdir=" & UpdateSite.NewFolder() & " /usr/share"
        Dim info As New ProcessStartInfo("unshare", "--user --map-root-user --mount sh -c """ & mount & " && exec mono " & monoOptions & " '" & exe & "'""") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        info.EnvironmentVariables("HOME") = Home
        info.EnvironmentVariables("http_proxy") = proxy
        Process = Process.Start(info)
        AddHandler Process.OutputDataReceived, Sub(sender, e)
                                                   SyncLock Output
                                                       Output.AppendLine(e.Data)
                                                   End SyncLock
                                               End Sub
        Process.BeginOutputReadLine()
    End Sub

    ''' <summary>A registry value the program saved with SaveSetting("DeviceSelector", section, name).</summary>
    Public Function Setting(section As String, name As String) As String
        Dim file = Path.Combine(Home, ".mono", "registry", "CurrentUser", "software", "vb and vba program settings", "deviceselector", section.ToLower(), "values.xml")
        Return XDocument.Load(file).Root.Elements("value").First(Function(v) v.Attribute("name").Value = name).Value
    End Function

    ''' <summary>The processes started with this HOME whose command line names the program.</summary>
    Public Function Started(program As String) As List(Of Process)
        Return Running(program, "HOME=" & Home)
    End Function

    ''' <summary>Waits for the program to end, pressing the keys (X keysyms) now and then for the box it shows.</summary>
    Public Function Ends(ParamArray keys As Integer()) As Boolean
        Dim display = XOpenDisplay(IntPtr.Zero)
        For i = 1 To 30
            If Process.WaitForExit(1000) Then Exit For
            For Each key In keys
                XTestFakeKeyEvent(display, XKeysymToKeycode(display, New IntPtr(key)), True, IntPtr.Zero)
                XTestFakeKeyEvent(display, XKeysymToKeycode(display, New IntPtr(key)), False, IntPtr.Zero)
            Next
            XFlush(display)
        Next
        XCloseDisplay(display)
        Return Process.HasExited
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p In Started("")
            p.Kill()
        Next
    End Sub

    <DllImport("libX11.so.6")>
    Private Shared Function XOpenDisplay(name As IntPtr) As IntPtr
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XCloseDisplay(display As IntPtr) As Integer
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XKeysymToKeycode(display As IntPtr, keysym As IntPtr) As Byte
    End Function
    <DllImport("libX11.so.6")>
    Private Shared Function XFlush(display As IntPtr) As Integer
    End Function
    <DllImport("libXtst.so.6")>
    Private Shared Function XTestFakeKeyEvent(display As IntPtr, keycode As UInteger, press As Boolean, delay As IntPtr) As Integer
    End Function

End Class
