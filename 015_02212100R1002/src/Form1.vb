' Drives a configuration form's alarm-trigger controls, copies the display message into the output
' unit labels, watches for USB device-change messages and passes calls from worker threads onto
' the GUI thread. Toggling the advanced checkbox or any trigger-mode radio button goes through one
' handler that switches which panels are enabled, shows or hides the second threshold pair and
' relabels it, then calls UpdateAlarm1DirectValues. In simple mode that method derives the four
' direct threshold boxes from the entered value(s) and the hysteresis trackbar, and in both modes
' it then calls Alarm_Value_Check. The shared FormConstructionFinished flag gates that whole step.
Imports System.Threading
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports _022121_00_R10_02.Functions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so one value covers every Form1 instance; while it is False,
    ''' UpdateAlarm1DirectValues skips both the derivation and Alarm_Value_Check, even though the
    ''' labels and panels are still updated.
    ''' </summary>
    Public Shared FormConstructionFinished As Boolean

    Friend WithEvents TabControl1 As TabControl
    ''' <summary>
    ''' Its Value is read as thousandths of the entered threshold: a Value of 50 gives a 5%
    ''' hysteresis band in UpdateAlarm1DirectValues.
    ''' </summary>
    Friend WithEvents Track_Alm_T_V_H_Value As TrackBar
    Friend WithEvents TB_Alm_T_V_H_Below As TextBox
    Friend WithEvents TB_Alm_T_V_H_Above As TextBox
    Friend WithEvents Lab_Alm_T_V_H_Lower As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Panel_Alm_T_V_H_Val As Panel
    Friend WithEvents Panel_Alm_T_V_H_Hys As Panel
    Friend WithEvents TabPageOutputs As TabPage
    Friend WithEvents LB_Outputs_1_Range_20_Units As Label
    Friend WithEvents LB_Outputs_1_Range_4_Units As Label
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents CB_Alm_A_OP_1_Enab As CheckBox
    Friend WithEvents RB_Alm_T_C_Outside As RadioButton
    Friend WithEvents RB_Alm_T_C_Between As RadioButton
    Friend WithEvents RB_Alm_T_C_Below As RadioButton
    Friend WithEvents RB_Alm_T_C_Above As RadioButton
    Friend WithEvents Panel_Alm_T_V_D_Val As Panel
    Friend WithEvents Lab_Alm_T_V_D_BottomLower As Label
    Friend WithEvents Lab_Alm_T_V_D_BottomUpper As Label
    Friend WithEvents TB_Alm_T_V_D_TopUpper As TextBox
    Friend WithEvents Lab_Alm_T_V_D_TopLower As Label
    Friend WithEvents TB_Alm_T_V_D_TopLower As TextBox
    Friend WithEvents Lab_Alm_T_V_D_TopUpper As Label
    Friend WithEvents TB_Alm_T_V_D_BottomUpper As TextBox
    Friend WithEvents TB_Alm_T_V_D_BottomLower As TextBox
    Friend WithEvents Lab_Alm_T_V_H_Upper As Label
    Friend WithEvents GB_Resp_Alarm As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents CB_Alm_A_OP_2_Enab As CheckBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents LB_Alm_Trigger_Value_Order As Label
    Friend WithEvents CB_Alm_T_Advanced As CheckBox
    Friend WithEvents GB_Outputs_Digital_1 As GroupBox
    Friend WithEvents TB_Disp_Message As Label
    Friend WithEvents LB_Disp_Zero As Label
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents LB_Outputs_Type_2 As Label
    Friend WithEvents LB_Outputs_2_Range_20_Units As Label
    Friend WithEvents LB_Outputs_2_Range_4_Units As Label
    Friend WithEvents Label4 As Label

    'MARSHALING...
    '*************************************************************************
    Private Sub Lab_Disp_Def_Mess_Edit_Click(sender As Object, e As EventArgs)
        'Opens edit message form------------------------------------------------
        EditMess.Visible = True
        ' Showing the form alone is not enough if it was disabled earlier, so it is re-enabled and
        ' given focus.
        EditMess.Enabled = True
        EditMess.Focus()
    End Sub
    ''' <summary>
    ''' Refreshes every units label on each text change, so they never lag behind the message text.
    ''' </summary>
    Private Sub TextDef_TextChanged(sender As Object, e As EventArgs)
        'Update display message handling----------------------------------------
        UpdateWorkingUnits()
    End Sub
    ''' <summary>
    ''' Only WM_DEVICECHANGE is handed to OnDeviceChange; every message, including that one, still
    ''' goes on to the base WndProc afterwards.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        Try
            'Marshaling to detect USB events
            If m.Msg = WM_DEVICECHANGE Then OnDeviceChange(m)
            MyBase.WndProc(m)
        Catch ex As Exception
            ' The error is shown with the form's name, then rethrown with a bare Throw so the
            ' original stack trace reaches the caller.
            DisplayException(Name, ex)
            Throw
        End Try
    End Sub

    'Marshal data from a non-GUI thread to the GUI thread to display data
    Public Sub MyMarshalToForm(ByVal action As String, ByVal textToDisplay As String)
        ' The array order must match the MarshalToForm parameters, action first and text second,
        ' because Invoke passes the elements positionally.
        Dim formArray As Object() = New Object() {action, textToDisplay}
        Dim marshalDelegate As New MarshalToForm(AddressOf AccessForm)
        ' Invoke is synchronous: the worker thread waits until AccessForm has finished on the GUI
        ' thread.
        Invoke(marshalDelegate, formArray)
    End Sub

    'GUI DISPLAY FUNCTIONS...
    '*************************************************************************
    Public Sub UpdateWorkingUnits()
        'Updates all display message fields-------------------------------------
        LB_Disp_Zero.Text = TB_Disp_Message.Text
        ' The same message text is used as the unit for the zero label and for the 4 and 20 range
        ' labels of both outputs.
        LB_Outputs_1_Range_4_Units.Text = TB_Disp_Message.Text
        LB_Outputs_1_Range_20_Units.Text = TB_Disp_Message.Text
        LB_Outputs_2_Range_4_Units.Text = TB_Disp_Message.Text
        LB_Outputs_2_Range_20_Units.Text = TB_Disp_Message.Text
    End Sub
    Private Sub HideItemsForLornetia()
        'Remove items not used on LORNETIA software-------------------------------
        Label4.Visible = False
        LB_Outputs_Type_2.Visible = False
        Label9.Visible = False
        Label46.Visible = False
        GB_Resp_Alarm.Visible = False
        GB_Outputs_Digital_1.Visible = False
        GroupBox10.Visible = False
        GroupBox11.Visible = False
        Panel4.Visible = False 'digital output readings
        ' Removing the page takes it out of TabPages entirely rather than hiding it, so it no
        ' longer appears or counts among the tabs.
        TabControl1.TabPages.Remove(TabPageOutputs)
        CB_Alm_A_OP_1_Enab.Visible = False
        CB_Alm_A_OP_2_Enab.Visible = False
    End Sub
    ''' <summary>
    ''' Selecting a new radio button raises CheckedChanged on both the old and the new button, so
    ''' this runs twice per change; each run reads the current Checked states, so the final pass
    ''' sets the right layout.
    ''' </summary>
    Private Sub RB_Alm_1_T_C_CheckedChanged(sender As Object, e As EventArgs) Handles CB_Alm_T_Advanced.CheckedChanged, RB_Alm_T_C_Above.CheckedChanged, RB_Alm_T_C_Below.CheckedChanged, RB_Alm_T_C_Between.CheckedChanged, RB_Alm_T_C_Outside.CheckedChanged
        'Updates the alarms panels and labels based on user selection----------
        If CB_Alm_T_Advanced.Checked = False Then
            Panel_Alm_T_V_D_Val.Enabled = False
            Panel_Alm_T_V_H_Val.Enabled = True
            Panel_Alm_T_V_H_Hys.Enabled = True
        Else
            Panel_Alm_T_V_H_Val.Enabled = False
            Panel_Alm_T_V_H_Hys.Enabled = False
            Panel_Alm_T_V_D_Val.Enabled = True
        End If
        ' Above and Below use only one threshold, so the second simple box and the bottom direct
        ' pair are hidden; Between and Outside show them.
        If RB_Alm_T_C_Above.Checked = True Then
            Lab_Alm_T_V_H_Lower.Visible = False
            TB_Alm_T_V_H_Below.Visible = False
            Lab_Alm_T_V_D_BottomUpper.Visible = False
            Lab_Alm_T_V_D_BottomLower.Visible = False
            TB_Alm_T_V_D_BottomUpper.Visible = False
            TB_Alm_T_V_D_BottomLower.Visible = False
            Lab_Alm_T_V_H_Upper.Text = "Active Above"
            Lab_Alm_T_V_D_TopUpper.Text = "Active above"
            Lab_Alm_T_V_D_TopLower.Text = "Inactive below"
        ElseIf RB_Alm_T_C_Below.Checked = True Then
            Lab_Alm_T_V_H_Lower.Visible = False
            TB_Alm_T_V_H_Below.Visible = False
            Lab_Alm_T_V_D_BottomUpper.Visible = False
            Lab_Alm_T_V_D_BottomLower.Visible = False
            TB_Alm_T_V_D_BottomUpper.Visible = False
            TB_Alm_T_V_D_BottomLower.Visible = False
            Lab_Alm_T_V_H_Upper.Text = "Active Below"
            Lab_Alm_T_V_D_TopUpper.Text = "Inactive above"
            Lab_Alm_T_V_D_TopLower.Text = "Active below"
        ElseIf RB_Alm_T_C_Between.Checked = True Then
            Lab_Alm_T_V_H_Lower.Visible = True
            TB_Alm_T_V_H_Below.Visible = True
            Lab_Alm_T_V_D_BottomUpper.Visible = True
            Lab_Alm_T_V_D_BottomLower.Visible = True
            TB_Alm_T_V_D_BottomUpper.Visible = True
            TB_Alm_T_V_D_BottomLower.Visible = True
            Lab_Alm_T_V_H_Upper.Text = "Active Between"
            Lab_Alm_T_V_H_Lower.Text = "and"
            Lab_Alm_T_V_D_TopUpper.Text = "Inactive above"
            Lab_Alm_T_V_D_TopLower.Text = "Active between"
            Lab_Alm_T_V_D_BottomUpper.Text = "and"
            Lab_Alm_T_V_D_BottomLower.Text = "Inactive below"
        ElseIf RB_Alm_T_C_Outside.Checked = True Then
            Lab_Alm_T_V_H_Lower.Visible = True
            TB_Alm_T_V_H_Below.Visible = True
            Lab_Alm_T_V_D_BottomUpper.Visible = True
            Lab_Alm_T_V_D_BottomLower.Visible = True
            TB_Alm_T_V_D_BottomUpper.Visible = True
            TB_Alm_T_V_D_BottomLower.Visible = True
            Lab_Alm_T_V_H_Upper.Text = "Active Outside"
            Lab_Alm_T_V_H_Lower.Text = "and"
            Lab_Alm_T_V_D_TopUpper.Text = "Active above"
            Lab_Alm_T_V_D_TopLower.Text = "Inactive between"
            Lab_Alm_T_V_D_BottomUpper.Text = "and"
            Lab_Alm_T_V_D_BottomLower.Text = "Active below"
        End If
        ' Recomputed last so the direct values match the mode and labels just set.
        UpdateAlarm1DirectValues()
    End Sub
    Public Sub UpdateAlarm1DirectValues()
        'Update values based on user selection----------------------------------
        If FormConstructionFinished = True Then
            ' In advanced mode the direct boxes keep what the user typed and are only checked
            ' below; in simple mode they are overwritten.
            If CB_Alm_T_Advanced.Checked = False Then
                If RB_Alm_T_C_Above.Checked = True Then
                    TB_Alm_T_V_D_TopUpper.Text = TB_Alm_T_V_H_Above.Text
                    ' Above 100 with Value 50 gives 100 * (1 - 0.05) = 95: active above 100,
                    ' inactive below 95.
                    TB_Alm_T_V_D_TopLower.Text = Format(CDbl_Chk(TB_Alm_T_V_H_Above.Text) * (1 - (Track_Alm_T_V_H_Value.Value / 1000)), "")
                ElseIf RB_Alm_T_C_Below.Checked = True Then
                    ' Below 100 with Value 50 gives an upper limit of 105: inactive above 105,
                    ' active below 100, so the band sits above the threshold.
                    TB_Alm_T_V_D_TopUpper.Text = Format(CDbl_Chk(TB_Alm_T_V_H_Above.Text) * (1 + (Track_Alm_T_V_H_Value.Value / 1000)), "")
                    TB_Alm_T_V_D_TopLower.Text = TB_Alm_T_V_H_Above.Text
                ElseIf RB_Alm_T_C_Between.Checked = True Then
                    ' Between with Above 80, Below 20 and Value 100 gives 88 / 80 / 20 / 18: each
                    ' band extends outward from the active range.
                    TB_Alm_T_V_D_TopUpper.Text = Format(CDbl_Chk(TB_Alm_T_V_H_Above.Text) * (1 + (Track_Alm_T_V_H_Value.Value / 1000)), "")
                    TB_Alm_T_V_D_TopLower.Text = TB_Alm_T_V_H_Above.Text
                    TB_Alm_T_V_D_BottomUpper.Text = TB_Alm_T_V_H_Below.Text
                    TB_Alm_T_V_D_BottomLower.Text = Format(CDbl_Chk(TB_Alm_T_V_H_Below.Text) * (1 - (Track_Alm_T_V_H_Value.Value / 1000)), "")
                Else
                    TB_Alm_T_V_D_TopUpper.Text = TB_Alm_T_V_H_Above.Text
                    TB_Alm_T_V_D_TopLower.Text = Format(CDbl_Chk(TB_Alm_T_V_H_Above.Text) * (1 - (Track_Alm_T_V_H_Value.Value / 1000)), "")
                    TB_Alm_T_V_D_BottomUpper.Text = Format(CDbl_Chk(TB_Alm_T_V_H_Below.Text) * (1 + (Track_Alm_T_V_H_Value.Value / 1000)), "")
                    TB_Alm_T_V_D_BottomLower.Text = TB_Alm_T_V_H_Below.Text
                End If
            End If
            ' Runs in both modes after any derivation, so it receives the freshly written direct
            ' values; the Outside button is not passed and so must be inferred from the other
            ' three.
            Alarm_Value_Check(RB_Alm_T_C_Above, RB_Alm_T_C_Below, RB_Alm_T_C_Between, CB_Alm_T_Advanced, LB_Alm_Trigger_Value_Order, TB_Alm_T_V_H_Above, TB_Alm_T_V_H_Below, TB_Alm_T_V_D_TopUpper, TB_Alm_T_V_D_TopLower, TB_Alm_T_V_D_BottomUpper, TB_Alm_T_V_D_BottomLower)
        End If
    End Sub

End Class
