Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._022121_20_R01_04.Form1
        End Sub
    End Class
End Namespace
