Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global._028406_01_R04_02.Form1
        End Sub
    End Class
End Namespace
