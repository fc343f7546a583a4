Imports System.Math
Imports _022121_00_R10_02.Functions
Imports _022121_00_R10_02.FileIO
Imports _022121_00_R10_02.Data_Conversion
Imports ClosedXML.Excel
Imports _022121_00_R10_02.APM_SINGLE_INFO
Imports _022121_00_R10_02.APM_MULTI_INFO
Imports _022121_00_R10_02.AudioGenII_INFO
Imports _022121_00_R10_02.APM_M2
Imports _022121_00_R10_02.Rotated_RichTextBox
Imports _022121_00_R10_02.Rotated_Label
Imports _022121_00_R10_02.APM_M2_Info
Imports _022121_00_R10_02.APM_Main_Info


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Shared ApmDeviceDetected As Boolean
    Public Shared ApmDeviceProductFirmware As String
    Public Shared BrandProdCodeName As String
    Public Shared DevCalImage(255) As Byte
    Public Shared DevMemImgWorking(1023) As Byte
    Public Shared DevMemImgStored(1023) As Byte
    Public Shared DevMemImgWorkingAlarm(279) As Byte
    Public Shared AlarmNumber As Integer
    Public Shared ModbusInBuffer() As Byte

    ''' <summary>
    ''' Recolours the trigger value boxes. A box that breaks the required order gets white text on
    ''' red; otherwise it gets black on WhiteSmoke. The parameters are untyped, so Checked and Text
    ''' are resolved late and each argument must be the matching control.
    ''' </summary>
    Private Sub Alarm_Value_Check(RB_Alm_T_C_Above, RB_Alm_T_C_Below, RB_Alm_T_C_Between, CB_Alm_T_Advanced, LB_Alm_Trigger_Value_Order, TB_Alm_T_V_H_Above, TB_Alm_T_V_H_Below, TB_Alm_T_V_D_TopUpper, TB_Alm_T_V_D_TopLower, TB_Alm_T_V_D_BottomUpper, TB_Alm_T_V_D_BottomLower)
        ' Resets TB_Alm_T_V_H_Below foreColor and BackColor
        ' Resets TB_Alm_T_V_H_Above foreColor and BackColor
        ' Checks Value order in high mode (above/below) and either enables or desables colour coding
        ' Resets TB_Alm_T_V_D_Top foreColor and BackColor
        ' Resets TB_Alm_T_V_D_Both foreColor and BackColor
        ' Checks Upper Value higher than Higher Value in Top or Bottom box
        ' Sets Top Upper text BackColor to red
        ' Checks Below Upper Value  higher than Lower Value in Top or Bottom box
        ' Sets Top Lower text BackColor to red
        ' Checks Below Bottom Upper Value  higher than Top Upper in Top or Bottom box
        ' Sets BOttom Top Upper text BackColor to red
        ' Checks Below Bottom Lower Value  higher than Top Lower in Top or Bottom box
        ' Sets Bottom Lower text BackColor to red
        If CB_Alm_T_Advanced.Checked = False Then
            ' In simple mode the four advanced boxes are always reset, so red left over from
            ' advanced mode does not persist.
            TB_Alm_T_V_D_TopUpper.foreColor = Color.Black
            TB_Alm_T_V_D_TopLower.foreColor = Color.Black
            TB_Alm_T_V_D_BottomUpper.foreColor = Color.Black
            Me.TB_Alm_T_V_D_BottomLower.ForeColor = Color.Black

            TB_Alm_T_V_D_TopUpper.BackColor = Color.WhiteSmoke
            TB_Alm_T_V_D_TopLower.BackColor = Color.WhiteSmoke
            TB_Alm_T_V_D_BottomUpper.BackColor = Color.WhiteSmoke
            Me.TB_Alm_T_V_D_BottomLower.BackColor = Color.WhiteSmoke

            ' Above and Below use a single threshold, so only Between requires the Above box to be
            ' at least the Below box.
            If (RB_Alm_T_C_Above.Checked = True) Or (RB_Alm_T_C_Below.Checked = True) Then 'Predicated in Above or Below therefore no Between
                LB_Alm_Trigger_Value_Order.Visible = False

                TB_Alm_T_V_H_Above.foreColor = Color.Black
                TB_Alm_T_V_H_Below.foreColor = Color.Black

                TB_Alm_T_V_H_Above.BackColor = Color.WhiteSmoke
                TB_Alm_T_V_H_Below.BackColor = Color.WhiteSmoke
            Else
                ' Equal values pass. With Above 40 and Below 60, both boxes turn red and the order
                ' label is shown.
                If (CDbl_Chk(TB_Alm_T_V_H_Above.Text) < CDbl_Chk(TB_Alm_T_V_H_Below.Text)) Then 'Out of Order
                    LB_Alm_Trigger_Value_Order.Visible = True

                    TB_Alm_T_V_H_Above.foreColor = Color.WhiteSmoke
                    TB_Alm_T_V_H_Below.foreColor = Color.WhiteSmoke

                    TB_Alm_T_V_H_Above.BackColor = Color.Red
                    TB_Alm_T_V_H_Below.BackColor = Color.Red
                Else
                    LB_Alm_Trigger_Value_Order.Visible = False

                    TB_Alm_T_V_H_Above.foreColor = Color.Black
                    TB_Alm_T_V_H_Below.foreColor = Color.Black

                    TB_Alm_T_V_H_Above.BackColor = Color.WhiteSmoke
                    TB_Alm_T_V_H_Below.BackColor = Color.WhiteSmoke
                End If
            End If
        Else
            ' In advanced mode the simple boxes are reset, but the order label keeps its current
            ' visibility.
            TB_Alm_T_V_H_Above.foreColor = Color.Black
            TB_Alm_T_V_H_Below.foreColor = Color.Black

            TB_Alm_T_V_H_Above.BackColor = Color.WhiteSmoke
            TB_Alm_T_V_H_Below.BackColor = Color.WhiteSmoke

            ' With a single direction, only the top pair is compared: TopUpper must be at least
            ' TopLower.
            If (RB_Alm_T_C_Above.Checked = True) Or (RB_Alm_T_C_Below.Checked = True) Then
                If (CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text) < CDbl_Chk(TB_Alm_T_V_D_TopLower.Text)) Then 'Out of Order
                    TB_Alm_T_V_D_TopUpper.foreColor = Color.WhiteSmoke
                    TB_Alm_T_V_D_TopLower.foreColor = Color.WhiteSmoke

                    TB_Alm_T_V_D_TopUpper.BackColor = Color.Red
                    TB_Alm_T_V_D_TopLower.BackColor = Color.Red
                Else
                    TB_Alm_T_V_D_TopUpper.foreColor = Color.Black
                    TB_Alm_T_V_D_TopLower.foreColor = Color.Black

                    TB_Alm_T_V_D_TopUpper.BackColor = Color.WhiteSmoke
                    TB_Alm_T_V_D_TopLower.BackColor = Color.WhiteSmoke
                End If
            Else
                ' For Between, the expected order is TopUpper >= TopLower >= BottomUpper >=
                ' BottomLower. Each box is tested against the other three, so one misplaced value
                ' can turn several boxes red. For example, 80, 70, 75, 20 marks TopLower and
                ' BottomUpper.
                If ((CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text) < CDbl_Chk(TB_Alm_T_V_D_TopLower.Text)) Or (CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text) < CDbl_Chk(TB_Alm_T_V_D_BottomUpper.Text))) Or (CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text) < CDbl_Chk(TB_Alm_T_V_D_BottomLower.Text)) Then 'Out of Order
                    TB_Alm_T_V_D_TopUpper.foreColor = Color.WhiteSmoke
                    TB_Alm_T_V_D_TopUpper.BackColor = Color.Red
                Else
                    TB_Alm_T_V_D_TopUpper.foreColor = Color.Black
                    TB_Alm_T_V_D_TopUpper.BackColor = Color.WhiteSmoke
                End If
                If ((CDbl_Chk(TB_Alm_T_V_D_TopLower.Text) > CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text)) Or (CDbl_Chk(TB_Alm_T_V_D_TopLower.Text) < CDbl_Chk(TB_Alm_T_V_D_BottomUpper.Text))) Or (CDbl_Chk(TB_Alm_T_V_D_TopLower.Text) < CDbl_Chk(TB_Alm_T_V_D_BottomLower.Text)) Then 'Out of Order
                    TB_Alm_T_V_D_TopLower.foreColor = Color.WhiteSmoke
                    TB_Alm_T_V_D_TopLower.BackColor = Color.Red
                Else
                    TB_Alm_T_V_D_TopLower.foreColor = Color.Black
                    TB_Alm_T_V_D_TopLower.BackColor = Color.WhiteSmoke
                End If
                If ((CDbl_Chk(TB_Alm_T_V_D_BottomUpper.Text) > CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text)) Or (CDbl_Chk(TB_Alm_T_V_D_BottomUpper.Text) > CDbl_Chk(TB_Alm_T_V_D_TopLower.Text))) Or (CDbl_Chk(TB_Alm_T_V_D_BottomUpper.Text) < CDbl_Chk(TB_Alm_T_V_D_BottomLower.Text)) Then 'Out of Order
                    TB_Alm_T_V_D_BottomUpper.foreColor = Color.WhiteSmoke
                    TB_Alm_T_V_D_BottomUpper.BackColor = Color.Red
                Else
                    TB_Alm_T_V_D_BottomUpper.foreColor = Color.Black
                    TB_Alm_T_V_D_BottomUpper.BackColor = Color.WhiteSmoke
                End If
                If ((CDbl_Chk(TB_Alm_T_V_D_BottomLower.Text) > CDbl_Chk(TB_Alm_T_V_D_TopUpper.Text)) Or (CDbl_Chk(TB_Alm_T_V_D_BottomLower.Text) > CDbl_Chk(TB_Alm_T_V_D_TopLower.Text))) Or (CDbl_Chk(TB_Alm_T_V_D_BottomLower.Text) > CDbl_Chk(TB_Alm_T_V_D_BottomUpper.Text)) Then 'Out of Order
                    TB_Alm_T_V_D_BottomLower.foreColor = Color.WhiteSmoke
                    TB_Alm_T_V_D_BottomLower.BackColor = Color.Red
                Else
                    TB_Alm_T_V_D_BottomLower.foreColor = Color.Black
                    TB_Alm_T_V_D_BottomLower.BackColor = Color.WhiteSmoke
                End If
            End If
        End If
    End Sub

    Private Sub Track_Alm_1_T_V_H_Value_Scroll(sender As Object, e As EventArgs) Handles Track_Alm_T_V_H_Value.Scroll
        UpdateAlarm1DirectValues()
        ' The TrackBar value is in tenths of a percent, so 255 shows "25.5%".
        Lab_Alm_T_V_H_Value.Text = Format(Track_Alm_T_V_H_Value.Value / 10, "") + "%"
    End Sub

    ''' <summary>
    ''' The flash and colour panels follow the checkbox state.
    ''' </summary>
    Private Sub CB_Alm_1_A_LED_Enab_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Alm_A_LED_Enab.CheckedChanged
        If CB_Alm_A_LED_Enab.Checked = True Then
            Panel_Alm_A_LED_Flash.Enabled = True
            Panel_Alm_A_LED_Col.Enabled = True
        Else
            Panel_Alm_A_LED_Flash.Enabled = False
            Panel_Alm_A_LED_Col.Enabled = False
        End If
    End Sub

    Private Sub TB_Alm_1_T_V_H_TextChanged(sender As Object, e As EventArgs) Handles TB_Alm_T_V_H_Below.TextChanged, TB_Alm_T_V_H_Above.TextChanged
        UpdateAlarm1DirectValues()
    End Sub

    Private Sub TB_Alm_1_T_V_D_TextChanged(sender As Object, e As EventArgs) Handles TB_Alm_T_V_D_TopUpper.TextChanged, TB_Alm_T_V_D_TopLower.TextChanged, TB_Alm_T_V_D_BottomUpper.TextChanged, TB_Alm_T_V_D_BottomLower.TextChanged
        ' Any change in the four advanced boxes reruns the full check, including the simple boxes.
        Alarm_Value_Check(RB_Alm_T_C_Above, RB_Alm_T_C_Below, RB_Alm_T_C_Between, CB_Alm_T_Advanced, LB_Alm_Trigger_Value_Order, TB_Alm_T_V_H_Above, TB_Alm_T_V_H_Below, TB_Alm_T_V_D_TopUpper, TB_Alm_T_V_D_TopLower, TB_Alm_T_V_D_BottomUpper, TB_Alm_T_V_D_BottomLower)
    End Sub

    Private Sub CB_Alm_1_A_Mess_Enab_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Alm_A_Mess_Enab.CheckedChanged
        If CB_Alm_A_Mess_Enab.Checked = True Then
            Lab_Alm_A_Mess_Text.Enabled = True
            CtrlB_Alm_A_Mess_Edit.Enabled = True
        Else
            Lab_Alm_A_Mess_Text.Enabled = False
            CtrlB_Alm_A_Mess_Edit.Enabled = False
        End If
    End Sub

    Private Sub Lab_Alm_1_A_Mess_Text_Click(sender As Object, e As EventArgs) Handles CtrlB_Alm_A_Mess_Edit.Click, Lab_Alm_A_Mess_Text.Click
        EditMess.Visible = True
        EditMess.Enabled = True
        EditMess.Focus()
        EditMess.EditInit(Lab_Alm_A_Mess_Text)
    End Sub

    Private Sub CtrlB_Cal_Rom2Ram_Click(sender As Object, e As EventArgs) Handles CtrlB_Cal_Rom2Ram.Click
        ' VB array bounds are inclusive, so this buffer is 65 bytes, indices 0 to 64.
        Dim RequestBuffer(64) As Byte 'Data BIT[0] = Defines Target Product
        'If a USB device is NOT Detected
        If ApmDeviceDetected = False Then
            MsgBox(BrandProdCodeName + " unit not connected, Rom 2 Ram not actioned", vbOKOnly, "Error")
            Exit Sub
        End If

        'Issue ROM 2 RAM Command
        'This command has a status response
        Dim ResponseBuffer() As Byte = UsbDataIO(130, 0, RequestBuffer)
        If ResponseBuffer Is Nothing OrElse ResponseBuffer(1) <> 130 Then 'If not success then error
            MsgBox(BrandProdCodeName + " Rom 2 Ram Failed", vbOKOnly, "Error")
            Exit Sub
        End If
        ' Reading calibration is allowed only after a successful copy to working memory.
        CtrlB_Cal_ReadCal.Enabled = True

    End Sub

    Private Sub CtrlB_Cal_ReadCal_Click(sender As Object, e As EventArgs) Handles CtrlB_Cal_ReadCal.Click
        Dim ResponseBuffer() As Byte
        Dim RequestBuffer(64) As Byte 'Data BIT[0] = Defines Target Product
        Dim LoopCnt As Integer
        Dim LoopCnt2 As Byte
        Dim Failed As Boolean
        'If a USB device is NOT Detected
        If ApmDeviceDetected = False Then
            MsgBox(BrandProdCodeName + " unit not connected, Calibration data not loaded", vbOKOnly, "Error")
            Exit Sub
        End If

        ' Any page that fails marks the read as failed. Only when all eight pages were copied is
        ' the image used.
        Failed = False
        'Read back 256 byte Cal Data in 8 x 32 byte Bulk Transfers of Function "CAL_DATA_LOAD = 2"
        LoopCnt = 0
        While LoopCnt <= 255
            ' Offsets run 0, 32 ... 224, so the Integer always fits the Byte element.
            RequestBuffer(0) = LoopCnt    'BIT[0] = Calibration Data Byte offset
            RequestBuffer(1) = 32       'BIT[1] = 32 Byte Cal Data Page Request

            ' Function: CAL_DATA_LOAD (2)
            ' Bit[0]:   CalDataByteOffset
            ' Bits[1]:  CalDataByteCnt 
            ResponseBuffer = UsbDataIO(132, 2, RequestBuffer)
            If ResponseBuffer IsNot Nothing Then
                If ResponseBuffer.Length > 32 Then
                    ' Detection is rechecked on every page, so a disconnect during the read counts
                    ' as a failure. Later pages are still requested.
                    If ApmDeviceDetected Then
                        'Transfer CAL_DATA_LOAD Response array values to the Device_Calibration_Image (CalImage) Array
                        LoopCnt2 = 0
                        While LoopCnt2 <= 31  'Transfer Received array CAL values to Cal Image class array
                            ' The payload starts at response index 4. DevCalImage must already
                            ' hold at least 256 bytes, since the offsets reach 255.
                            DevCalImage(LoopCnt2 + LoopCnt) = ResponseBuffer(LoopCnt2 + 4)
                            LoopCnt2 += 1
                        End While
                    Else
                        Failed = True
                    End If
                Else
                    Failed = True
                End If
            Else
                Failed = True
            End If
            LoopCnt += 32
        End While
        If Failed = False Then

            ' Padding with nine spaces keeps Mid at nine characters for short firmware strings, so
            ' "0221" gives "0221" plus five spaces. Concatenation also turns Nothing into an empty
            ' string.
            Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)
                Case "022173-01"
                    Call APM_M2_Load_Cal()
                Case "022173-02"
                    Call APM_M2_Load_Cal()
                Case "022173-03"
                    Call APM_M2_Load_Cal()
                Case "022173-10"
                    Call APM_M2_Load_Cal()
                Case "022173-14"
                    Call APM_M2_Load_Cal()
                Case "022173-15"
                    Call APM_M2_Load_Cal()
                Case Else
                    Call APM_M2_Load_Cal()
            End Select

            ' The last four calibration bytes, 252 to 255, are shown as the serial number, each as
            ' a decimal from 0 to 255.
            TB_Cal_M_SN1.Text = Format(DevCalImage(252), "##0")
            TB_Cal_M_SN2.Text = Format(DevCalImage(253), "##0")
            TB_Cal_M_SN3.Text = Format(DevCalImage(254), "##0")
            TB_Cal_M_SN4.Text = Format(DevCalImage(255), "##0")

            ' Writing is enabled only after a complete read.
            CtrlB_Cal_WriteCal.Enabled = True
        Else
            MsgBox("Load " + BrandProdCodeName + " Calibration Data Failed", vbOKOnly, "Error")
        End If
    End Sub

End Class
