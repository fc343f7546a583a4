Partial Module Functions
    ''' <summary>
    ''' Compares all 512 bytes and returns False at the first mismatch. Both arrays must hold at
    ''' least 512 elements.
    ''' </summary>
    Public Function IsWorkingSameAsStored() As Boolean
        Dim LC As Short

        For LC = 0 To 511
            If Form1.DevMemImgWorking(LC) <> Form1.DevMemImgStored(LC) Then
                IsWorkingSameAsStored = False
                Exit Function
            End If
        Next LC
        IsWorkingSameAsStored = True
    End Function

    ''' <summary>
    ''' Overwrites every byte, so IsWorkingSameAsStored returns True afterwards.
    ''' </summary>
    Public Sub CopyWorkingToStored()
        Dim LC As Short
        For LC = 0 To 511
            Form1.DevMemImgStored(LC) = Form1.DevMemImgWorking(LC)
        Next LC
    End Sub

    Public Sub GoSaveConfigurationData(FilePath As String, FileName As String)
        Dim b2 As Integer
        Dim StrmFileSave As New StreamWriter(FilePath & "\" & FileName)
        Try
            StrmFileSave.WriteLine(Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase))
            ' 0 To 511 writes exactly 512 values, so DevMemImgWorking must hold at least 512
            ' entries.
            For b2 = 0 To 511
                StrmFileSave.WriteLine(CInt(Form1.DevMemImgWorking(b2)))
            Next b2
            StrmFileSave.Close()
        Finally
            ' This runs even if a write throws, so the file is released. Disposing after Close has
            ' no further effect.
            If Not StrmFileSave Is Nothing Then StrmFileSave.Dispose()
        End Try
    End Sub
    Public Sub GoLoadConfigurationData(FilePath, FileName)
        Dim b2 As Integer
        ' DevImgFile(512) has 513 elements; index 512 is never filled or copied.
        Dim DevImgFile(512) As Byte
        Dim StrmFileLoad As StreamReader
        Dim InStrnBuffer As String
        Try
            StrmFileLoad = My.Computer.FileSystem.OpenTextFileReader(FilePath & "\" & FileName)
        Catch ex As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try
        Try
            ' The first line, the name written by the save routine, is read and not checked.
            InStrnBuffer = StrmFileLoad.ReadLine
        Catch ex As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Try
                StrmFileLoad.Close()
            Catch ex2 As Exception
                'Exit file read procedure on an error.
            End Try
            Exit Sub
        End Try
        Try
            For b2 = 0 To 511
                InStrnBuffer = StrmFileLoad.ReadLine
                ' If reading or converting any of the 512 lines throws, the message is shown and
                ' the routine exits before anything is copied.
                DevImgFile(b2) = CDbl_Chk(InStrnBuffer)
            Next b2
        Catch ex As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Try
                StrmFileLoad.Close()
            Catch ex2 As Exception
                'Exit file read procedure on an error.
            End Try
            Exit Sub
        End Try
        Try
            StrmFileLoad.Close()
        Catch ex As Exception
            'Exit file read procedure on an error.
        End Try
        ' The working image is only replaced after all 512 values have been read. A failed load
        ' leaves it unchanged.
        For b2 = 0 To 511
            'Put the input data into a temporary memory on the screen
            Form1.DevMemImgWorking(b2) = DevImgFile(b2)
        Next b2
    End Sub
End Module
