Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>Starts a program the way its My.Application does and hands back its main window.</summary>
Public Module Start

    Public Function MainForm(app As WindowsFormsApplicationBase) As Form
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Return CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", flags).GetValue(app), Form)
    End Function

    ''' <summary>Shows the form and lets it handle its pending messages.</summary>
    Public Sub Open(f As Form)
        f.Show()
        Application.DoEvents()
    End Sub

End Module
