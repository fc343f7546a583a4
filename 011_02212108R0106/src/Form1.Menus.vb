' Handles menu and control events for a form that edits a 512-byte device settings image.
' TransferFormToDevMemImgWorking copies the form controls into DevMemImgWorking, and
' TransferDevMemImgWorkingToForm copies them back. CopyWorkingToStored and IsWorkingSameAsStored
' track unsaved edits so the Exit, Open and Defaults actions can ask before discarding them. The
' Device menu reads and writes the image over USB in sixteen 32-byte blocks, and the File menu
' loads and saves .cfg files. Radio buttons show or enable related controls, and three text boxes
' keep a value pair linked through a factor.
Imports System.IO
Imports System.Runtime.InteropServices

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Global Variables

    Public Shared DevMemImgWorking(511) As Byte
    ''' <summary>The settings as last read, written or saved, which IsWorkingSameAsStored compares against.</summary>
    Public Shared DevMemImgStored(511) As Byte


#Region "Event Handling & In Form Functions"
    ''' <summary>
    ''' RadioButton19 and RadioButton20 are a pair, and each one enables one of GroupBox8 or
    ''' GroupBox9 and disables the other. Only the Checked branch acts, because CheckedChanged also
    ''' fires on the button being unchecked, and acting there would undo the other handler's work.
    ''' </summary>
    Private Sub RadioButton19_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton19.CheckedChanged
        If RadioButton19.Checked Then
            GroupBox8.Enabled = False
            GroupBox9.Enabled = True
        End If
    End Sub

    Private Sub RadioButton20_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton20.CheckedChanged
        If RadioButton20.Checked Then
            GroupBox8.Enabled = True
            GroupBox9.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' RadioButton27 and RadioButton31 show Label18 and TextBox5, and RadioButton32 and
    ''' RadioButton33 hide them.
    ''' </summary>
    Private Sub RadioButton27_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton27.CheckedChanged
        If RadioButton27.Checked Then
            Label18.Visible = True
            TextBox5.Visible = True
        End If
    End Sub

    Private Sub RadioButton31_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton31.CheckedChanged
        If RadioButton31.Checked Then
            Label18.Visible = True
            TextBox5.Visible = True
        End If
    End Sub

    Private Sub RadioButton32_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton32.CheckedChanged
        If RadioButton32.Checked Then
            Label18.Visible = False
            TextBox5.Visible = False
        End If

    End Sub

    Private Sub RadioButton33_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton33.CheckedChanged
        If RadioButton33.Checked Then
            Label18.Visible = False
            TextBox5.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' RadioButton34 and RadioButton35 show Label35 and TextBox7, and RadioButton36 and
    ''' RadioButton37 hide them.
    ''' </summary>
    Private Sub RadioButton34_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton34.CheckedChanged
        If RadioButton34.Checked Then
            Label35.Visible = True
            TextBox7.Visible = True
        End If
    End Sub

    Private Sub RadioButton35_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton35.CheckedChanged
        If RadioButton35.Checked Then
            Label35.Visible = True
            TextBox7.Visible = True
        End If
    End Sub

    Private Sub RadioButton36_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton36.CheckedChanged
        If RadioButton36.Checked Then
            Label35.Visible = False
            TextBox7.Visible = False
        End If
    End Sub

    Private Sub RadioButton37_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton37.CheckedChanged
        If RadioButton37.Checked Then
            Label35.Visible = False
            TextBox7.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' The same pairing as RadioButton19 and RadioButton20, applied to GroupBox10 and GroupBox11.
    ''' </summary>
    Private Sub RadioButton49_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton49.CheckedChanged
        If RadioButton49.Checked Then
            GroupBox11.Enabled = False
            GroupBox10.Enabled = True
        End If
    End Sub

    Private Sub RadioButton50_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton50.CheckedChanged
        If RadioButton50.Checked Then
            GroupBox11.Enabled = True
            GroupBox10.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all four track bars, so any scroll refreshes every displayed value
    ''' through UpdateScrollBarValues.
    ''' </summary>
    Private Sub AllTrackBars_Scroll(sender As Object, e As EventArgs) Handles TrackBar2.Scroll, TrackBar3.Scroll, TrackBar5.Scroll, TrackBar4.Scroll
        UpdateScrollBarValues()
    End Sub


    'File Menu

    Private Sub AboutDorderiaConfiguratorToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles AboutDorderiaConfiguratorToolStripMenuItem1.Click
        ' Disabling this form keeps input on the Info window, much like a modal dialog.
        Me.Enabled = False
        Info.Visible = True
    End Sub


    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        ' The controls are copied into the working image first, so edits that are only on screen
        ' count when it is compared with the stored copy.
        TransferFormToDevMemImgWorking()
        If Not IsWorkingSameAsStored() Then
            If MsgBox("Changes have been made, Exit?", MsgBoxStyle.OkCancel, "Confirm") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    'Device Menu

    Private Sub LoadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadToolStripMenuItem.Click

        ' x walks 0, 32, …, 480, and each block address is split into a 256-byte page and an
        ' offset. For example, x = 288 gives pg = Int(288/256) = 1 and pgLoc = 288 - 256 = 32, so
        ' the request bytes are &H20, 32, 1.
        Dim x, pg, pgLoc As UInteger
        Dim buf(64), buf2(512) As Byte

        'Am I connected?
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName & " unit not connected, Configuration data not loaded", , "Error")
            Exit Sub
        End If

        ' The working image is refreshed from the form so that, if the load fails, it still
        ' matches what the user sees.
        TransferFormToDevMemImgWorking()

        Dim loadFailed As Boolean = False
        For x = 0 To 511 Step 32
            pg = Int(x / 256)
            pgLoc = x - (pg * 256)
            buf(0) = &H20
            buf(1) = pgLoc
            buf(2) = pg
            ' Each reply's block data starts at reply index 2, so reply bytes 2 onward fill buf2
            ' positions x to x+31.
            Dim buf2read As Byte() = UsbDataIO(22, 3, buf)
            If buf2read IsNot Nothing Then
                If buf2read.Length > 32 Then
                    ' The connection flag is checked again for every block, so a disconnect part
                    ' way through marks the whole load as failed.
                    If ApmDeviceDetected Then
                        For z As Byte = 0 To 31
                            buf2(z + x) = buf2read(z + 2)
                        Next
                    Else
                        loadFailed = True
                    End If
                Else
                    loadFailed = True
                End If
            Else
                loadFailed = True

            End If
        Next

        ' The load is all-or-nothing: the working image is replaced only if all sixteen blocks
        ' arrived. It is then recorded as stored so it counts as unchanged, and then shown on the
        ' form.
        If Not loadFailed Then
            For i As Integer = 0 To 511
                DevMemImgWorking(i) = buf2(i)
            Next
            CopyWorkingToStored()
            TransferDevMemImgWorkingToForm()
        Else
            MsgBox("Load " & BrandProdCodeName & " Configuration Failed", , "Error")
        End If
    End Sub

    Private Sub SaveToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem1.Click
        Dim x, pg, pgLoc As UInteger
        Dim buf(64) As Byte

        'Am I connected?
        If Not ApmDeviceDetected Then
            MsgBox(BrandProdCodeName & " unit not connected, Configuration data not loaded", , "Error")
            Exit Sub
        End If

        TransferFormToDevMemImgWorking()

        ' MsgBoxResult values fit in a Byte, so the comparison with MsgBoxResult.Cancel below
        ' still works.
        Dim x1 As Byte = MsgBox("Confirm Overwrite configuration data in the " & BrandProdCodeName, MsgBoxStyle.OkCancel, "Confirm")
        If x1 = MsgBoxResult.Cancel Then Exit Sub

        ' Each block is sent as 35 bytes: command &H20, then the offset, then the page, then 32
        ' image bytes in buf(3) to buf(34). For example, x = 32 sends page 0, offset 32 and
        ' DevMemImgWorking(32..63).
        For x = 0 To 511 Step 32
            pg = Int(x / 256)
            pgLoc = x - (pg * 256)
            buf(0) = &H20
            buf(1) = pgLoc
            buf(2) = pg
            For y As Byte = 0 To 31
                buf(y + 3) = DevMemImgWorking(y + x)
            Next
            UsbDataIO(21, 35, buf)
        Next

        ' After all blocks are written, an acknowledgement is requested with command 23. Success
        ' needs reply byte 1 to be &H17, which is 23, the same command value. On failure the
        ' stored copy is left alone, so the edits still count as unsaved.
        Dim ack As Byte() = UsbDataIO(23, 0, buf)
        If ack Is Nothing OrElse ack(1) <> &H17 Then
            MsgBox("Send " & BrandProdCodeName & " Configuration Failed", , "Error")
            Exit Sub
        End If

        'Update the working to stored stuff here ...
        CopyWorkingToStored()
    End Sub


#End Region
#Region "Data Import File Menu"


    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        ' Pending edits are captured and compared before the dialog opens, so a file never
        ' silently replaces unsaved changes.
        TransferFormToDevMemImgWorking()

        If Not IsWorkingSameAsStored() Then
            If MsgBox("Changes have been made, Overwrite?", MsgBoxStyle.OkCancel, "Confirm") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If


        OpenFileDialog1.InitialDirectory = DataStoragePath '(your app data)
        OpenFileDialog1.Filter = "Configuration files (*.cfg)|*.cfg"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = ".cfg"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.DereferenceLinks = True
        OpenFileDialog1.SupportMultiDottedExtensions = True
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False


        If OpenFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Dim selectedPath As String = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName)
            Dim selectedFile As String = System.IO.Path.GetFileName(OpenFileDialog1.FileName)

            ' Picking a different folder offers to make it the new default. The choice is saved
            ' with SaveSetting under the executable's file name, in section DataStorage, key Path,
            ' and also changes DataStoragePath for later dialogs in this session.
            If DataStoragePath <> selectedPath Then
                If MsgBox("Data Storage location changed, Update Default location", vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                    DataStoragePath = selectedPath
                    SaveSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase), "DataStorage", "Path", DataStoragePath)
                End If

                If Dir$(selectedPath & "\*.*") = "" Then
                    MkDir(selectedPath)
                End If

            End If

            ' After the file is read, the working image is pushed to the form and then recorded as
            ' stored, so the newly opened data counts as unchanged.
            GoLoadConfigurationData(selectedPath, selectedFile)

            TransferDevMemImgWorkingToForm()
            CopyWorkingToStored()

        End If

    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFileDialog1.InitialDirectory = DataStoragePath '(your app data)
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Filter = "Configuration files (*.cfg)|*.cfg"
        SaveFileDialog1.DefaultExt = ".cfg"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.CheckPathExists = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.DereferenceLinks = True
        SaveFileDialog1.SupportMultiDottedExtensions = True
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.RestoreDirectory = True


        If SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Dim selectedPath As String = System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName)
            Dim selectedFile As String = System.IO.Path.GetFileName(SaveFileDialog1.FileName)

            If DataStoragePath <> selectedPath Then
                If MsgBox("Data Storage location changed, Update Default location", vbYesNo, "Confirm") = MsgBoxResult.Yes Then
                    DataStoragePath = selectedPath
                    SaveSetting(System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase), "DataStorage", "Path", DataStoragePath)
                End If

                ' The folder is created only when it is missing, which comes before the file write
                ' below.
                If Not Directory.Exists(selectedPath) Then
                    MkDir(selectedPath)
                End If

            End If

            ' The form is captured and marked as stored before the file is written, so the saved
            ' content is exactly what the comparison uses afterward.
            TransferFormToDevMemImgWorking()
            CopyWorkingToStored()
            GoSaveConfigurationData(selectedPath, selectedFile)

        End If

    End Sub

    ''' <summary>
    ''' This uses the same unsaved-edits guard as Open. After GoLoadDefaults, the defaults are shown
    ''' and recorded as stored, so loading them is not itself counted as an edit.
    ''' </summary>
    Private Sub LoadFactoryDefaultsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LoadFactoryDefaultsToolStripMenuItem.Click
        TransferFormToDevMemImgWorking()
        If Not IsWorkingSameAsStored() Then
            If MsgBox("Changes have been made, Overwrite?", MsgBoxStyle.OkCancel, "Confirm") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        GoLoadDefaults()
        TransferDevMemImgWorkingToForm()
        CopyWorkingToStored()
    End Sub

#End Region

#Region "Edit Text Display Boxes"

    ''' <summary>
    ''' Each button opens the EditMess editor on one text box with its own default text:
    ''' ReturnDefaulttext() for TextDef, "AL 1" for TextOp1 and "AL 2" for TextOp2.
    ''' </summary>
    Private Sub TextDef_Click(sender As Object, e As EventArgs) Handles TextDefBut.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextDef, ReturnDefaulttext())
    End Sub

    Private Sub TextOp1_Click(sender As Object, e As EventArgs) Handles TextOp1But.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextOp1, "AL 1")
    End Sub

    Private Sub TextOp2_Click(sender As Object, e As EventArgs) Handles TextOp2But.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TextOp2, "AL 2")
    End Sub

    ''' <summary>
    ''' Any change to TextDef, whether typed or set from EditMess or a load, is copied at once to
    ''' the unit labels.
    ''' </summary>
    Private Sub TextDef_TextChanged(sender As Object, e As EventArgs) Handles TextDef.TextChanged
        UpdateWorkingUnits()
    End Sub
#End Region

    ''' <summary>
    ''' WM_DEVICECHANGE messages go to OnDeviceChange first, and every message, including that one,
    ''' still goes on to the base WndProc. An exception is shown through DisplayException and then
    ''' rethrown, so it is not swallowed.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try


            If m.Msg = WM_DEVICECHANGE Then

                OnDeviceChange(m)

            End If
            MyBase.WndProc(m)
        Catch ex As Exception

            DisplayException(Me.Name, ex)
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' The two strings are packed into an argument array and AccessForm is run through Me.Invoke,
    ''' which runs it on the form's UI thread and blocks the caller until it returns.
    ''' </summary>
    Sub MyMarshalToForm(ByVal action As String, ByVal textToDisplay As String)
        Dim args(1) As Object
        args(0) = action
        args(1) = textToDisplay
        Dim marshalDelegate As New MarshalToForm(AddressOf AccessForm)
        Me.Invoke(marshalDelegate, args)
    End Sub

    ''' <summary>
    ''' The five labels repeat the TextDef text, so they always show the same units string.
    ''' </summary>
    Sub UpdateWorkingUnits()
        Label62.Text = TextDef.Text
        Label37.Text = TextDef.Text
        Label38.Text = TextDef.Text
        Label39.Text = TextDef.Text
        Label40.Text = TextDef.Text
    End Sub

    ''' <summary>
    ''' TextBox15 is the factor linking the pair: TextBox13 = TextBox16 / TextBox15, and TextBox16 =
    ''' TextBox13 * TextBox15. RadioButton13 chooses which box is recalculated, and an empty
    ''' TextBox15 counts as 1. For example, TextBox16 = "100" and TextBox15 = "4" give TextBox13 =
    ''' "25". Text that will not convert to a number sets the target box to 0.
    ''' </summary>
    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles TextBox15.TextChanged

        If RadioButton13.Checked Then
            Dim textformat As String
            Try
                If TextBox15.Text = "" Then
                    textformat = Format((TextBox16.Text / 1), "")
                Else
                    textformat = Format((TextBox16.Text / TextBox15.Text), "")
                End If
                TextBox13.Text = textformat
            Catch ex As Exception
                TextBox13.Text = 0
            End Try
        Else
            Dim textformat As String
            Try
                If TextBox15.Text = "" Then
                    textformat = Format((TextBox13.Text * 1), "")
                Else
                    textformat = Format((TextBox13.Text * TextBox15.Text), "")
                End If
                TextBox16.Text = textformat
            Catch ex As Exception
                TextBox16.Text = 0
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Only an enabled box drives its partner. When the partner is disabled, the value written into
    ''' it does not trigger a recalculation back into this box.
    ''' </summary>
    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles TextBox16.TextChanged
        If TextBox16.Enabled Then
            Try
                Dim textformat As String
                If TextBox15.Text = "" Then
                    textformat = Format((TextBox16.Text / 1), "")
                Else
                    textformat = Format((TextBox16.Text / TextBox15.Text), "")
                End If
                TextBox13.Text = textformat
            Catch ex As Exception
                TextBox13.Text = 0
            End Try
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the TextBox16 handler in the other direction, multiplying by TextBox15 and
    ''' treating an empty factor as 1.
    ''' </summary>
    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles TextBox13.TextChanged
        If TextBox13.Enabled Then
            Try
                Dim textformat As String
                If TextBox15.Text = "" Then
                    textformat = Format((TextBox13.Text * 1), "")
                Else
                    textformat = Format((TextBox13.Text * TextBox15.Text), "")
                End If
                TextBox16.Text = textformat
            Catch ex As Exception
                TextBox16.Text = 0
            End Try
        End If
    End Sub
End Class
