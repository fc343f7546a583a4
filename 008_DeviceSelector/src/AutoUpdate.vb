''' <summary>
''' Progress window of Subs.Update_AllDownloadedSoftware: ListBox1 lists the firmware files, ListBox2
''' the configurators being downloaded; the selected line is the one in progress and gets "Done" once
''' stored. TidyUpFileSystem lists the stored files here too and keeps the last revision of each, so
''' the lists sort (Dir returns names in no order under Mono).
''' </summary>
Public Class AutoUpdate
    Inherits Form

    Friend WithEvents ListBox1 As New ListBox With {.Location = New Point(12, 12), .Size = New Size(360, 121), .Sorted = True}
    Friend WithEvents ListBox2 As New ListBox With {.Location = New Point(12, 145), .Size = New Size(360, 121), .Sorted = True}

    Public Sub New()
        Text = "Downloading Updates"
        ClientSize = New Size(384, 278)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Font = New Font("Courier New", 8.25!)
        Controls.AddRange({ListBox1, ListBox2})
    End Sub

End Class
