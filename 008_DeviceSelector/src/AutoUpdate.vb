''' <summary>
''' Progress window of Subs.Update_AllDownloadedSoftware: ListBox1 lists the firmware files, ListBox2
''' the configurators being downloaded; the selected line is the one in progress and gets "Done" once
''' stored. TidyUpFileSystem lists the stored files here too and keeps the last revision of each, so
''' the lists sort (Dir returns names in no order under Mono).
''' </summary>
Public Class AutoUpdate

End Class
