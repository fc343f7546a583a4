' Event handlers for Form1. Selecting RB_Thermo_Type_B or RB_Thermo_Type_E swaps the TextDef
' caption between "I  %" and "V  %". Loading the form and scrolling TrackBar10 both refresh the
' scale values through UpdateSTrack_ScaleValues.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both buttons share this handler, so it also fires for the button being cleared; only the
    ''' branch for the checked button acts.
    ''' </summary>
    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RB_Thermo_Type_B.CheckedChanged, RB_Thermo_Type_E.CheckedChanged
        If RB_Thermo_Type_B.Checked Then
            ' RTrim lets a caption with trailing spaces still match, and the swap happens only
            ' when the caption holds the other label, so any other text is left as typed.
            If RTrim(TextDef.Text) = "I  %" Then
                TextDef.Text = "V  %"
            End If
        End If

        If RB_Thermo_Type_E.Checked Then
            If RTrim(TextDef.Text) = "V  %" Then
                TextDef.Text = "I  %"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaves the Scale tab as 014's scale defaults do: its graph shown and the table laid out.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Panel5.Visible = True
        UpdateSTrack_ScaleValues()
    End Sub

    Private Sub TrackBar10_Scroll(sender As Object, e As EventArgs) Handles TrackBar10.Scroll
        ' Recomputes the same values as at load, so the display follows each thumb movement.
        UpdateSTrack_ScaleValues()
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
