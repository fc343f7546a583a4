''' <summary>
''' Turns a numeric index into a reference to one of twenty numbered controls in each of three
''' families: Lin_Lab_n, Lin_In_n and Lin_Out_n. Callers can therefore loop over indexes instead of
''' naming each control, and passing the same index to all three lookups gives the matching members.
''' Each function covers 0 through 19 and returns Nothing for any other value. The result is typed
''' Object, so callers need a cast or late binding to reach control members.
''' </summary>
Module FormActions
    ''' <summary>
    ''' Index is a Byte, so negative values cannot arrive; only 20 through 255 reach Case Else. For
    ''' example, 7 returns Form1.Lin_Lab_7 and 20 returns Nothing.
    ''' </summary>
    Public Function Get_Lin_Lab_Ref(Index As Byte) As Object
        Select Case Index
            Case 0
                ' Form1 here is the default form instance, so the controls returned belong to that
                ' instance and not to a Form1 created with New.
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
            ' Nothing marks an out-of-range index, so a caller looping past 19 must test the
            ' result before using it.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Same mapping and range as Get_Lin_Lab_Ref, applied to the Lin_In controls: 0 returns
    ''' Form1.Lin_In_0 and 19 returns Form1.Lin_In_19.
    ''' </summary>
    Public Function Get_Lin_In_Ref(Index As Byte) As Object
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
            ' Any index above 19 yields Nothing, which keeps this function in step with the label
            ' and output lookups.
            Case Else
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' Same mapping and range as the two functions above, applied to the Lin_Out controls; 12
    ''' returns Form1.Lin_Out_12.
    ''' </summary>
    Public Function Get_Lin_Out_Ref(Index As Byte) As Object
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
            ' Indexes 20 through 255 return Nothing here too, so all three lookups agree on which
            ' indexes are valid.
            Case Else
                Return Nothing
        End Select
    End Function
End Module
