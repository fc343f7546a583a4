''' <summary>
''' Lets the user pick one of eleven parameter indices (0 to 10) for a Label on Form1, whose Tag
''' holds the index. ParamSelectInit must run first: it keeps the sender Label, reads its Tag into
''' Param and checks the matching radio button. Each radio button's handler then sets Param to its
''' own index. OK writes Param back to the Label's Tag and its caption to the Label's Text; OK and
''' Cancel both re-enable Form1 and close.
''' </summary>
Public Class ParamSelection
    Dim FormSender
    Dim Param As Int16
    ''' <summary>
    ''' The sender must be a Label whose Tag converts to Int16, or the casts here and in the OK
    ''' handler throw.
    ''' </summary>
    Sub ParamSelectInit(sender As Object, Ml As Boolean) 'Initialize the Form before showing

        'SELECT THE FORM ICON-----------------------------------------
        If Dir(Form1.BrandInstallPath & "\Brand.Ico") <> "" Then
            Icon = New Icon(Form1.BrandInstallPath & "\Brand.Ico")
        End If
        '--------------------------------------------------------------

        FormSender = sender
        Param = CType(FormSender, Label).Tag

        If Ml = False Then
            RB_PS_F.Visible = False
            RB_PS_PF.Visible = False
            RB_PS_VTHD.Visible = False
            RB_PS_ATHD.Visible = False
            RB_PS_ML.Visible = False

            ' With Ml False the hidden index 10 is mapped to 0 before any button is checked.
            If Param = 10 Then Param = 0
        Else

            RB_PS_F.Visible = True
            RB_PS_PF.Visible = True
            RB_PS_VTHD.Visible = True
            RB_PS_ATHD.Visible = True
            RB_PS_ML.Visible = True

        End If

        ' Checking a button raises its handler, which sets Param to the same index again; for
        ' example Tag 4 checks RB_PS_W and Param stays 4.
        Select Case Param
            Case 0
                RB_PS_F.Checked = True
            Case 1
                RB_PS_VLL.Checked = True
            Case 2
                RB_PS_VLN.Checked = True
            Case 3
                RB_PS_A.Checked = True
            Case 4
                RB_PS_W.Checked = True
            Case 5
                RB_PS_VA.Checked = True
            Case 6
                RB_PS_VAR.Checked = True
            Case 7
                RB_PS_PF.Checked = True
            Case 8
                RB_PS_VTHD.Checked = True
            Case 9
                RB_PS_ATHD.Checked = True
            Case 10
                RB_PS_ML.Checked = True
            ' Any index outside 0 to 10 falls back to RB_PS_F, as PS_Read_Text does.
            Case Else
                RB_PS_F.Checked = True
        End Select
    End Sub

    Private Sub ButOk_Click1(sender As Object, e As EventArgs) Handles ButOk.Click
        ' Storing the index in Tag lets the next ParamSelectInit on this Label start from this
        ' choice.
        CType(FormSender, Label).Tag = Param
        CType(FormSender, Label).Text = PS_Read_Text(Param)

        Form1.Enabled = True
        Form1.Focus()
        Me.Close()
    End Sub

    Private Sub ButCancel_Click1(sender As Object, e As EventArgs) Handles ButCancel.Click
        Form1.Enabled = True
        Form1.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uses the same index-to-button table as ParamSelectInit; for example 6 gives RB_PS_VAR's
    ''' caption.
    ''' </summary>
    Public Function PS_Read_Text(Param)

        Select Case Param
            Case 0 : PS_Read_Text = RB_PS_F.Text
            Case 1 : PS_Read_Text = RB_PS_VLL.Text
            Case 2 : PS_Read_Text = RB_PS_VLN.Text
            Case 3 : PS_Read_Text = RB_PS_A.Text
            Case 4 : PS_Read_Text = RB_PS_W.Text
            Case 5 : PS_Read_Text = RB_PS_VA.Text
            Case 6 : PS_Read_Text = RB_PS_VAR.Text
            Case 7 : PS_Read_Text = RB_PS_PF.Text
            Case 8 : PS_Read_Text = RB_PS_VTHD.Text
            Case 9 : PS_Read_Text = RB_PS_ATHD.Text
            Case 10 : PS_Read_Text = RB_PS_ML.Text
            Case Else : PS_Read_Text = RB_PS_F.Text
        End Select

    End Function

    ''' <summary>
    ''' Each of the eleven handlers sets Param to a fixed index whenever its button's checked state
    ''' changes.
    ''' </summary>
    Private Sub RB_PS_F_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_F.CheckedChanged
        Param = 0
    End Sub

    Private Sub RB_PS_VLL_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_VLL.CheckedChanged
        Param = 1
    End Sub

    Private Sub RB_PS_VLN_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_VLN.CheckedChanged
        Param = 2
    End Sub

    Private Sub RB_PS_A_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_A.CheckedChanged
        Param = 3
    End Sub

    Private Sub RB_PS_W_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_W.CheckedChanged
        Param = 4
    End Sub

    Private Sub RB_PS_VA_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_VA.CheckedChanged
        Param = 5
    End Sub

    Private Sub RB_PS_VAR_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_VAR.CheckedChanged
        Param = 6
    End Sub

    Private Sub RB_PS_PF_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_PF.CheckedChanged
        Param = 7
    End Sub

    Private Sub RB_PS_VTHD_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_VTHD.CheckedChanged
        Param = 8
    End Sub

    Private Sub RB_PS_ATHD_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_ATHD.CheckedChanged
        Param = 9
    End Sub

    ''' <summary>
    ''' Index 10 can be picked only after ParamSelectInit ran with Ml True, since this button is
    ''' hidden otherwise.
    ''' </summary>
    Private Sub RB_PS_ML_CheckedChanged(sender As Object, e As EventArgs) Handles RB_PS_ML.CheckedChanged
        Param = 10
    End Sub
End Class
