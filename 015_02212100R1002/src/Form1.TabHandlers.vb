' Event handlers for a device-configuration form, covering calibration, the message editor,
' bar-graph display preview, alarm tabs and scale/linearisation settings. Calibration changes are
' first packed into the shared DevCalImage buffer and then streamed to the connected unit in
' 32-byte chunks over UsbDataIO. Saving to flash is only enabled once every chunk has been
' acknowledged. Loading and saving calibration files can also move the persisted default data
' folder. The other handlers mostly enable, disable or redraw controls, or copy per-alarm values
' between the form and a working memory image.
Imports System.IO.Ports
Imports System.IO
Imports System.Reflection

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "  Cal"
    ' Tab  Cal 
    Private Sub CtrlB_Cal_WriteCal_Click(sender As Object, e As EventArgs) Handles CtrlB_Cal_WriteCal.Click
        ' Data_W holds 65 bytes, of which each chunk uses 34: a bank offset, a length and 32
        ' payload bytes.
        Dim Data_W(64), Data_R() As Byte
        Dim Current_Cal_Bank(512) As Byte

        ' Without a detected unit there is nothing to send, so the handler stops before asking for
        ' the password or touching DevCalImage.
        If ApmDeviceDetected = False Then
            MsgBox(BrandProdCodeName & " unit not connected, Calibration data not written", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        ' check that access enabled 
        If CalPasswordEntered = False Then
            ' The entry is compared against a fixed string, and the handler quits silently on a
            ' mismatch. Once it matches, CalPasswordEntered stays True, so later writes in the
            ' same session skip the prompt.
            If "CAL_PASSWORD_PLACEHOLDER" <> InputBox("Password", "Password") Then
                Exit Sub
            End If
            CalPasswordEntered = True
        End If

        ' The firmware ID is padded with spaces before its first nine characters are taken, so a
        ' shorter ID still gives a nine-character key. Every branch, including Case Else,
        ' currently calls the same save routine.
        Select Case Mid(ApmDeviceProductFirmware & "         ", 1, 9)
            Case "022173-01"
                Call APM_M2.APM_M2_Save_Cal()
            Case "022173-02"
                Call APM_M2.APM_M2_Save_Cal()
            Case "022173-03"
                Call APM_M2.APM_M2_Save_Cal()
            Case "022173-10"
                Call APM_M2.APM_M2_Save_Cal()
            Case "022173-14"
                Call APM_M2.APM_M2_Save_Cal()
            Case "022173-15"
                Call APM_M2.APM_M2_Save_Cal()
            Case Else
                Call APM_M2.APM_M2_Save_Cal()
        End Select

        ' write manuf serial no
        DevCalImage(252) = CDbl_Chk(Me.TB_Cal_M_SN1.Text)
        ' The four serial-number fields fill the last four slots of the 256-entry image, so they
        ' travel in the final chunk, at offset 224.
        DevCalImage(253) = CDbl_Chk(Me.TB_Cal_M_SN2.Text)
        DevCalImage(254) = CDbl_Chk(Me.TB_Cal_M_SN3.Text)
        DevCalImage(255) = CDbl_Chk(Me.TB_Cal_M_SN4.Text)

        ' If write flash from here then send all pages at once and save to flash
        ' Send in 8 x 32 byte chunks
        For APM_Cal_Bank = 0 To 255 Step 32
            ' The loop runs for offsets 0, 32, ..., 224, which is eight chunks. For example, at
            ' offset 64 Data_W(0)=64 and Data_W(1)=32, and Data_W(2..33) carries
            ' DevCalImage(64..95).
            Data_W(0) = APM_Cal_Bank
            Data_W(1) = 32
            For Temp_idx As Byte = 0 To 31 Step 1
                Data_W((Temp_idx + 2)) = DevCalImage(Temp_idx + APM_Cal_Bank)
            Next
            ' write data out
            Data_R = UsbDataIO(&H85, &H22, Data_W)
            ' check data back is valid   
            If (Data_R(1) = &H85) = False Then
                ' The device must echo command &H85 in byte 1 of its reply. The first chunk
                ' without that echo stops the transfer, so later chunks are not sent.
                Exit For
            End If
        Next

        ' After an early exit Data_R still holds the failing reply, so this single test tells a
        ' full success from a partial send.
        If (Data_R(1) = &H85) = False Then
            MsgBox("Send " & BrandProdCodeName & " Configuration Failed", MsgBoxStyle.OkOnly, "Error")
        Else
            ' all data sent, enable save to flash
            CtrlB_Cal_Ram2Rom.Enabled = True

        End If
    End Sub
    Private Sub CtrlB_Cal_Ram2Rom_Click(sender As Object, e As EventArgs) Handles CtrlB_Cal_Ram2Rom.Click
        Dim Data_W(64) As Byte

        ' Like the write handler, this only proceeds with a connected unit; the flash-save step
        ' itself is not performed here.
        If ApmDeviceDetected = False Then
            MsgBox(BrandProdCodeName & " unit not connected, Ram 2 Rom not actioned", MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If

        MsgBox("Function not yet implimented in firmware", MsgBoxStyle.OkOnly, "Error")

    End Sub
    Private Sub CtrlB_Cal_StoreCal_Click(sender As Object, e As EventArgs) Handles CtrlB_Cal_StoreCal.Click
        Dim CalPath As String
        Dim CalFilename As String

        ' setup calibration data file
        SaveFileDialog1.InitialDirectory = DataStoragePath
        ' The dialog warns before overwriting an existing file, but does not require the target
        ' file or folder to exist yet.
        SaveFileDialog1.OverwritePrompt = True
        SaveFileDialog1.Filter = "Calibration files (*.caldata)|*.caldata"
        SaveFileDialog1.DefaultExt = ".caldata"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.CheckPathExists = False
        SaveFileDialog1.CheckFileExists = False
        SaveFileDialog1.CreatePrompt = False
        SaveFileDialog1.DereferenceLinks = True
        SaveFileDialog1.SupportMultiDottedExtensions = True
        SaveFileDialog1.ValidateNames = True
        SaveFileDialog1.RestoreDirectory = True

        ' Cancelling the dialog leaves both the stored path and the files unchanged.
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' save cal data to hard drive
        CalPath = Path.GetDirectoryName(SaveFileDialog1.FileName)
        CalFilename = Path.GetFileName(SaveFileDialog1.FileName)

        ' check if default storage location changed and confirm update default location
        If DataStoragePath <> CalPath Then
            If MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                ' The new folder is kept for this session and also written to the registry
                ' settings. The settings key is named after the executable's file name, so the
                ' choice persists across runs.
                DataStoragePath = CalPath
                ' (Project Name, File Name, Section, Key)
                SaveSetting(Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
            End If
            ' The folder is created only when Dir finds no normal files in it and Directory.Exists
            ' also reports that it is missing.
            If Dir(CalPath & "\" & "*.*", FileAttribute.Normal) = "" AndAlso Not Directory.Exists(CalPath) Then
                MkDir(CalPath)
            End If

        End If

        ' Saving always goes to the folder the user picked, whether or not it was made the
        ' default.
        Call GoSaveCalibrationData(CalPath, CalFilename)

    End Sub
    Private Sub CtrlB_Cal_LoadCal_Click(sender As Object, e As EventArgs) Handles CtrlB_Cal_LoadCal.Click
        Dim CalPath As String
        Dim CalFilename As String

        OpenFileDialog1.InitialDirectory = DataStoragePath
        OpenFileDialog1.Filter = "Calibration files (*.caldata)|*.caldata"
        OpenFileDialog1.CheckFileExists = True
        OpenFileDialog1.CheckPathExists = True
        OpenFileDialog1.DefaultExt = ".caldata"
        OpenFileDialog1.AddExtension = True
        OpenFileDialog1.DereferenceLinks = True
        OpenFileDialog1.SupportMultiDottedExtensions = True
        OpenFileDialog1.ValidateNames = True
        OpenFileDialog1.RestoreDirectory = True
        OpenFileDialog1.Multiselect = False

        ' CheckFileExists and CheckPathExists mean a file name is returned only for an existing
        ' file.
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        CalPath = Path.GetDirectoryName(OpenFileDialog1.FileName)
        CalFilename = Path.GetFileName(OpenFileDialog1.FileName)

        ' check if default storage location changed and confirm update default location
        If DataStoragePath <> CalPath Then
            ' Loading from a different folder offers the same default-location update as saving.
            If MsgBox("Data Storage location changed, Update Default location", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
                DataStoragePath = CalPath
                ' (Project Name, File Name, Section, Key)
                SaveSetting(Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase), "DataStorage", "Path", DataStoragePath)
            End If
            If Dir(CalPath & "\" & "*.*", FileAttribute.Normal) = "" Then
                MkDir(CalPath)
            End If

        End If

        ' Loading uses the chosen folder and file whatever the answer to the default-location
        ' prompt.
        Call GoLoadCalibrationData(CalPath, CalFilename)

    End Sub

#End Region
#Region "  Edit Message"
    Private Sub TextDefBut_Click(sender As Object, e As EventArgs) Handles TextDefBut.Click
        ' The message editor is shown, enabled and focused, then initialised from TB_Disp_Message.
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(TB_Disp_Message)
    End Sub

#End Region
#Region "BGS display selection"
    ''' <summary>
    ''' One handler serves all display-option checkboxes and the min/max text boxes, so any change
    ''' redraws the whole scale and bar preview.
    ''' </summary>
    Private Sub CB_Disp_BGS_CheckedChanged(sender As Object, e As EventArgs) Handles _
            CB_BarGraph_BGS_Centre.CheckedChanged, CB_BarGraph_BGS_Percent.CheckedChanged,
            CB_BarGraph_BGS_Peak_Digit.CheckedChanged, CB_BarGraph_BGS_Peak_Bar.CheckedChanged,
            TB_BarGraph_BGS_Disp_Max.TextChanged, TB_BarGraph_BGS_Disp_Min.TextChanged
        Dim BestBarText As String
        Dim temp As String


        ' =========================   update background      ===================================
        If CB_BarGraph_BGS_Percent.Checked Then
            If CB_BarGraph_BGS_Centre.Checked Then
                LB_BarGraph_BGS_Bar_Top.Text = "100 "
                LB_BarGraph_BGS_Bar_3_4.Text = " 50"
                LB_BarGraph_BGS_Bar_1_2.Text = "  0"
                LB_BarGraph_BGS_Bar_1_4.Text = "-50"
                LB_BarGraph_BGS_Bar_Bottom.Text = "   "
                LB_BarGraph_BGS_X10.Visible = False
                TB_BarGraph_BGS_Disp_Min.Enabled = True
            Else
                LB_BarGraph_BGS_Bar_Top.Text = "100 "
                LB_BarGraph_BGS_Bar_3_4.Text = " 75"
                LB_BarGraph_BGS_Bar_1_2.Text = " 50"
                LB_BarGraph_BGS_Bar_1_4.Text = " 25"
                LB_BarGraph_BGS_Bar_Bottom.Text = "0  "
                LB_BarGraph_BGS_X10.Visible = False
                TB_BarGraph_BGS_Disp_Min.Enabled = True
            End If
        ElseIf CB_BarGraph_BGS_Centre.Checked Then
            ' FindBestBarText returns one packed string. Character 1 is "X" when the x10 marker
            ' should show, characters 2-5 are the top label, and 6-8, 9-11, 12-14 and 15-17 are
            ' the lower labels in order.
            temp = FindBestBarText(CDbl_Chk(TB_BarGraph_BGS_Disp_Max.Text), CDbl_Chk(TB_BarGraph_BGS_Disp_Min.Text))

            LB_BarGraph_BGS_Bar_Top.Text = Mid(temp, 2, 4)
            LB_BarGraph_BGS_Bar_3_4.Text = Mid(temp, 6, 3)
            LB_BarGraph_BGS_Bar_1_2.Text = Mid(temp, 9, 3)
            LB_BarGraph_BGS_Bar_1_4.Text = Mid(temp, 12, 3)
            LB_BarGraph_BGS_Bar_Bottom.Text = Mid(temp, 15, 3)

            If Mid(temp, 1, 1) = "X" Then
                LB_BarGraph_BGS_X10.Visible = True
            Else
                LB_BarGraph_BGS_X10.Visible = False
            End If

            TB_BarGraph_BGS_Disp_Min.Enabled = True

        Else
            BestBarText = FindBestBarText(CDbl_Chk(TB_BarGraph_BGS_Disp_Max.Text), CDbl_Chk(TB_BarGraph_BGS_Disp_Min.Text))

            LB_BarGraph_BGS_Bar_Top.Text = Mid(BestBarText, 2, 4)
            LB_BarGraph_BGS_Bar_3_4.Text = Mid(BestBarText, 6, 3)
            LB_BarGraph_BGS_Bar_1_2.Text = Mid(BestBarText, 9, 3)
            LB_BarGraph_BGS_Bar_1_4.Text = Mid(BestBarText, 12, 3)
            LB_BarGraph_BGS_Bar_Bottom.Text = Mid(BestBarText, 15, 3)

            If Mid(BestBarText, 1, 1) = "X" Then
                LB_BarGraph_BGS_X10.Visible = True
            Else
                LB_BarGraph_BGS_X10.Visible = False
            End If

            TB_BarGraph_BGS_Disp_Min.Enabled = True

        End If

        ' ==============================================================================================
        ' =========================   update bar colours   =============================================
        ' ==============================================================================================

        ' normal / centre
        If CB_BarGraph_BGS_Centre.Checked Then
            ' top 5
            BarGraph_20.BackColor = Color.White
            BarGraph_19.BackColor = Color.White
            BarGraph_18.BackColor = Color.White
            Select Case CB_BarGraph_BGS_Peak_Bar.Checked
                Case True
                    ' With the peak bar selected, segment 17 is drawn as a peak marker. In centre
                    ' mode segment 5 is marked as well, mirroring it below the centre.
                    BarGraph_17.BackColor = Color.Black
                Case Else
                    BarGraph_17.BackColor = Color.White
            End Select
            BarGraph_16.BackColor = Color.White
            BarGraph_15.BackColor = Color.White
            BarGraph_14.BackColor = Color.Black
            BarGraph_13.BackColor = Color.Black
            BarGraph_12.BackColor = Color.Black
            BarGraph_11.BackColor = Color.Black
            BarGraph_10.BackColor = Color.Black
            BarGraph_9.BackColor = Color.White
            BarGraph_8.BackColor = Color.White
            BarGraph_7.BackColor = Color.White
            BarGraph_6.BackColor = Color.White
            Select Case CB_BarGraph_BGS_Peak_Bar.Checked
                Case True
                    BarGraph_5.BackColor = Color.Black
                Case Else
                    BarGraph_5.BackColor = Color.White
            End Select
            BarGraph_4.BackColor = Color.White
            ' bottom 5
            BarGraph_3.BackColor = Color.White
            BarGraph_2.BackColor = Color.White
            BarGraph_1.BackColor = Color.White
            BarGraph_0.BackColor = Color.White

        Else
            ' top 5
            BarGraph_20.BackColor = Color.White
            BarGraph_19.BackColor = Color.White
            BarGraph_18.BackColor = Color.White
            Select Case CB_BarGraph_BGS_Peak_Bar.Checked
                Case True
                    BarGraph_17.BackColor = Color.Black
                Case Else
                    BarGraph_17.BackColor = Color.White
            End Select
            BarGraph_16.BackColor = Color.White
            ' middle 10
            BarGraph_15.BackColor = Color.White
            BarGraph_14.BackColor = Color.White
            BarGraph_13.BackColor = Color.White
            BarGraph_12.BackColor = Color.White
            BarGraph_11.BackColor = Color.White
            BarGraph_10.BackColor = Color.White
            BarGraph_9.BackColor = Color.White
            BarGraph_8.BackColor = Color.Black
            BarGraph_7.BackColor = Color.Black
            BarGraph_6.BackColor = Color.Black
            BarGraph_5.BackColor = Color.Black
            BarGraph_4.BackColor = Color.Black
            ' bottom 5
            BarGraph_3.BackColor = Color.Black
            BarGraph_2.BackColor = Color.Black
            BarGraph_1.BackColor = Color.Black
            BarGraph_0.BackColor = Color.Black

        End If
        ' The peak-hold and response controls are only enabled when a peak bar or peak digit is
        ' shown. Turning both off also clears Peak Hold.
        If (CB_BarGraph_BGS_Peak_Bar.Checked = True) Or (CB_BarGraph_BGS_Peak_Digit.Checked = True) Then
            CB_BarGraph_BGS_Peak_Hold.Enabled = True
            LB_Resp_Peak.Enabled = True
            GB_Resp_Peak.Enabled = True
            Track_Resp_Peak.Enabled = True
        Else
            CB_BarGraph_BGS_Peak_Hold.Enabled = False
            CB_BarGraph_BGS_Peak_Hold.Checked = False
            LB_Resp_Peak.Enabled = False
            GB_Resp_Peak.Enabled = True
            Track_Resp_Peak.Enabled = False

        End If

    End Sub
#End Region
#Region "Alarm Tab"
    Private Sub TC_Alm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TC_Alm.SelectedIndexChanged
        ' The values of the alarm being left must be saved into the working image before
        ' AlarmNumber changes. Otherwise the edits would be stored under the new tab's number and
        ' lost.
        Call TransferFormToDevMemImgWorkingAlarm(AlarmNumber)

        ' The tab index is used directly as the alarm number, so tab order must match alarm order.
        AlarmNumber = Val(TC_Alm.SelectedIndex)

        Call TransferDevMemImgWorkingToFormAlarm(AlarmNumber)

    End Sub
#End Region
#Region "Scale point tab"
    ''' <summary>
    ''' The handler fires for the radio button being unchecked as well as the one being checked, so
    ''' it reads the final state rather than the sender. Only linear mode shows the graph and its
    ''' two labels.
    ''' </summary>
    Private Sub RB_Scale_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Scale_None.CheckedChanged, RB_Scale_SO.CheckedChanged, RB_Scale_Lin.CheckedChanged

        If RB_Scale_None.Checked Then
            Me.LB_Scale_SO.Enabled = False
            Me.Panel_Scale_SO.Enabled = False
            Me.LB_Scale_Lin.Enabled = False
            Me.Panel_Scale_Lin.Enabled = False
            Panel_Scale_Lin_Graph.Visible = False
            Label29.Visible = False
            Label30.Visible = False
        ElseIf RB_Scale_SO.Checked Then
            Me.LB_Scale_SO.Enabled = True
            Me.Panel_Scale_SO.Enabled = True
            Me.LB_Scale_Lin.Enabled = False
            Me.Panel_Scale_Lin.Enabled = False
            Panel_Scale_Lin_Graph.Visible = False
            Label29.Visible = False
            Label30.Visible = False

        Else
            Me.LB_Scale_SO.Enabled = False
            Me.Panel_Scale_SO.Enabled = False
            Me.LB_Scale_Lin.Enabled = True
            Me.Panel_Scale_Lin.Enabled = True
            Panel_Scale_Lin_Graph.Visible = True
            Label29.Visible = True
            Label30.Visible = True
        End If
    End Sub

    Private Sub Track_Scale_NoDataPnts_Scroll(sender As Object, e As EventArgs) Handles Track_Scale_NoDataPnts.Scroll
        ' Moving the slider recomputes the scale values for the new number of data points.
        Call UpdateSTrack_ScaleValues()
    End Sub
    ''' <summary>The label that says the inputs must rise (used by ValidateAndShowLinear).</summary>
    Friend ReadOnly Property Lab_Scale_Lin_Warning As Label
        Get
            ' The warning is exposed under a descriptive name so that code outside the form does
            ' not depend on the designer's control name.
            Return Label42
        End Get
    End Property
    Private Sub CtrlB_Scale_Lin_Reset_Click(sender As Object, e As EventArgs) Handles CtrlB_Scale_Lin_Reset.Click
        Dim x As Short

        ' All 20 input/output pairs are zeroed. Point 1 is then set to input 10 and output 100,
        ' and the point count is set to 2, which leaves a simple two-point line from 0→0 to
        ' 10→100.
        For x = 0 To 19 Step 1

            FormActions.Get_Lin_In_Ref(x).text = "0"
            FormActions.Get_Lin_Out_Ref(x).text = "0"

        Next
        FormActions.Get_Lin_In_Ref(1).text = "10"
        FormActions.Get_Lin_Out_Ref(1).text = "100"
        Track_Scale_NoDataPnts.Value = 2
        Call UpdateSTrack_ScaleValues()

    End Sub
    Private Sub Lin_InOut_TextChanged(sender As Object, e As EventArgs) Handles _
    Lin_In_0.TextChanged, Lin_Out_0.TextChanged,
    Lin_In_1.TextChanged, Lin_Out_1.TextChanged,
    Lin_In_2.TextChanged, Lin_Out_2.TextChanged,
    Lin_In_3.TextChanged, Lin_Out_3.TextChanged,
    Lin_In_4.TextChanged, Lin_Out_4.TextChanged,
    Lin_In_5.TextChanged, Lin_Out_5.TextChanged,
    Lin_In_6.TextChanged, Lin_Out_6.TextChanged,
    Lin_In_7.TextChanged, Lin_Out_7.TextChanged,
    Lin_In_8.TextChanged, Lin_Out_8.TextChanged,
    Lin_In_9.TextChanged, Lin_Out_9.TextChanged,
    Lin_In_10.TextChanged, Lin_Out_10.TextChanged,
    Lin_In_11.TextChanged, Lin_Out_11.TextChanged,
    Lin_In_12.TextChanged, Lin_Out_12.TextChanged,
    Lin_In_13.TextChanged, Lin_Out_13.TextChanged,
    Lin_In_14.TextChanged, Lin_Out_14.TextChanged,
    Lin_In_15.TextChanged, Lin_Out_15.TextChanged,
    Lin_In_16.TextChanged, Lin_Out_16.TextChanged,
    Lin_In_17.TextChanged, Lin_Out_17.TextChanged,
        Lin_In_18.TextChanged, Lin_Out_18.TextChanged,
        Lin_In_19.TextChanged, Lin_Out_19.TextChanged

        ' Validation runs only while the graph is visible, which is only in linear mode. Edits
        ' made in other modes, or while the reset loop fills the boxes in those modes, do not
        ' trigger it.
        If Me.Panel_Scale_Lin_Graph.Visible = True Then
            Call ValidateAndShowLinear()
        End If

    End Sub
#End Region

End Class
