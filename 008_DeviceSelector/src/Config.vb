' Shows a window listing the models found as "0*.txt" files in Form1's application folder, and
' starts the executable of the model the user picks. Config_Fill opens the window and disables
' Form1. FillList builds two parallel list boxes: ListBox1 holds each file's text for display, and
' ListBox2 holds the file name without extension at the same index. Button2 runs that file name as
' a ".exe", and the download routine refills both lists afterwards. Leaving Option Strict off lets
' the list items, which are typed as Object, be compared and assigned as strings without casts.
Option Strict Off


Public Class Config

    Public Sub Config_Fill()

        ' Form1 stays disabled until this window closes or Button1 is clicked; both of those
        ' handlers re-enable it.
        Form1.Enabled = False
        Me.Text = "Configure " + Form1.BrandProdCodeName + " Model"
        Label1.Text = Form1.BrandProdCodeName + " Model"
        FillList()
        Button2.Enabled = False
        If Form1.BrandWebUpdate Then
            Button3.Visible = True
        Else
            Button3.Visible = False
        End If
        Me.Visible = True
        Me.Show()

        ' Downloads only start on their own when web updates are on and no model files were found,
        ' so an empty list gets one automatic attempt.
        If Form1.BrandWebUpdate And ListBox1.Items.Count = 0 Then
            ConfigDownload()
        End If

    End Sub

    Private Sub FillList()
        Dim StartList As String
        Dim CurrentList As String
        Dim UseList As String
        Dim iInt As Int32
        Dim FoundIt As Boolean
        Dim IsInlist As String
        Dim UseFile As String

        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        UseFile = Dir(Form1.MyApplicationPath + "\0*.txt")

        Do While UseFile <> ""
            ' Drops the four-character ".txt" extension, so "01.txt" gives "01".
            UseList = Microsoft.VisualBasic.Left(UseFile, Len(UseFile) - 4)
            StartList = RTrim(My.Computer.FileSystem.ReadAllText(Form1.MyApplicationPath + "\" + UseFile))
            If ListBox1.Items.Count = 0 Then
                ListBox1.Items.Add(StartList)
                ListBox2.Items.Add(UseList)
            Else
                FoundIt = False
                For iInt = 0 To (ListBox1.Items.Count - 1)
                    CurrentList = RTrim(ListBox1.Items(iInt))
                    If StartList = CurrentList Then
                        IsInlist = ListBox2.Items(iInt)
                        ' Files with the same text count as one entry, and the larger base name is
                        ' kept. With 01.txt and 03.txt both holding "Alpha", ListBox2 keeps "03".
                        ' The comparison is on strings, so "9" beats "10".
                        If UseList > IsInlist Then
                            ListBox2.Items(iInt) = UseList
                        End If
                        FoundIt = True
                    End If
                Next iInt

                If FoundIt = False Then
                    ListBox1.Items.Add(StartList)
                    ListBox2.Items.Add(USeList)
                End If

            End If
            UseFile = Dir()
        Loop

        ' If any ".Dem" file exists and there are at least two entries, an entry is dropped unless
        ' it has its own "<base>.Dem". The loop runs backwards so RemoveAt does not shift entries
        ' that are still to be checked.
        If Dir(Form1.MyApplicationPath + "\*.Dem") <> "" Then
            If ListBox1.Items.Count > 1 Then
                For iInt = (ListBox1.Items.Count - 1) To 0 Step -1
                    UseList = ListBox2.Items(iInt)
                    If Dir(Form1.MyApplicationPath + "\" + UseList + ".Dem") = "" Then
                        ListBox1.Items.RemoveAt(iInt)
                        ListBox2.Items.RemoveAt(iInt)
                    End If
                Next iInt
            End If
        End If


        ' Bubble sort by display text, repeated until a pass makes no swap. Each swap in ListBox1
        ' is copied to ListBox2 so the two lists stay index-aligned.
        If ListBox1.Items.Count > 1 Then
            FoundIt = True
            While FoundIt
                FoundIt = False
                For iInt = 0 To (ListBox1.Items.Count - 2)
                    If ListBox1.Items(iInt) > ListBox1.Items(iInt + 1) Then
                        FoundIt = True

                        UseFile = ListBox1.Items(iInt)
                        ListBox1.Items(iInt) = ListBox1.Items(iInt + 1)
                        ListBox1.Items(iInt + 1) = UseFile
                        UseFile = ListBox2.Items(iInt)
                        ListBox2.Items(iInt) = ListBox2.Items(iInt + 1)
                        ListBox2.Items(iInt + 1) = UseFile
                    End If
                Next iInt
            End While
        End If

    End Sub

    Private Sub Config_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.Enabled = True
        Form1.APM_Function.SelectedIndex = -1
        Form1.Focus()
        Me.Visible = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Enabled = True
        Form1.APM_Function.SelectedIndex = -1
        Form1.Focus()
        Me.Visible = False
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex >= 0 Then
            Button2.Enabled = True
        Else
            Button2.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim UseList As String

        If ListBox1.SelectedIndex >= 0 Then
            ' The selected index of the display list is used to read the base name from ListBox2,
            ' which relies on the alignment FillList keeps.
            UseList = ListBox2.Items(ListBox1.SelectedIndex)

            If Dir(Form1.MyApplicationPath + "\" + UseList + ".exe") <> "" Then
                ' Starts the exe without waiting (Wait False), with its path in quotes and "." as
                ' its argument, then closes Form1. If the exe is missing, nothing happens.
                Shell(Chr(34) + Form1.MyApplicationPath + "\" + UseList + ".exe" + Chr(34) + " .", AppWinStyle.NormalFocus, False, -1)
                Form1.Enabled = True
                Form1.Close()
            End If

        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ConfigDownload()
    End Sub

    Private Sub ConfigDownload()

        Dim Result As String

        Me.Enabled = False
        ' Result is the string "True" or "False", or anything else, which is treated as error
        ' text. The window is disabled during the call so it cannot be clicked meanwhile.
        Result = Update_AllDownloadedSoftware(True)
        Me.Enabled = True
        Me.Focus()
        Me.Refresh()
        Select Case Result
            Case Is = "True"
                MsgBox("New updates have been downloaded", MsgBoxStyle.OkOnly, "Download Updates")
            Case Is = "False"
                MsgBox("No new updates found", MsgBoxStyle.OkOnly, "Download Updates")
            Case Else
                If InStr(Result, "The remote name could not be resolved") > 0 Then
                    MsgBox("No Internet connection apparent", MsgBoxStyle.Exclamation, "Error")
                Else
                    MsgBox(Result, MsgBoxStyle.Exclamation, "Error")
                End If
        End Select

        ' Rebuilds both lists so that model files added by the download appear.
        FillList()

    End Sub

    Private Sub Config_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Exit Try skips loading the icon when there is no brand or no icon file; any
            ' exception while loading the icon is ignored and the default icon stays.
            If Form1.Brand = "" Then Exit Try
            If Dir(Form1.BrandInstallPath + "\Brand.ico") = "" Then Exit Try
            Me.Icon = New System.Drawing.Icon(Form1.BrandInstallPath + "\Brand.Ico")
        Catch ex As Exception
        End Try

    End Sub

End Class
