Imports System.IO

''' <summary>
''' Sets up the meter stand-in (stubs/meter) for a test: a fresh state file and the meter's
''' identity, through the environment the stand-in reads.
''' </summary>
Public Module Meter

    ''' <summary>The path the stand-in's meter has by default (VID 04D8, PID 0E42).</summary>
    Public Const DefaultPath As String = "\\?\hid#vid_04d8&pid_0e42#apm#{4d1e55b2-f16f-11cf-88cb-001111000030}"

    ''' <summary>
    ''' Attaches a meter whose memory starts as the given configuration image (zeros when none),
    ''' with settings such as "APM_METER_PRODUCT=APM300 Meter". Returns its state file.
    ''' </summary>
    Public Function Attach(config As Byte(), ParamArray settings As String()) As String
        For Each key In Environment.GetEnvironmentVariables().Keys.Cast(Of String)().Where(Function(k) k.StartsWith("APM_METER_")).ToList()
            Environment.SetEnvironmentVariable(key, Nothing)
        Next
        Dim state = Path.Combine(Path.GetTempPath(), "apm-" & Guid.NewGuid().ToString("N") & ".state")
        If config IsNot Nothing Then File.WriteAllBytes(state, {CByte(0)}.Concat(config).ToArray())
        Environment.SetEnvironmentVariable("APM_METER_STATE", state)
        For Each s In settings
            Dim kv = s.Split({"="c}, 2)
            Environment.SetEnvironmentVariable(kv(0), kv(1))
        Next
        Return state
    End Function

    ''' <summary>The configuration image the meter holds now (state file: boot flag, then the image).</summary>
    Public Function Config(state As String, length As Integer) As Byte()
        Return File.ReadAllBytes(state).Skip(1).Take(length).ToArray()
    End Function

End Module
