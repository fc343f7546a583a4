Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._022121_08_R01_06.Form1
        End Sub
    End Class
End Namespace
