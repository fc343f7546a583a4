''' <summary>
''' The Scale tab's table check and graph, shared with 003, whose form has the same controls.
''' </summary>
Partial Public Class Form1

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint

        ' The curve is only drawn while Label74 is hidden.
        If Not Label74.Visible Then                                     'fix extensions

            Dim x As Short
            Dim p_x As Short                                        'pixel coordinates actual points
            Dim p_y As Short
            Dim p_next_x As Short                                    'pixel coordinates next points
            Dim p_next_y As Short
            Dim max_x, max_y As Double                      'calculate plot extensions
            Dim min_x, min_y As Double

            ' Extents start from point 0 so min and max always come from a real entry rather than
            ' from zero.
            max_x = CDbl_Chk(FormActions.Get_Lin_In_Ref(0).text)
            min_x = max_x
            max_y = CDbl_Chk(FormActions.Get_Lin_Out_Ref(0).text)
            min_y = max_y


            ' TrackBar10 holds the number of points in use, so this covers points 1 to Value - 1.
            ' Point 0 already seeded the extents above.
            For x = 1 To TrackBar10.Value - 1           'calculate plot extensions         
                If CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) > max_x Then                'max value linearization in x direction
                    max_x = CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text)
                End If

                If CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) < min_x Then               'min value linearization in x direction
                    min_x = CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text)
                End If

                If CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text) > max_y Then               'max value linearization in y direction
                    max_y = CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text)
                End If

                If CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text) < min_y Then               'min value linearization in y direction
                    min_y = CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text)
                End If
            Next


            ' A zero span in either direction would divide by zero below. Then a flat line at half
            ' height is drawn even if the other direction varies.
            If max_y = min_y Or max_x = min_x Then                       ' all same -> math. error divider = 0

                e.Graphics.DrawLine(Pens.Black, 0, Panel5.Height \ 2, Panel5.Width, Panel5.Height \ 2)      'draw line
                Exit Sub

            End If

            ' Each pass joins point x to point x + 1, so the last pass stops one short of the
            ' final point.
            For x = 0 To TrackBar10.Value - 2                           'draw panel contents       

                ' Each value is scaled from its range onto the panel, for example input 5 in 0 to
                ' 10 on a 201 pixel wide panel gives 0.5 * 200 = 100. Assigning to Short rounds to
                ' the nearest pixel.
                p_x = (CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) - min_x) / (max_x - min_x) * (Panel5.Width - 1)                 'calculate pixel positions 
                p_y = (CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text) - min_y) / (max_y - min_y) * (Panel5.Height - 1)              'calculate pixel positions               
                p_next_x = (CDbl_Chk(FormActions.Get_Lin_In_Ref(x + 1).text) - min_x) / (max_x - min_x) * (Panel5.Width - 1)             'calculate pixel positions 
                p_next_y = (CDbl_Chk(FormActions.Get_Lin_Out_Ref(x + 1).text) - min_y) / (max_y - min_y) * (Panel5.Height - 1)          'calculate pixel positions

                ' Screen y grows downward, so the y value is flipped to draw larger outputs
                ' higher. Segments join the points in entry order, not sorted by input.
                e.Graphics.DrawLine(Pens.Black, p_x - 1, Panel5.Height - 2 - p_y, p_next_x - 1, Panel5.Height - 2 - p_next_y)         'draw line

            Next

        End If

    End Sub

    Private Sub Lin_InOut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
       Lin_In_0.TextChanged, Lin_Out_0.TextChanged, _
       Lin_In_1.TextChanged, Lin_Out_1.TextChanged, _
       Lin_In_2.TextChanged, Lin_Out_2.TextChanged, _
       Lin_In_3.TextChanged, Lin_Out_3.TextChanged, _
       Lin_In_4.TextChanged, Lin_Out_4.TextChanged, _
       Lin_In_5.TextChanged, Lin_Out_5.TextChanged, _
       Lin_In_6.TextChanged, Lin_Out_6.TextChanged, _
       Lin_In_7.TextChanged, Lin_Out_7.TextChanged, _
       Lin_In_8.TextChanged, Lin_Out_8.TextChanged, _
       Lin_In_9.TextChanged, Lin_Out_9.TextChanged, _
       Lin_In_10.TextChanged, Lin_Out_10.TextChanged, _
       Lin_In_11.TextChanged, Lin_Out_11.TextChanged, _
       Lin_In_12.TextChanged, Lin_Out_12.TextChanged, _
       Lin_In_13.TextChanged, Lin_Out_13.TextChanged, _
       Lin_In_14.TextChanged, Lin_Out_14.TextChanged, _
       Lin_In_15.TextChanged, Lin_Out_15.TextChanged, _
       Lin_In_16.TextChanged, Lin_Out_16.TextChanged, _
       Lin_In_17.TextChanged, Lin_Out_17.TextChanged, _
       Lin_In_18.TextChanged, Lin_Out_18.TextChanged, _
       Lin_In_19.TextChanged, Lin_Out_19.TextChanged
        ' Edits made while Panel5 is hidden are not validated here.
        If Panel5.Visible Then ValidateAndShowLinear()
    End Sub

End Class
