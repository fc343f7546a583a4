Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Preset1 selects RadioButton14, so the CheckedChanged handler below switches an "I  %" label
    ''' to "V  %". Point 0 pairs input 0 with output 0, and point 1 pairs input 10 with the value
    ''' currently in TextBox2.
    ''' </summary>
    Private Sub Preset1_Click(sender As Object, e As EventArgs) Handles Preset1.Click
        RadioButton14.Checked = True                                                        'RadioButton input type
        ' SelectTab throws ArgumentOutOfRangeException if the control has fewer than five tabs,
        ' and setting TrackBar10.Value throws if 2 is outside its Minimum to Maximum range.
        TabControl1.SelectTab(4)                                                            'TabControl to tab index 4           
        TrackBar10.Value = 2                                                                   'Number of points
        ' The point values are written after this call, so they are the last values this handler
        ' puts into these four boxes.
        UpdateSTrack_ScaleValues()
        ' Numbers are assigned to Text through implicit conversion, so the boxes receive strings
        ' such as "0" and "10".
        Lin_In_0.Text = 0                                                                   'i min
        Lin_In_1.Text = 10                                                                  'i max
        Lin_Out_0.Text = 0                                                                  'q min
        ' This copies TextBox2's text as it stands at click time; later edits to TextBox2 do not
        ' carry over until a preset is clicked again.
        Lin_Out_1.Text = TextBox2.Text                                                      'q max (pre calculated TextBox2)
    End Sub

    ''' <summary>
    ''' Preset2 is Preset1 with a symmetric input range: input -10 maps to output 0, and input 10
    ''' maps to TextBox2's value.
    ''' </summary>
    Private Sub Preset2_Click(sender As Object, e As EventArgs) Handles Preset2.Click
        RadioButton14.Checked = True                                                        'RadioButton input type
        TabControl1.SelectTab(4)                                                            'TabControl to tab index 4            
        TrackBar10.Value = 2                                                                   'Number of points
        UpdateSTrack_ScaleValues()
        Lin_In_0.Text = -10                                                                   'i min
        Lin_In_1.Text = 10                                                                  'i max
        Lin_Out_0.Text = 0                                                                  'q min
        Lin_Out_1.Text = TextBox2.Text                                                      'q max (pre calculated TextBox2)
    End Sub

    ''' <summary>
    ''' Preset3 selects RadioButton13, so an existing "V  %" label becomes "I  %". Its input range
    ''' is 0 to 200.
    ''' </summary>
    Private Sub Preset3_Click(sender As Object, e As EventArgs) Handles Preset3.Click
        RadioButton13.Checked = True                                                        'RadioButton input type
        TabControl1.SelectTab(4)                                                            'TabControl to tab index 4            
        TrackBar10.Value = 2                                                                   'Number of points
        UpdateSTrack_ScaleValues()
        Lin_In_0.Text = 0                                                                   'i min
        Lin_In_1.Text = 200                                                                  'i max
        Lin_Out_0.Text = 0                                                                  'q min
        Lin_Out_1.Text = TextBox2.Text                                                      'q max (pre calculated TextBox2)
    End Sub

    ''' <summary>
    ''' Preset4 keeps RadioButton13 and widens the input range to -200 to 200. Output 0 is paired
    ''' with input -200.
    ''' </summary>
    Private Sub Preset4_Click(sender As Object, e As EventArgs) Handles Preset4.Click
        RadioButton13.Checked = True                                                        'RadioButton input type
        TabControl1.SelectTab(4)                                                            'TabControl to tab index 4               
        TrackBar10.Value = 2                                                                   'Number of points
        UpdateSTrack_ScaleValues()
        Lin_In_0.Text = -200                                                                   'i min
        Lin_In_1.Text = 200                                                                  'i max
        Lin_Out_0.Text = 0                                                                  'q min
        Lin_Out_1.Text = TextBox2.Text                                                      'q max (pre calculated TextBox2)

    End Sub


    ''' <summary>
    ''' Both radio buttons share this handler, so one switch can raise it twice: once for the button
    ''' losing its check and once for the button gaining it. Each run reads the current state of
    ''' both buttons, and a repeated run finds the label already converted and leaves it alone.
    ''' </summary>
    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton13.CheckedChanged, RadioButton14.CheckedChanged

        If RadioButton14.Checked Then
            ' RTrim removes only trailing spaces, so the label must match exactly with two inner
            ' spaces. Any other text, such as a custom unit, stays unchanged.
            If (RTrim(TextDef.Text) = "I  %") Then
                TextDef.Text = "V  %"
            End If
        End If

        If RadioButton13.Checked Then
            If (RTrim(TextDef.Text) = "V  %") Then
                TextDef.Text = "I  %"
            End If
        End If
    End Sub


    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged
    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click

    End Sub

    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged

    End Sub

End Class

Module FormActions
    ''' <summary>
    ''' With no As clause, the function returns Object. References such as Form1.Lin_Lab_0 go
    ''' through Visual Basic's default form instance, not through any Form1 created separately with
    ''' New.
    ''' </summary>
    Function Get_Lin_Lab_Ref(ByVal Index As Byte)
        Select Case Index
            Case 0
                Return Form1.Lin_Lab_0
            Case 1
                Return Form1.Lin_Lab_1
            Case 2
                Return Form1.Lin_Lab_2
            Case 3
                Return Form1.Lin_Lab_3
            Case 4
                Return Form1.Lin_Lab_4
            Case 5
                Return Form1.Lin_Lab_5
            Case 6
                Return Form1.Lin_Lab_6
            Case 7
                Return Form1.Lin_Lab_7
            Case 8
                Return Form1.Lin_Lab_8
            Case 9
                Return Form1.Lin_Lab_9
            Case 10
                Return Form1.Lin_Lab_10
            Case 11
                Return Form1.Lin_Lab_11
            Case 12
                Return Form1.Lin_Lab_12
            Case 13
                Return Form1.Lin_Lab_13
            Case 14
                Return Form1.Lin_Lab_14
            Case 15
                Return Form1.Lin_Lab_15
            Case 16
                Return Form1.Lin_Lab_16
            Case 17
                Return Form1.Lin_Lab_17
            Case 18
                Return Form1.Lin_Lab_18
            Case 19
                Return Form1.Lin_Lab_19
            ' Indexes from 20 to 255 return Nothing, so callers looping past the last point must
            ' check for Nothing before using the result. A negative index or one above 255 fails
            ' at the call site when it is converted to Byte.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' This mirrors Get_Lin_Lab_Ref for the input boxes, with the same 0 to 19 range and Nothing
    ''' for larger indexes.
    ''' </summary>
    Function Get_Lin_In_Ref(ByVal Index As Byte)
        Select Case Index
            Case 0
                Return Form1.Lin_In_0
            Case 1
                Return Form1.Lin_In_1
            Case 2
                Return Form1.Lin_In_2
            Case 3
                Return Form1.Lin_In_3
            Case 4
                Return Form1.Lin_In_4
            Case 5
                Return Form1.Lin_In_5
            Case 6
                Return Form1.Lin_In_6
            Case 7
                Return Form1.Lin_In_7
            Case 8
                Return Form1.Lin_In_8
            Case 9
                Return Form1.Lin_In_9
            Case 10
                Return Form1.Lin_In_10
            Case 11
                Return Form1.Lin_In_11
            Case 12
                Return Form1.Lin_In_12
            Case 13
                Return Form1.Lin_In_13
            Case 14
                Return Form1.Lin_In_14
            Case 15
                Return Form1.Lin_In_15
            Case 16
                Return Form1.Lin_In_16
            Case 17
                Return Form1.Lin_In_17
            Case 18
                Return Form1.Lin_In_18
            Case 19
                Return Form1.Lin_In_19
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' This maps indexes to the output boxes in the same way. Index 1 returns the Lin_Out_1 box
    ''' that the presets fill from TextBox2.
    ''' </summary>
    Function Get_Lin_Out_Ref(ByVal Index As Byte)
        Select Case Index
            Case 0
                Return Form1.Lin_Out_0
            Case 1
                Return Form1.Lin_Out_1
            Case 2
                Return Form1.Lin_Out_2
            Case 3
                Return Form1.Lin_Out_3
            Case 4
                Return Form1.Lin_Out_4
            Case 5
                Return Form1.Lin_Out_5
            Case 6
                Return Form1.Lin_Out_6
            Case 7
                Return Form1.Lin_Out_7
            Case 8
                Return Form1.Lin_Out_8
            Case 9
                Return Form1.Lin_Out_9
            Case 10
                Return Form1.Lin_Out_10
            Case 11
                Return Form1.Lin_Out_11
            Case 12
                Return Form1.Lin_Out_12
            Case 13
                Return Form1.Lin_Out_13
            Case 14
                Return Form1.Lin_Out_14
            Case 15
                Return Form1.Lin_Out_15
            Case 16
                Return Form1.Lin_Out_16
            Case 17
                Return Form1.Lin_Out_17
            Case 18
                Return Form1.Lin_Out_18
            Case 19
                Return Form1.Lin_Out_19
            Case Else
                Return Nothing
        End Select
    End Function
End Module
