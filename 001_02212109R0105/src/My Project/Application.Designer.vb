Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._022121_09_R01_05.Form1
        End Sub
    End Class
End Namespace
