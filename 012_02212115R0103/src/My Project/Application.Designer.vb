Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._022121_15_R01_03.Form1
        End Sub
    End Class
End Namespace
