Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._022121_00_R10_02.Form1
        End Sub
    End Class
End Namespace
