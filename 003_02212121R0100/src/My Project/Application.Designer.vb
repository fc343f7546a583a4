Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._022121_21_R01_00.Form1
        End Sub
    End Class
End Namespace
