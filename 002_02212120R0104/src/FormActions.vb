''' <summary>
''' Maps an index from 0 to 19 to one of twenty controls on the default Form1 instance, in three
''' parallel sets: row labels, input values and output values of the linearization table. Callers
''' can then loop over rows by number, as Panel5_Paint does with the input and output sets up to the
''' TrackBar10 point count. No return type is declared, so each function returns Object and members
''' such as .text are reached by late binding.
''' </summary>
Module FormActions

    ''' <summary>
    ''' Index i here names the same table row as index i in Get_Lin_In_Ref and Get_Lin_Out_Ref, so a
    ''' new row needs a matching case in all three functions.
    ''' </summary>
    Public Function Get_Lin_Lab_Ref(ByVal Index As Byte)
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
            ' Index is a Byte, so it can't be negative; only 20 to 255 land here, and reading
            ' .text from the Nothing returned raises a NullReferenceException.
            Case Else
                Return Nothing
        End Select
    End Function

    'Pressure Linearization

    Public Function Get_Lin_In_Ref(ByVal Index As Byte)
        ' Panel5_Paint treats this set as the X coordinates of the curve, scaled between the
        ' smallest and largest entry across the panel width.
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
            ' Panel5_Paint reads indices 0 up to TrackBar10.Value - 1, so a point count above 20
            ' would reach this case.
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Panel5_Paint treats this set as the Y coordinates, scaled across the panel height and drawn
    ''' upward from the bottom edge; the presets write rows 0 and 1 through Lin_Out_0 and Lin_Out_1
    ''' directly.
    ''' </summary>
    Public Function Get_Lin_Out_Ref(ByVal Index As Byte)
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
