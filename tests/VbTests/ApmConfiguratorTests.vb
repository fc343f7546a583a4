Imports System.IO

''' <summary>
''' ApmConfigurator (006): it installs into Mono's CommonApplicationData and ends with End, so each
''' test runs it as a process of its own (Child) and looks at what it left.
''' </summary>
<Collection("Update site")>
Public Class ApmConfiguratorTests

    Private Const Enter = &HFF0D, Tab = &HFF09
    Private ReadOnly Site As UpdateSite
    Private ReadOnly Version As String = FileVersionInfo.GetVersionInfo(Path.Combine(UpdateSite.Out, "ApmConfigurator.exe")).ProductVersion

    Public Sub New(site As UpdateSite)
        Me.Site = site
    End Sub

    ''' <summary>ApmConfigurator.exe alone in a folder: no local Programs to install from.</summary>
    Private Shared Function Alone() As String
        Dim exe = Path.Combine(UpdateSite.NewFolder(), "ApmConfigurator.exe")
        File.Copy(Path.Combine(UpdateSite.Out, "ApmConfigurator.exe"), exe)
        Return exe
    End Function

    <Fact>
    Public Sub FirstStartInstallsTheLocalProgramsAndStartsDeviceSelector()
        Dim source = UpdateSite.NewFolder()
        File.Copy(Path.Combine(UpdateSite.Out, "ApmConfigurator.exe"), Path.Combine(source, "ApmConfigurator.exe"))
        Directory.CreateDirectory(Path.Combine(source, "Programs", "Updates"))
        For Each f In Directory.GetFiles(Path.Combine(UpdateSite.Out, "Programs"))
            File.Copy(f, Path.Combine(source, "Programs", Path.GetFileName(f)))
        Next
        File.Copy(Path.Combine(Site.Folder, "022173-09-R11.enc"), Path.Combine(source, "Programs", "Updates", "022173-09-R11.enc"))
        Using run As New Child
            Directory.CreateDirectory(Path.Combine(run.Apm, "Updates"))
            File.WriteAllText(Path.Combine(run.Apm, "Updates", "022173-09-R09.enc"), "an older download")
            File.WriteAllText(Path.Combine(run.Apm, "ProdVer_0.9.Ver"), "0.9")
            run.Start(Path.Combine(source, "ApmConfigurator.exe"), UpdateSite.Unreachable())
            Assert.True(run.Process.WaitForExit(60000))
            Assert.Equal("Dorderia", run.Setting("Brand", "Name"))
            Assert.Equal("www.apm-vendor.example/apm", run.Setting("Brand", "WebSite"))
            Assert.Equal("/usr/share\Dorderia", run.Setting("Brand", "WorkingPath"))
            Assert.True(File.Exists(Path.Combine(run.Apm, "ProdVer_" & Version & ".Ver")))
            Assert.False(File.Exists(Path.Combine(run.Apm, "ProdVer_0.9.Ver")))
            Assert.False(File.Exists(Path.Combine(run.Apm, "Updates", "022173-09-R09.enc")))
            Assert.True(File.Exists(Path.Combine(run.Apm, "Updates", "022173-09-R11.enc")))
            Assert.True(File.Exists(Path.Combine(run.Apm, "022121-00-R10-02.exe")))
            Assert.NotEmpty(run.Started("DeviceSelector.exe"))
        End Using
    End Sub

    <Fact>
    Public Sub AnInstalledDeviceSelectorIsStarted()
        Using run As New Child
            Directory.CreateDirectory(run.Apm)
            File.Copy(Path.Combine(UpdateSite.Out, "Programs", "DeviceSelector.exe"), Path.Combine(run.Apm, "DeviceSelector.exe"))
            File.WriteAllText(Path.Combine(run.Apm, "ProdVer_" & Version & ".Ver"), Version)
            run.Start(Alone(), UpdateSite.Unreachable())
            Assert.True(run.Process.WaitForExit(60000))
            Assert.NotEmpty(run.Started("DeviceSelector.exe"))
        End Using
    End Sub

    <Fact>
    Public Sub WebInstallDecodesDeviceSelectorFromTheSite()
        Using run As New Child
            run.Start(Alone(), Site.Address)
            Assert.True(run.Process.WaitForExit(60000))
            Assert.Equal(File.ReadAllBytes(Path.Combine(Site.Folder, "DeviceSelector.exe")), File.ReadAllBytes(Path.Combine(run.Apm, "DeviceSelector.exe")))
            Assert.Equal("Disabled", run.Setting("Program", "Update"))
            Assert.NotEmpty(run.Started("DeviceSelector.exe"))
        End Using
    End Sub

    <Fact>
    Public Sub ADownloadThatIsNotDeviceSelectorIsKeptAsHtmlAndTheFailureWaitsForOk()
        Dim encoded = Path.Combine(Site.Folder, "DeviceSelector.enc")
        Dim page = Text.Encoding.ASCII.GetBytes("<html><body>This download was blocked by your firewall.</body></html>")
        File.Move(encoded, encoded & ".kept")
        Try
            File.WriteAllBytes(encoded, page)
            Using run As New Child
                run.Start(Alone(), Site.Address, "--trace=M:ObjectCollection:Add")
                Assert.True(run.Ends(Tab, Enter))
                Assert.Equal(0, run.Process.ExitCode)
                Assert.Contains("The downloaded files have been corrupted, or replaced, usually", run.Output.ToString())
                Assert.Equal(page, File.ReadAllBytes(Path.Combine(run.Apm, "DeviceSelector.html")))
                Assert.False(File.Exists(Path.Combine(run.Apm, "DeviceSelector.exe")))
            End Using
        Finally
            File.Delete(encoded)
            File.Move(encoded & ".kept", encoded)
        End Try
    End Sub

    <Fact>
    Public Sub AnUnreachableSiteWaitsForOk()
        Using run As New Child
            run.Start(Alone(), UpdateSite.Unreachable())
            Assert.False(run.Process.WaitForExit(5000))
            Assert.True(run.Ends(Tab, Enter))
            Assert.False(File.Exists(Path.Combine(run.Apm, "DeviceSelector.exe")))
        End Using
    End Sub

End Class
