''' <summary>
''' The linearisation table's row count and check, shared with the old-layout parts (002, 003, 014),
''' whose forms give the same controls under the names used here.
''' </summary>
Partial Public Class Form1
    Sub UpdateSTrack_ScaleValues()
        Dim DataPnts As Short
        Dim x As Short

        DataPnts = Track_Scale_NoDataPnts.Value

        ' Rows 0 and 1 are never hidden, so a curve always has at least two points. Row x shows
        ' only when x < DataPnts; for example, 5 points shows rows 0 to 4 of the 20.
        For x = 2 To 19 Step 1
            If DataPnts <= x Then
                FormActions.Get_Lin_Lab_Ref(x).Visible = False
                FormActions.Get_Lin_In_Ref(x).Visible = False
                FormActions.Get_Lin_Out_Ref(x).Visible = False
            Else
                FormActions.Get_Lin_Lab_Ref(x).Visible = True
                FormActions.Get_Lin_In_Ref(x).Visible = True
                FormActions.Get_Lin_Out_Ref(x).Visible = True
            End If
        Next

        Call ValidateAndShowLinear()
    End Sub
    Sub ValidateAndShowLinear()
        Dim DataPnts As Short

        DataPnts = Track_Scale_NoDataPnts.Value

        ' validate data
        ' check points increase
        Dim x As Short
        Dim ok_increasing As Boolean
        Dim TempMinIn, TempMaxIn, TempMinOut, TempMaxOut As Double

        ok_increasing = True
        Track_Scale_NoDataPnts.Enabled = True

        ' Inputs must rise strictly. A value equal to the one before is marked as well as a lower
        ' one. Only rows in use are checked.
        For x = 1 To (DataPnts - 1)

            If CDbl_Chk(FormActions.Get_Lin_In_Ref(x - 1).text) >= CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) Then
                FormActions.Get_Lin_In_Ref(x).BackColor = Color.LightPink
                ok_increasing = False
            Else
                ' Row 0 is never marked, so its colour serves as the normal background to restore.
                FormActions.Get_Lin_In_Ref(x).BackColor = FormActions.Get_Lin_In_Ref(0).BackColor
            End If
        Next

        ' show / hide warning text
        If ok_increasing Then
            Label74.Visible = False
            Lab_Scale_Lin_Warning.Visible = False
        Else
            Label74.Visible = True
            Lab_Scale_Lin_Warning.Visible = True
        End If

        ' if all values valid show the linear graph
        If ok_increasing Then

            ' find export data scaling
            TempMinIn = CDbl_Chk(FormActions.Get_Lin_In_Ref(0).text)
            TempMaxIn = TempMinIn
            TempMinOut = CDbl_Chk(FormActions.Get_Lin_Out_Ref(0).text)
            TempMaxOut = TempMinOut

            For x = 1 To (DataPnts - 1)

                If CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) > TempMaxIn Then
                    TempMaxIn = CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text)
                End If
                If CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text) < TempMinIn Then
                    TempMinIn = CDbl_Chk(FormActions.Get_Lin_In_Ref(x).text)
                End If
                If CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text) > TempMaxOut Then
                    TempMaxOut = CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text)
                End If
                If CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text) < TempMinOut Then
                    TempMinOut = CDbl_Chk(FormActions.Get_Lin_Out_Ref(x).text)
                End If

            Next
        End If
        ' The graph redraws in its paint handler. Invalidate runs after every validation, whether
        ' or not the points are valid.
        Panel_Scale_Lin_Graph.Invalidate()
    End Sub
End Class
