''' <summary>
''' Gives a meter that sits in its bootloader (Form1.BootmodeApmHid) its model: the user picks one of
''' the downloaded firmware files, Updates\&lt;firmware id&gt;.enc, each shown with the description in
''' its .txt, and UpdateFirmware programs it.
''' </summary>
Public Class BlankApm
    Inherits Form

    Friend WithEvents ListBox1 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(360, 186), .Sorted = True}
    Friend WithEvents Button1 As New Button With {.Location = New Point(12, 206), .Size = New Size(87, 30), .Text = "Program"}

    Public Sub New()
        Text = "Configure Model Type"
        ClientSize = New Size(384, 248)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Font = New Font("Courier New", 8.25!)
        Controls.AddRange({ListBox1, Button1})
    End Sub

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
