''' <summary>
''' Gives a meter that sits in its bootloader (Form1.BootmodeApmHid) its model: the user picks one of
''' the downloaded firmware files, Updates\&lt;firmware id&gt;.enc, each shown with the description in
''' its .txt, and UpdateFirmware programs it.
''' </summary>
Public Class BlankApm

    Public Sub ProgramBlankApm()
        Dim Path As String = Form1.MyApplicationPath & "\Updates\"
        Dim Firmware As String = Dir(Path & "0?????-??-R??.enc")
        ListBox1.Items.Clear()
        Do Until Firmware = ""
            ListBox1.Items.Add(Mid(Firmware, 1, 13) & Space(4) & My.Computer.FileSystem.ReadAllText(Path & Mid(Firmware, 1, 13) & ".txt"))
            Firmware = Dir()
        Loop
        Form1.Enabled = False
        Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex >= 0 Then
            Hide()
            UpdateFirmware.Program_BlankFirmware(Mid(ListBox1.SelectedItem, 1, 13))
        End If
    End Sub

    Private Sub BlankApm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form1.Enabled = True
    End Sub

End Class
