Imports System.IO
Imports _022121_00_R10_02

''' <summary>022121-00-R10-02 (015), the general configurator, with the meter stand-in.</summary>
Public Class GeneralConfiguratorTests

    Private Shared Function Image(message As String) As Byte()
        Dim config(1023) As Byte
        Text.Encoding.ASCII.GetBytes(message).CopyTo(config, 580)
        config(561) = 2 ' bar graph maximum 512, minimum 0
        Return config
    End Function

    ''' <summary>Starts the program with the meter's path, as DeviceSelector does.</summary>
    Private Shared Function StartWithMeter() As Form1
        CommandLine(Meter.DefaultPath)
        Dim f = CType(MainForm(New _022121_00_R10_02.My.MyApplication()), Form1)
        Open(f)
        Return f
    End Function

    <Fact>
    Public Sub StartIdentifiesTheMeterAndReadsItsConfiguration()
        Attach(Image("AMPS"), "APM_METER_PRODUCT=APM300 Meter", "APM_METER_MANUFACTURER=Dorderia")
        Dim f = StartWithMeter()
        Assert.Equal("Connected", f.ToolStripStatusLabel2.Text)
        Assert.Equal("Dorderia", Form1.ApmDeviceManufacturer)
        Assert.Equal("APM300 Meter", Form1.ApmDeviceProductName)
        Assert.Equal("Dorderia APM300 Configurator", f.Text)
        Assert.Equal("AMPS", f.TB_Disp_Message.Text)
    End Sub

End Class
