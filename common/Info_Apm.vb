Imports System.Text

''' <summary>
''' The decoder for the files the update web site serves (DeviceSelector.enc, firmware and configurator
''' .enc files): ApmConfigurator and DeviceSelector both call it through its default instance.
''' </summary>
Public Class Info_Apm
    Inherits Form

    ' The following are taken directly from the extractor program which masks and scrambles the files to be downloaded
    ' to prevent corruption or replacement by a firewall


    Private New_Pos() As Integer = New Integer() {35, 11, 23, 4, 56, 43, 51, 8, 54, 1, _
                                                25, 36, 45, 12, 31, 27, 7, 42, 2, 63, _
                                                47, 19, 6, 14, 21, 53, 58, 33, 28, 40, _
                                                38, 16, 18, 30, 61, 34, 3, 22, 48, 52, _
                                                37, 17, 13, 29, 15, 24, 46, 9, 32, 0, _
                                                49, 50, 59, 26, 44, 57, 5, 39, 60, 41, _
                                                62, 10, 55, 20}

    Public CheckFileType() As Byte = New Byte() {49, 56, 100, 126, 124, 64, 54, 55, 100, 105, _
                                                38, 116, 70, 98, 101, 114, 36, 107, 116, 45}

    Private Key() As Byte

    Public Function DecodeByteArray(ByRef EncodedFile() As Byte) As String
        ' This works in exactly the same way as the Decode program except it operates directly
        ' on a byte array, leaving the FileBytes array with the Fielname and file data
        ' The FileBytes byte array is passed ByRef and should contain the wole encoded file

        Dim FileInfoLen() As Byte = Nothing
        Dim DecodedFile() As Byte
        Dim BytesRead As Long

        Dim StringVal As String                         ' Hold FileName
        Dim TextVal As String
        Dim FileInfoByteArray() As Byte = Nothing

        If EncodedFile.Length < 50 Then
            ' File is not long enough to be a valid file
            MsgBox("File not long enough to be valid", MsgBoxStyle.Exclamation, "Error")
            DecodeByteArray = ""
            Exit Function
        End If

        ' File is already well within our allocated block size so we might as well process it here
        ' check that is a valid encoded file first.
        If (EncodedFile.Length Mod 64) <> 0 Then
            ' File is not encoded, so Notify user and stop this procedure.
            MsgBox("File not a valid encoded file", MsgBoxStyle.Exclamation, "Error")
            DecodeByteArray = ""
            Exit Function
        End If

        ' Decode the encoded file    
        DecodedFile = DecodeArray(EncodedFile)

        ' See if the decoded file is a Valid file.
        ReDim FileInfoLen(CheckFileType.Length - 1)
        Array.Copy(DecodedFile, FileInfoLen, CheckFileType.Length)

        If ArrayCompare(FileInfoLen, CheckFileType) = False Then
            ' No marker record at the start so stop this procedure
            MsgBox("File not a valid encoded file", MsgBoxStyle.Exclamation, "Error")
            DecodeByteArray = ""
            Exit Function
        End If

        ' Valid file so get filename
        ReDim FileInfoLen(DecodedFile(CheckFileType.Length) - 1)
        Array.ConstrainedCopy(DecodedFile, CheckFileType.Length + 1, FileInfoLen, 0, DecodedFile(CheckFileType.Length))
        StringVal = Encoding.ASCII.GetString(FileInfoLen)

        ' Now get the file info length
        BytesRead = CheckFileType.Length + FileInfoLen.Length + 1
        ReDim FileInfoLen(DecodedFile(BytesRead) - 1)
        Array.ConstrainedCopy(DecodedFile, BytesRead + 1, FileInfoLen, 0, DecodedFile(BytesRead))
        TextVal = Encoding.ASCII.GetString(FileInfoLen)

        ' move BytesRead past FileInfoLen byte array
        BytesRead = BytesRead + FileInfoLen.Length + 1

        ' create new array FileInBytes and copy decoded file bytes to it starting from BytesRead for Val(TextVal) bytes
        ' Note the Dims are decremented by 1 as VB allocates 0 to n as this makes n+1 bytes in total.
        ReDim FileInfoByteArray(Val(TextVal) - 1)
        Array.ConstrainedCopy(DecodedFile, BytesRead, FileInfoByteArray, 0, Val(TextVal))
        EncodedFile = FileInfoByteArray
        ' Extracts data from file
        ' Exits with EncodedFile containing the required data and filename in StringVal
        ' on return to calling program.
        DecodeByteArray = StringVal

    End Function

    Private Function DecodeArray(ByVal ArrayToDecode() As Byte) As Byte()

        Dim DecodedFile() As Byte = Nothing
        Dim DecodeBytes(63) As Byte

        Dim Index As Long
        Dim Position As Long
        Dim Counter As Integer

        Key = Get_Key()

        Counter = 0
        For Index = 0 To ArrayToDecode.Length - 1 Step 64
            For Position = 0 To 63
                If (Index + Position) >= ArrayToDecode.Length Then
                    DecodeBytes(Position) = 0
                Else
                    DecodeBytes(Position) = ArrayToDecode(Index + Position)
                End If
            Next
            Decode(DecodeBytes, Counter)
            ReDim Preserve DecodedFile(Index + 63)
            DecodeBytes.CopyTo(DecodedFile, Index)
            If Counter = 63 Then
                Counter = 0
            Else
                Counter += 1
            End If
        Next
        DecodeArray = DecodedFile
    End Function

    Private Sub Decode(ByRef WorkingArray() As Byte, ByVal Counter As Byte)

        Dim I As Byte

        For I = 1 To New_Pos(Counter)
            Decode_KeyBit(WorkingArray)
            Decode_Reorder(WorkingArray)
        Next

    End Sub

    Private Sub Decode_Reorder(ByRef WorkingArray() As Byte)
        Dim Temp_Array(63) As Byte
        Dim I As Byte

        For I = 0 To 63
            Temp_Array(I) = WorkingArray(New_Pos(I))
        Next
        WorkingArray = Temp_Array
    End Sub

    Private Sub Decode_KeyBit(ByRef WorkingArray() As Byte)

        Dim I As Byte
        Dim Byte_0 As Byte
        Dim Byte_1 As Byte
        Dim Key_0 As Byte
        Dim Key_1 As Byte
        Dim Temp_Byte_0 As Byte
        Dim Temp_Byte_1 As Byte
        For I = 0 To 63 Step 2
            Byte_0 = WorkingArray(I)
            Byte_1 = WorkingArray(I + 1)
            Key_0 = Key(I)
            Key_1 = Key(I + 1)
            Temp_Byte_0 = (Byte_0 And Key_1) + (Byte_1 And (255 - Key_1))
            Temp_Byte_1 = (Byte_1 And Key_1) + (Byte_0 And (255 - Key_1))
            Byte_0 = (Temp_Byte_0 And Key_0) + (Temp_Byte_1 And (255 - Key_0))
            Byte_1 = (Temp_Byte_1 And Key_0) + (Temp_Byte_0 And (255 - Key_0))
            WorkingArray(I) = Byte_0
            WorkingArray(I + 1) = Byte_1
        Next

    End Sub

    Private Function Get_Key() As Byte()
        Dim Password As String = "<KEY_PASSWORD>"
        Dim KeyDouble() As Byte = Nothing
        Dim Keybytes(63) As Byte
        Dim I As Integer
        Dim J As Integer
        Dim KeyLen As Integer
        Dim Temp_Sum As Integer
        Dim Temp_Byte As Integer
        KeyLen = Len(Password)
        ReDim KeyDouble(128)
        For J = 1 To KeyLen
            KeyDouble(J - 1) = Asc(Mid$(Password, J, 1))
        Next J
        I = 63
        Do While KeyLen < 64
            For J = KeyLen - 1 To 0 Step -1
                Temp_Sum = (KeyDouble(J) + I) And 255
                Temp_Byte = I Xor Temp_Sum
                Temp_Byte = Temp_Byte * 2
                If Temp_Byte > 255 Then
                    Temp_Byte = Temp_Byte + 1
                End If
                Temp_Byte = Temp_Byte And 255
                KeyDouble(KeyLen + J) = Temp_Byte
                I = I + 1
                If I = 256 Then
                    I = 0
                End If
            Next J
            KeyLen = KeyLen * 2
        Loop

        For J = 0 To 63
            Keybytes(J) = KeyDouble(J)
        Next
        Get_Key = Keybytes

    End Function

    Private Function ArrayCompare(ByVal Array1() As Byte, ByVal Array2() As Byte) As Boolean

        Dim Index As Long

        If Array1.Length <> Array2.Length Then
            ArrayCompare = False
            Exit Function
        End If

        For Index = 0 To Array1.Length - 1
            If Array1(Index) <> Array2(Index) Then
                ArrayCompare = False
                Exit Function
            End If
        Next

        ArrayCompare = True

    End Function
End Class
