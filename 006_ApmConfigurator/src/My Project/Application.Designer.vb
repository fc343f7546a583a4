Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ApmConfigurator.Form1
        End Sub
    End Class
End Namespace
