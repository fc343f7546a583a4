' Builds a default configuration image and formats numbers as fixed-width label text.
' GoLoadDefaults clears the 512-entry Form1.DevMemImgWorking array and writes default bytes into
' it. CopyStoredToWorking overwrites the same entries from Form1.DevMemImgStored, so whichever of
' the two runs last decides the working image. FindBestBarText builds scale labels through
' FormatDisplayText, which pads a value to a character template or blanks it. CDbl_Chk turns text
' into a number, giving zero for anything it cannot convert.
#Region "References"

Imports Microsoft.Win32.SafeHandles

#End Region

Partial Module Functions
#Region "General_Functions"


    Sub GoLoadDefaults()
        Dim LC As Integer
        Dim DTL As Long
        Dim HBase As Short

        ' Clearing all 512 entries first matters because many later lines use += to add flag bits;
        ' entry 29 ends as 1 + 8 = 9 and entry 36 as 1 + 4 + &H10 = &H15 only because each starts
        ' at zero.
        For LC = 0 To 511
            Form1.DevMemImgWorking(LC) = 0
        Next LC


        Form1.DevMemImgWorking(0) = 2 'Version! Command+FuncId

        'device ID
        Form1.DevMemImgWorking(69) = 2 'MPID1
        Form1.DevMemImgWorking(70) = 0 'MPID2 System Type
        Form1.DevMemImgWorking(71) = 192 'MPID3
        Form1.DevMemImgWorking(81) = &H0
        Form1.DevMemImgWorking(82) = &HF0
        Form1.DevMemImgWorking(29) += 1
        Form1.DevMemImgWorking(80) = 0 'General Flags

        'Gps status
        Form1.DevMemImgWorking(31) = &H0

        'Dig inputs
        Form1.DevMemImgWorking(467) = 2

        ' Each 16-bit value is split low byte first: And &HFF keeps the low byte and \ &H100 the
        ' high byte, so 600 becomes 88 at entry 39 and 2 at entry 40. The first value is not
        ' clamped; each later one is capped at 1999, which none of these constants reach.
        DTL = 100
        Form1.DevMemImgWorking(37) = DTL And &HFF
        Form1.DevMemImgWorking(38) = DTL \ &H100
        DTL = 600
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(39) = DTL And &HFF
        Form1.DevMemImgWorking(40) = DTL \ &H100
        DTL = 300
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(41) = DTL And &HFF
        Form1.DevMemImgWorking(42) = DTL \ &H100
        DTL = 10
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(43) = DTL And &HFF
        Form1.DevMemImgWorking(44) = DTL \ &H100
        DTL = 1500
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(45) = DTL And &HFF
        Form1.DevMemImgWorking(46) = DTL \ &H100
        DTL = 1500
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(47) = DTL And &HFF
        Form1.DevMemImgWorking(48) = DTL \ &H100
        DTL = 1500
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(49) = DTL And &HFF
        Form1.DevMemImgWorking(50) = DTL \ &H100
        DTL = 1500
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(468) = DTL And &HFF
        Form1.DevMemImgWorking(469) = DTL \ &H100
        DTL = 1
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(51) = DTL And &HFF
        Form1.DevMemImgWorking(52) = DTL \ &H100
        DTL = 100
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(53) = DTL And &HFF
        Form1.DevMemImgWorking(54) = DTL \ &H100
        DTL = 100
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(55) = DTL And &HFF
        Form1.DevMemImgWorking(56) = DTL \ &H100
        DTL = 400
        If DTL > 1999 Then DTL = 1999
        Form1.DevMemImgWorking(57) = DTL And &HFF
        Form1.DevMemImgWorking(58) = DTL \ &H100

        'Commands tx1
        Form1.DevMemImgWorking(32) += 1 'transmit1
        ' Entries 32 and 33 each end as &H11, the sum of the two added bits.
        Form1.DevMemImgWorking(32) += &H10 'Nav punch to database
        'Commands tx2
        Form1.DevMemImgWorking(33) += 1
        Form1.DevMemImgWorking(33) += &H10
        'commands rx1
        Form1.DevMemImgWorking(34) += &H0
        Form1.DevMemImgWorking(34) += &H0
        'commands rx1
        Form1.DevMemImgWorking(35) += &H0
        ' Entry 35 ends as &H20; the &H0 additions leave entries 34 and 35 unchanged.
        Form1.DevMemImgWorking(35) += &H20
        'notes 
        Form1.DevMemImgWorking(36) += 1
        Form1.DevMemImgWorking(36) += 4
        Form1.DevMemImgWorking(36) += &H10

        'watchdog timer
        Form1.DevMemImgWorking(470) = 255
        Form1.DevMemImgWorking(471) = 255


        ' Adds a second bit to entry 29 after the 1 added above, giving 9.
        Form1.DevMemImgWorking(29) += 8

        Convert_Double_To_Array(Form1.DevMemImgWorking, 5, 5) 'Seizure Prevention Hold Time (Sec) 
        Convert_Double_To_Array(Form1.DevMemImgWorking, 5, 9) 'Alarm Hold Time (sec)
        Convert_Double_To_Array(Form1.DevMemImgWorking, 1, 1) 'punch time (min)
        convert_double_to_array(Form1.DevMemImgWorking, 300, 17) 'punch time for reed actuated (min)  (18,19)
        convert_double_to_array(Form1.DevMemImgWorking, 300, 21) 'sped alarm timeout (min)
        convert_double_to_array(Form1.DevMemImgWorking, 1, 13) 'Punch Alarm (5min)

        'GPS response to valid
        Form1.DevMemImgWorking(79) = 3

        'gps calibration
        convert_double_to_array(Form1.DevMemImgWorking, 5, 75) 'GPS Calibration Time
        '65535 gps model (not configurable)
        Form1.DevMemImgWorking(59) = 3
        ' Entries 59 and 60 are set directly as single bytes, not through Convert_Double_To_Array.
        Form1.DevMemImgWorking(60) = 4

        'gps inval response hold time
        convert_double_to_array(Form1.DevMemImgWorking, 0, 61)

        'gps diag calibration
        convert_double_to_array(Form1.DevMemImgWorking, 5, 65)

        'configure GPS event list
        For LC = 0 To 9
            ' Each of the ten event blocks is 38 entries long: block 0 starts at 83 and block 9 at
            ' 83 + 38 * 9 = 425, so the last block ends at entry 462, just below the entries set
            ' after the loop. Changing 38 or 83 would make blocks overlap each other or those
            ' entries.
            HBase = 83 + 38 * LC

            'identity
            Form1.DevMemImgWorking(HBase + 29) = 0

            'CHn
            Form1.DevMemImgWorking(HBase + 30) = 0

            'This is used for enable and transmit punch(alarm1=true alarm0=false) etc
            Form1.DevMemImgWorking(HBase) = 1

            'Module Function (time , gps etc)
            Form1.DevMemImgWorking(HBase + 29) += 24

            'GPS sensitivity etc
            Form1.DevMemImgWorking(HBase + 30) += 0

            'event period
            Convert_Double_To_Array(Form1.DevMemImgWorking, 200, 1 + HBase)
            'transmission period
            Convert_Double_To_Array(Form1.DevMemImgWorking, 60, 5 + HBase)
            'punch enable
            Convert_Double_To_Array(Form1.DevMemImgWorking, 1, 9 + HBase)
            'starmax tolerance
            Convert_Double_To_Array(Form1.DevMemImgWorking, 202, 13 + HBase)
            'starmin tolerance
            Convert_Double_To_Array(Form1.DevMemImgWorking, 200, 17 + HBase)
            'max speed
            Convert_Double_To_Array(Form1.DevMemImgWorking, 60.6, 21 + HBase)
            'min speed
            Convert_Double_To_Array(Form1.DevMemImgWorking, 60, 25 + HBase)

            'module function
            Form1.DevMemImgWorking(29 + HBase) += &H80

            'general control
            Form1.DevMemImgWorking(30 + HBase) += 1
            ' Byte HBase+29 accumulates to 24 + &H80 + 2 = 154 and byte HBase+30 to 1; zeroing
            ' them at the top of each pass is what makes these sums fixed.
            Form1.DevMemImgWorking(29 + HBase) += 2
            Form1.DevMemImgWorking(29 + HBase) += 0 'gps alarm hysteries
            Form1.DevMemImgWorking(29 + HBase) += 0 'watchdog
            Form1.DevMemImgWorking(30 + HBase) += 0 'settling time

            ' Entries 31 to 37 of each block hold a seven-character name stored as ASCII codes.
            Form1.DevMemImgWorking(31 + HBase) = Asc("A") 'name 31,32,33,34,35
            Form1.DevMemImgWorking(32 + HBase) = Asc("L")
            Form1.DevMemImgWorking(33 + HBase) = Asc("A")
            Form1.DevMemImgWorking(34 + HBase) = Asc("R")
            Form1.DevMemImgWorking(35 + HBase) = Asc("M")
            ' Blocks 0 to 8 get " 1" through " 9" by adding LC to the code of "1". Block 9 is
            ' spelled out as "10" because the same addition would give the character after "9"
            ' rather than two digits.
            If LC = 9 Then
                Form1.DevMemImgWorking(36 + HBase) = Asc("1")
                Form1.DevMemImgWorking(37 + HBase) = Asc("0")
            Else
                Form1.DevMemImgWorking(36 + HBase) = Asc(" ")
                Form1.DevMemImgWorking(37 + HBase) = Asc("1") + LC
            End If
        Next LC
        Form1.DevMemImgWorking(25) = 0 'ch7  normal settings
        Form1.DevMemImgWorking(27) = 0
        Form1.DevMemImgWorking(26) = 0
        Form1.DevMemImgWorking(28) = 0
        'gps diag
        Form1.DevMemImgWorking(463) = 0
        Form1.DevMemImgWorking(464) = 0
        Form1.DevMemImgWorking(465) = 0 'Serial port select 0= normal, 1=diagnostic
        Form1.DevMemImgWorking(466) = 0 'No of events
        'immobilyse time default
        Form1.DevMemImgWorking(72) = &HA ' LSB
        ' Together these give the 16-bit value &H10A, 266, in the same low-byte-first order as
        ' above.
        Form1.DevMemImgWorking(73) = &H1 ' MSB
        'immobilyse enables
        Form1.DevMemImgWorking(74) = 0

    End Sub

    Public Sub CopyStoredToWorking()
        Dim LC As Short

        ' Copies all 512 entries one for one, replacing anything GoLoadDefaults wrote.
        For LC = 0 To 511
            Form1.DevMemImgWorking(LC) = Form1.DevMemImgStored(LC)
        Next LC
    End Sub


    Public Sub UpdateScrollBarValues()
        ' Format with an empty pattern gives the general form of each track bar value, followed by
        ' a percent sign.
        Form1.Lab_Gen_Intensity.Text = Format(Form1.Track_Gen_Intensity.Value, "") & "%"
        Form1.Lab_Gen_Alarm_Intensity.Text = Format(Form1.Track_Gen_Alarm_Intensity.Value, "") & "%"
    End Sub
    ''' <summary>
    ''' Picks precision by magnitude and truncates with Int rather than rounding. For example, 0.456
    ''' gives "0.45 Sec", 5.67 gives "5.6 Sec" and 42.9 gives "42 Sec". For 150, Int(25) / 10 gives
    ''' "2.5 Min", since dividing by 6 and then by 10 turns seconds into tenths of a minute.
    ''' </summary>
    Private Function FormatTime(ByVal Tm As Double) As String
        if Tm < 1 Then
            FormatTime = Format(Int(Tm * 100) / 100, "0.00") & " Sec"
            Exit Function
        end if
        If Tm < 10 Then
            FormatTime = Format(Int(Tm * 10) / 10, "#0.0") & " Sec"
            Exit Function
        end if
        If Tm < 60 Then
            FormatTime = Format(Int(Tm), "#0") & " Sec"
            Exit Function
        end if
        FormatTime = Format(Int(Tm / 6) / 10, "#0.0") & " Min"
    End Function
    ''' <summary>
    ''' Builds five labels from MSB down to LSB at the quarter points, each preceded by a space or
    ''' minus sign and formatted from its absolute value. The ends use the four-wide "1XXX" template
    ''' and the inner points use "XXX". For MSB 100 and LSB -100 the result is " 100  50   0 -50
    ''' -100 ".
    ''' </summary>
    public Function FindBestBarText(byVal MSB as Double,byVal LSB as Double) as String
        dim Tmp as Double

        if MSB >= 0 then
            FindBestBarText=" " & FormatDisplayText(MSB,"1XXX" ) 
        else
            FindBestBarText="-" & FormatDisplayText(-MSB,"1XXX" ) 
        end if
        Tmp = (MSB - LSB) / 4 * 3 + LSB
        if Tmp >= 0 then
            FindBestBarText=FindBestBarText & " " & FormatDisplayText(Tmp,"XXX" ) 
        else
            FindBestBarText=FindBestBarText & "-" & FormatDisplayText(-Tmp,"XXX" ) 
        end if
        Tmp = (MSB - LSB) / 2 + LSB
        if Tmp > 0 then
            FindBestBarText=FindBestBarText & " " & FormatDisplayText(Tmp,"XXX" ) 
          elseif Tmp = 0 then
              FindBestBarText=FindBestBarText & "  0 "
        else
            FindBestBarText=FindBestBarText & "-" & FormatDisplayText(-Tmp,"XXX" ) 
        end if
        Tmp = (MSB - LSB) / 4 + LSB
        if Tmp >= 0 then
            FindBestBarText=FindBestBarText & " " & FormatDisplayText(Tmp,"XXX" ) 
        else
            FindBestBarText=FindBestBarText & "-" & FormatDisplayText(-Tmp,"XXX" ) 
        end if

        if LSB >= 0 then
            FindBestBarText=FindBestBarText & " " & FormatDisplayText(LSB,"1XXX" ) 
        else
            FindBestBarText=FindBestBarText & "-" & FormatDisplayText(-LSB,"1XXX" ) 
        end if

    End Function
    ''' <summary>
    ''' Fits the general form of DTV into a field as wide as Fmt, returning all spaces when it
    ''' cannot. A leading "1" in Fmt means the first character must be "1" or a space; a trailing
    ''' "0" means the last must be "0" or a space. The text is shifted one place to meet either rule
    ''' when a spare space allows it. For example, 50 with "1XXX" becomes " 50 ", and 2500 becomes
    ''' four spaces.
    ''' </summary>
    Public Function FormatDisplayText(DTV as Double, ByVal Fmt AS string) as String
        Dim Spaces As String
        Dim Tmp As String
        Dim LC As Short

        Spaces = Space(Len(Fmt))
        Tmp = Format(DTV, "")
        ' Too-long input, such as 12345 against "XXX", yields blanks rather than truncated digits.
        If Len(Tmp) > Len(Fmt) Then
            FormatDisplayText = Spaces
            Exit Function
        End If
        Tmp = Left(Tmp & Spaces, Len(Fmt))
        If Left(Fmt, 1) = "1" And Left(Tmp, 1) <> "1" Then
            If Right(Tmp, 1) = " " Then
                ' Moves the text one place right by dropping the trailing pad space. It then
                ' rechecks the trailing-"0" rule, because the shift changed the last character.
                Tmp = " " & Left(Tmp, Len(Tmp) - 1)
                If (Right(Fmt, 1) = "0" And (Right(Tmp, 1) <> "0") And Right(Tmp, 1) <> " ") Then
                    FormatDisplayText = Spaces

                    Exit Function
                End If
            Else
                FormatDisplayText = Spaces
                Exit Function
            End If
        End If
        If (Right(Fmt, 1) = "0" And (Right(Tmp, 1) <> "0") And Right(Tmp, 1) <> " ") Then
            If Left(Tmp, 1) = " " Then
                ' The mirror case: shifts left using a leading space, then rechecks the
                ' leading-"1" rule.
                Tmp = Right(Tmp, Len(Tmp) - 1) & " "
                If (Left(Fmt, 1) = "1" And Left(Tmp, 1) <> "1") Then
                    FormatDisplayText = Spaces
                    Exit Function
                End If
            Else
                FormatDisplayText = Spaces
                Exit Function
            End If

        End If
        ' Both "." and "," are replaced, so the decimal separator shows as "-" whichever one
        ' Format produced; 1.5 with "XXX" becomes "1-5".
        For LC = 1 To Len(Tmp)
            If Mid(Tmp, LC, 1) = "." Or Mid(Tmp, LC, 1) = "," Then Mid(Tmp, LC, 1) = "-"
        Next LC
        FormatDisplayText = Tmp
    End Function
    Public Function ReturnDefaulttext() As String
        ReturnDefaulttext="V  %"
    End Function
    Function CDbl_Chk(ByVal S As String) As Double
        If S = "" Then S = "0" 'update 19-01-2005 default to 0 NOT ""
        ' Any text CDbl rejects also becomes 0, so callers cannot tell bad input from a real zero.
        Try
            CDbl_Chk = CDbl(S)
        Catch ex As Exception
            CDbl_Chk = 0
        End Try
    End Function

#End Region


End Module
