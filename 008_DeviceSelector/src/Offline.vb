Imports System.IO

''' <summary>
''' Downloads by the update web site's APM.dat from Form1.ApmUpdateLocation (the test site when it is
''' chosen). Offline_Fill lists every firmware and configurator there for the user to pick;
''' Download_Specific_Software fetches the configurator a connected meter asks for and starts it with
''' the meter's path. A list line is the id padded to 17 characters, then the description: the form
''' Functions.Download_Firmware and Download_Software read.
''' </summary>
Public Class Offline

    ' APM.dat: a header line, then firmware id (column 1), software id (15), description (32),
    ' download firmware (52) and download software (53) flags.
    Private Function ApmDatLines() As List(Of String)
        Dim Lines As New List(Of String)
        Dim ErrMsg As String = Subs.Download_APM_dat_File(Form1.ApmUpdateLocation)
        If ErrMsg <> "" Then
            MsgBox(ErrMsg, MsgBoxStyle.Exclamation, "Error")
            Return Lines
        End If
        Using myStream As New StreamReader(Form1.MyApplicationPath & "\Updates\APM.dat")
            myStream.ReadLine()
            Dim Line As String = myStream.ReadLine()
            Do Until Line = ""
                Line = Mid(Line + Space(54), 1, 54)
                If Mid(Line, 52, 1) = "Y" Then Lines.Add(Mid(Line, 1, 13) & Space(4) & Mid(Line, 32, 20))
                If Mid(Line, 53, 1) = "Y" Then Lines.Add(Mid(Line, 15, 16) & " " & Mid(Line, 32, 20))
                Line = myStream.ReadLine()
            Loop
        End Using
        Return Lines
    End Function

    Public Sub Offline_Fill()
        ListBox1.Items.Clear()
        ListBox1.Items.AddRange(ApmDatLines().ToArray())
        Form1.Enabled = False
        Show()
    End Sub

    Public Sub Download_Specific_Software(Software As String, Hid As String)
        For Each Line In ApmDatLines()
            If Mid(Line, 1, 14) = Software & "-" Then
                If Functions.Download_Software(Line) Then
                    Shell(Form1.MyApplicationPath & "\" & Dir(Form1.MyApplicationPath & "\" & Software & "*.exe") & " " & Hid, AppWinStyle.NormalFocus, False)
                    Form1.Close()
                End If
                Exit Sub
            End If
        Next
        MsgBox(Software & " is not on the update web site", MsgBoxStyle.Exclamation, "Error")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Each Line As String In ListBox1.SelectedItems
            If Mid(Line, 14, 1) = " " Then
                Functions.Download_Firmware(Line)
            Else
                Functions.Download_Software(Line)
            End If
        Next
        Close()
    End Sub

    Private Sub Offline_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Form1.Enabled = True
        Form1.APM_Function.SelectedIndex = -1
    End Sub

End Class
