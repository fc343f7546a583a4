Option Explicit On

Imports _022121_00_R10_02.Form1
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32.SafeHandles

''' <summary>
''' Shared routines for the configuration tool. Most of them operate on the module-level byte arrays
''' DevMemImgWorking, DevMemImgStored and DevMemImgWorkingAlarm rather than on parameters. The
''' 1024-byte image has this layout: bytes 0 to 279 hold ten 28-byte alarm records; 280 is alarm
''' intensity; 281 is the scale point count; 282 to 519 hold the linearisation tables; 522 to 540
''' hold scale, offset, display zero and output ranges; 549 to 557 hold relay and response timing;
''' 560 to 589 hold bargraph, message and flag bytes.
''' </summary>
Module Functions
    ''' <summary>
    ''' Computes the 16-bit CRC used by Modbus RTU over the characters of OutputString: the start
    ''' value is &amp;HFFFF and the reflected polynomial is &amp;HA001. It returns the two CRC bytes
    ''' as a two-character string, low byte first, ready to append to a frame. An empty string skips
    ''' the loop and returns Chr(&amp;HFF) &amp; Chr(&amp;HFF). The string "123456789" gives
    ''' &amp;H4B37, returned as Chr(&amp;H37) &amp; Chr(&amp;H4B).
    ''' </summary>
    Public Function CRC_16(ByVal OutputString As String) As String

        Dim i, Length As Integer
        Dim CRC As Long
        Dim WorkByte As Byte
        Dim j As Integer
        Dim P As Long
        Dim LB As Integer
        Dim HB As Integer

        Length = Len(OutputString)
        ' The register starts at &HFFFF, and each step either shifts it right or XORs it with a
        ' 16-bit constant, so it never exceeds &HFFFF. The two-byte split at the end relies on
        ' that.
        CRC = &HFFFF
        P = &HA001

        For i = 1 To Length
            ' Asc gives the character code, and CByte accepts only 0 to 255, so the input string
            ' must carry one raw byte value per character.
            WorkByte = CByte(Asc(Mid(OutputString, i, 1)))
            CRC = CRC Xor WorkByte
            For j = 1 To 8
                Dim LeastSig As Boolean
                LeastSig = ((CRC And 1) = 1)
                ' Integer division of a non-negative Long by 2 is a one-bit right shift. The bit
                ' that falls off was saved in LeastSig just before, and the polynomial is XORed in
                ' only when that bit was 1.
                CRC = CRC \ 2
                If (LeastSig) Then
                    CRC = CRC Xor P
                End If
            Next j
        Next i

        ' The split is by Mod and integer division, for example &H4B37 gives LB = &H37 and HB =
        ' &H4B, so the low byte is placed first in the returned string.
        LB = CInt(CRC Mod 256)
        HB = CInt(CRC \ 256)

        CRC_16 = Chr(LB) & Chr(HB)

    End Function


    ''' <summary>
    ''' Takes four bytes from ModbusInBuffer starting at offset b and stores them in reverse order
    ''' at positions 3 down to 0 of a scratch array. It converts them with Convert_Array_To_Double
    ''' from position 0 and writes the result, shortened by ReFormatNum, into the Text property of
    ''' a. Because a is declared Object, the Text assignment is late bound, so any control with a
    ''' writable Text property can be passed.
    ''' </summary>
    Public Sub DisplayModbusParam(ByVal a As Object, ByVal b As Integer)
        ' convert workingbuffer to display
        Dim ss As String
        ' TempArray5(4) declares five elements, indices 0 to 4; only 0 to 3 are filled and index 4
        ' stays 0. The byte at b lands at index 3 and the byte at b + 3 at index 0, so the first
        ' byte received ends up at the highest index.
        Dim TempArray5(4) As Byte
        TempArray5(3) = ModbusInBuffer(b + 0)
        TempArray5(2) = ModbusInBuffer(b + 1)
        TempArray5(1) = ModbusInBuffer(b + 2)
        TempArray5(0) = ModbusInBuffer(b + 3)
        ' ss is a String, so the numeric result is turned into text here and parsed back with Val
        ' inside ReFormatNum.
        ss = Convert_Array_To_Double(TempArray5, 0)
        a.Text = ReFormatNum(ss)
    End Sub

    ''' <summary>
    ''' Parses s with Val and formats it with a number of decimals chosen from its magnitude, so
    ''' roughly four significant digits are shown. Each tenfold drop below 1000 adds one decimal
    ''' place, up to eight places. The sign is kept but only the absolute value picks the format.
    ''' Text that Val cannot read yields 0, which falls through to the plain "0" result.
    ''' </summary>
    Public Function ReFormatNum(ByVal s As String) As String

        Dim tempvar As Single
        Dim work As Single

        tempvar = CSng(Val(s))
        ' Example: "123.456" gives work 123.456, which is at least 100, so "#0.0" produces
        ' "123.5". "-0.05" gives work 0.05, so "#0.00000" produces "-0.05000". "12345.6" is at
        ' least 1000 and becomes "12346".
        work = Math.Abs(tempvar)

        If work >= 1000 Then
            ReFormatNum = Format(tempvar, "#0")
        Else
            If work >= 100 Then
                ReFormatNum = Format(tempvar, "#0.0")
            Else
                If work >= 10 Then
                    ReFormatNum = Format(tempvar, "#0.00")
                Else
                    If work >= 1 Then
                        ReFormatNum = Format(tempvar, "#0.000")
                    Else
                        If work >= 0.1 Then
                            ReFormatNum = Format(tempvar, "#0.0000")
                        Else
                            If work >= 0.01 Then
                                ReFormatNum = Format(tempvar, "#0.00000")
                            Else
                                If work >= 0.001 Then
                                    ReFormatNum = Format(tempvar, "#0.000000")
                                Else
                                    If work >= 0.0001 Then
                                        ReFormatNum = Format(tempvar, "#0.0000000")
                                    Else
                                        If work >= 0.00001 Then
                                            ReFormatNum = Format(tempvar, "#0.00000000")
                                        Else
                                            ' Magnitudes below 0.00001, including exact zero and
                                            ' tiny negative values, all return the bare string "0"
                                            ' with no decimal places.
                                            ReFormatNum = "0"
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Builds the default configuration in DevMemImgWorking. It clears all 1024 bytes and writes
    ''' the common display, bargraph, scaling, output, alarm and timing values. Then it lets the
    ''' routine chosen by the first nine characters of ApmDeviceProductFirmware set its own fields,
    ''' and finally copies the working image into DevMemImgStored so both copies agree. The array is
    ''' zeroed first, so the later additions and Or masks start from known zero bytes, and any bit
    ''' not set here reads back as cleared on the form.
    ''' </summary>
    Public Sub GoLoadDefaults()
        Dim LP As Integer
        Dim index As Short
        Dim wrkLng As Long

        'Clear Array
        For LP = 0 To 1023
            ' The clear must come first: flag bytes 587 and 588 are built by Or-ing bits, and the
            ' alarm flag bytes by adding values, so leftover bits from an earlier image would
            ' otherwise survive.
            DevMemImgWorking(LP) = 0
        Next LP

        'Initialize Text
        DevMemImgWorking(580 + 0) = 86  'V
        ' Bytes 580 to 583 hold the four-character display message; TransferDevMemImgWorkingToForm
        ' joins them back into TB_Disp_Message.
        DevMemImgWorking(580 + 1) = 79  'O
        DevMemImgWorking(580 + 2) = 76  'L
        DevMemImgWorking(580 + 3) = 84  'T

        'Initialize Decimal Point
        '****************************************************************
        DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &HC0)

        'Initialize Temp Units & Speed Range Continuous Speed
        '****************************************************************
        DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H3)

        'Initialize Intensity Level to Max
        DevMemImgWorking(0 + 584) = &HC0

        'Initialize Alarm Intensity Level to Max
        DevMemImgWorking(0 + 280) = &HF0

        'Initialize Display Zero Value
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 528))

        'Initialize Bargraph Maximum To 600
        wrkLng = CLng(600)
        ' The bargraph limits are 16-bit values stored low byte first. For 600: 600 Mod 256 = 88
        ' goes to 560, and 600 / 256 = 2.34, which CByte rounds to 2, goes to 561. The display
        ' routine rebuilds 2 * 256 + 88 = 600.
        DevMemImgWorking(0 + 560) = CByte(wrkLng Mod 256)
        DevMemImgWorking(0 + 561) = CByte(wrkLng / 256)

        'Initialize Bargraph Minimum To 0
        wrkLng = CLng(0)
        ' A minimum of 0 gives two zero bytes in the same low-then-high layout at 562 and 563.
        DevMemImgWorking(0 + 562) = CByte(wrkLng Mod 256)
        DevMemImgWorking(0 + 563) = CByte(wrkLng / 256)

        'Initialize Bargraph Blank character text
        DevMemImgWorking(0 + 564) = Asc(" ")

        'Initialize Bargraph character text
        DevMemImgWorking(0 + 565) = &H36    '6
        ' Bytes 564 to 579 are the bargraph scale labels, using the split
        ' TransferFormToDevMemImgWorking writes: four bytes for the top label, then three each for
        ' the 3/4, 1/2, 1/4 and bottom labels. With the characters set here those read " 600",
        ' "450", "300", "150" and "0  ".
        DevMemImgWorking(0 + 566) = &H30    '0
        DevMemImgWorking(0 + 567) = &H30    '0
        DevMemImgWorking(0 + 568) = &H34    '4
        DevMemImgWorking(0 + 569) = &H35    '5
        DevMemImgWorking(0 + 570) = &H30    '0
        DevMemImgWorking(0 + 571) = &H33    '3
        DevMemImgWorking(0 + 572) = &H30    '0
        DevMemImgWorking(0 + 573) = &H30    '0
        DevMemImgWorking(0 + 574) = &H31    '1
        DevMemImgWorking(0 + 575) = &H35    '5
        DevMemImgWorking(0 + 576) = &H30    '0
        DevMemImgWorking(0 + 577) = &H30    '0
        DevMemImgWorking(0 + 578) = &H20    ' 
        DevMemImgWorking(0 + 579) = &H20    ' 

        'Initialize Scale to 1
        Convert_Single_To_Array(DevMemImgWorking, 1, (0 + 522))

        'Initialize Scale Offset to 0
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 525))

        'Initialize Input Filtering Counter to 1
        DevMemImgWorking(0 + 281) = 1

        'Initialize Scale Input Points to 0 and 10
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 282))
        ' The linearisation input table holds twenty Single values spaced three bytes apart, at
        ' 282, 285 and so on up to 339. Only the first two points, 0 and 10, are set; the rest
        ' stay at the zero left by the clear.
        Convert_Single_To_Array(DevMemImgWorking, 10, (0 + 285))

        'Initialize Scale Output Points to 0 and 100
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 342))
        ' The output table mirrors the input table at 342 to 399, so the default mapping runs from
        ' input 0 to output 0 and from input 10 to output 100.
        Convert_Single_To_Array(DevMemImgWorking, 100, (0 + 345))

        'Initialize Scale Gradients
        Convert_Single_To_Array(DevMemImgWorking, 1, (0 + 402))
        ' Gradients (402 to 459) and offsets (462 to 519) hold one value per segment. Segment 0
        ' gets slope 1, as TransferFormToDevMemImgWorking also writes. Segment 1 gets (100 - 0) /
        ' (10 - 0) = 10, the same formula that routine applies.
        Convert_Single_To_Array(DevMemImgWorking, 10, (0 + 405))
        Convert_Single_To_Array(DevMemImgWorking, 10, (0 + 408))

        'Initialize Scale Points to Offset of 0
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 462))
        ' The segment offsets follow out = slope * in + offset through the first point of each
        ' segment; for segment 1 that is 0 - 10 * 0 = 0.
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 465))

        'Initialize Output Types
        '****************************************************************
        DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H10)
        ' After these two lines byte 587 holds &H33: &H3 is the white display colour set earlier,
        ' and &H10 and &H20 make the display routine select the digital type for outputs 1 and 2.
        DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H20)

        'Initialize Output Range
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 531))
        ' The four output range Singles sit at 531, 534, 537 and 540, forming the low and high
        ' ends for outputs 1 and 2. Both ranges default to 0 to 600, the same span as the default
        ' bargraph maximum.
        Convert_Single_To_Array(DevMemImgWorking, 600, (0 + 534))
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 537))
        Convert_Single_To_Array(DevMemImgWorking, 600, (0 + 540))

        'Setup Alarms
        '****************************************************************

        For LP = 0 To 9

            ' Alarm records start at 0, 28, 56 and so on up to 252, so the block ends at 279, just
            ' below the alarm intensity byte 280. Within a record: byte 0 is the reference point,
            ' 1 and 4 the above and below values, 7 the hysteresis, 10 to 19 four further limits,
            ' 22 and 23 flags, and 24 to 27 the message.
            index = CShort(0 + LP * 28)

            ' Setup Test and Comparison and Latch Options
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0

            ' Setup Edit Options
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H2

            ' Setup Flash And Mesage Options
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0

            ' Setup LED Output Options And Latch Status
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0
            ' The bytes start at zero, so these sums act as bit settings: byte 22 ends as &H82 and
            ' byte 23 as &H03. The alarm display routine reads byte 22 as follows: &H80 means LED
            ' enabled, &H02 means LED red, bit 0 clear means the alarm is disabled, and bits 3 and
            ' 4 clear select the above test. In byte 23, &H01 means flashing LED and &H02 means
            ' message enabled.
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H0

            ' Disable Strobe
            DevMemImgWorking(index + 22) = DevMemImgWorking(index + 22) + &H80

            ' Setup Test Options
            DevMemImgWorking(index + 23) = DevMemImgWorking(index + 23) + &H1

            ' Setup Edit Options
            DevMemImgWorking(index + 23) = DevMemImgWorking(index + 23) + &H2

            ' Setup Message Options
            DevMemImgWorking(index + 23) = DevMemImgWorking(index + 23) + &H0

            ' Setup Reference Point
            DevMemImgWorking(index + 0) = 0

            ' Setup Alarm Above Value
            Convert_Single_To_Array(DevMemImgWorking, 450, (index + 1))

            ' Setup Alarm Below Value
            Convert_Single_To_Array(DevMemImgWorking, 300, (index + 4))

            ' Setup Alarm Hysterisis
            Convert_Single_To_Array(DevMemImgWorking, 1, (index + 7))

            ' Setup Deadman Top Upper
            Convert_Single_To_Array(DevMemImgWorking, 450, (index + 10))

            ' Setup Deadman Top Lower
            Convert_Single_To_Array(DevMemImgWorking, 445.5, (index + 13))

            ' Setup Deadman Bottom Upper
            Convert_Single_To_Array(DevMemImgWorking, 300, (index + 16))

            ' Setup Deadman Bottom Lower
            Convert_Single_To_Array(DevMemImgWorking, 300, (index + 19))

            ' Setup Flash Message
            DevMemImgWorking(index + 24) = Asc("A")
            ' Each alarm message is "AL" followed by a two-character number, giving four bytes in
            ' total.
            DevMemImgWorking(index + 25) = Asc("L")
            ' For LP 0 to 8, Asc("1") + LP gives the digits "1" to "9" after a leading space. The
            ' tenth alarm needs two digits, because Asc("1") + 9 is past "9", so it is written as
            ' "10" explicitly.
            If LP = 9 Then
                DevMemImgWorking(index + 26) = Asc("1")
                DevMemImgWorking(index + 27) = Asc("0")
            Else
                DevMemImgWorking(index + 26) = Asc(" ")
                DevMemImgWorking(index + 27) = CByte(Asc("1") + LP)
            End If
        Next LP

        'Initialize Response Time
        '****************************************************************

        'Initialize MBT & ACT Delays
        DevMemImgWorking(0 + 555) = 1
        ' Bytes 555, 556 and 557 feed the three response trackbars. Byte 586 is the peak reset
        ' setting, and 585 is derived from it as 2 ^ 5 - 1 = 31, the same relation
        ' TransferFormToDevMemImgWorking writes.
        DevMemImgWorking(0 + 556) = 3
        DevMemImgWorking(0 + 557) = 3
        DevMemImgWorking(0 + 585) = 31
        DevMemImgWorking(0 + 586) = 5

        'Initialize Relay Outputs
        DevMemImgWorking(0 + 549) = 0
        ' The four relay on and off delay bytes, 549 to 552, start at zero, which the display
        ' routine shows as the "_0" radio buttons.
        DevMemImgWorking(0 + 550) = 0
        DevMemImgWorking(0 + 551) = 0
        DevMemImgWorking(0 + 552) = 0

        'Initialize Test Mode
        DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H1)

        ' The firmware identifier is padded with nine spaces before characters 1 to 9 are taken,
        ' so a short or empty identifier still produces a nine-character key; such a key matches
        ' no case. The model routines run after the common defaults, so they can overwrite any
        ' byte set above.
        Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)

            ' Several identifiers share a routine: -01 and -15 use the Vm routine, -02 and -10 the
            ' Am routine, and -03 and -07 the Fm routine.
            Case "022173-01"
                APM_M2_GoLoadVmDefaults()

            Case "022173-02"
                APM_M2_GoLoadAmDefaults()

            Case "022173-03"
                APM_M2_GoLoadFmDefaults()

            Case "022173-07"
                APM_M2_GoLoadFmDefaults()

            Case "022173-10"
                APM_M2_GoLoadAmDefaults()

            Case "022173-14"
                'Micro Amp Meter
                APM_M2_GoLoadMaDefaults()

            Case "022173-15"
                APM_M2_GoLoadVmDefaults()

            ' Any other identifier, including -09, which the transfer routines handle separately,
            ' receives only the common defaults.
            Case Else
                'Should not happen but handles it anyway

        End Select

        ' The copy runs last, so DevMemImgStored also contains the model-specific defaults.
        CopyWorkingToStored()

    End Sub
    ''' <summary>
    ''' Fills Form1's controls from DevMemImgWorking, decoding each bit field and scaled value. It
    ''' copies the alarm block into DevMemImgWorkingAlarm and shows the selected alarm, then hands
    ''' the model-specific part to the routine chosen by the firmware identifier. The response time
    ''' bytes are clamped to their trackbar ranges and written back, so this routine can change the
    ''' working image. TransferFormToDevMemImgWorking performs the reverse mapping with the same
    ''' offsets and bits.
    ''' </summary>
    Public Sub TransferDevMemImgWorkingToForm()
        Dim LP As Integer
        Dim wrkLng As Long

        'Display Message
        Form1.TB_Disp_Message.Text = Chr(DevMemImgWorking(0 + 580)) + Chr(DevMemImgWorking(0 + 581)) + Chr(DevMemImgWorking(0 + 582)) + Chr(DevMemImgWorking(0 + 583))

        'Display Decimal Point and Led Disabled
        '*******************************************************************
        Select Case (DevMemImgWorking(0 + 588) And &HC0)

            ' Bits 6 and 7 of byte 588 hold the decimal place count: &HC0 is three, &H80 two, &H40
            ' one, and neither bit zero.
            Case &HC0 'Three Decimal Points
                Form1.RB_Disp_LDP_3.Checked = True

            Case &H80 'Two Decimal Point
                Form1.RB_Disp_LDP_2.Checked = True

            Case &H40 'One Decimal Point
                Form1.RB_Disp_LDP_1.Checked = True

            Case Else 'Zero Decimal Point
                Form1.RB_Disp_LDP_0.Checked = True

        End Select

        'Display Colour
        '*******************************************************************

        Select Case (DevMemImgWorking(0 + 587) And &H3)

            ' Bits 0 and 1 of byte 587 select the display colour; a value of 0 selects off.
            Case &H3 'White Units
                Form1.RB_Gen_DC_White.Checked = True


            Case &H2 'Green Units
                Form1.RB_Gen_DC_Green.Checked = True


            Case &H1 'Red Units
                Form1.RB_Gen_DC_Red.Checked = True


            Case Else 'Off
                Form1.RB_Gen_DC_Off.Checked = True


        End Select

        'Intensity Level
        '*******************************************************************
        wrkLng = CLng(DevMemImgWorking(0 + 584) * 100 / 256)
        ' Intensity is stored as 0 to 255 and shown as 0 to 100. For example, &HC0 = 192 gives 192
        ' * 100 / 256 = 75, and 255 gives 99.6, which CLng rounds to 100. The clamp keeps the
        ' TrackBar value at or below 100. Saving computes 75 * 255 / 100 = 191.25, stored as 191,
        ' so a load and save can shift the byte by one.
        If wrkLng > CLng(100) Then
            wrkLng = CLng(100)
        End If
        Form1.Track_Gen_Intensity.Value = CInt(wrkLng)
        Form1.LB_Gen_Intensity.Text = Format(wrkLng, "") + "%"

        'Alarm Intensity Level
        '*******************************************************************
        wrkLng = CLng(DevMemImgWorking(0 + 280) * 100 / 256)
        ' The default alarm intensity &HF0 = 240 gives 240 * 100 / 256 = 93.75, which CLng rounds
        ' to 94.
        If wrkLng > CLng(100) Then
            wrkLng = CLng(100)
        End If
        Form1.Track_Gen_Alarm_Intensity.Value = CInt(wrkLng)
        Form1.LB_Gen_Alarm_Intensity.Text = Format(wrkLng, "") + "%"

        'Display Zero Value
        '*******************************************************************
        Form1.TB_Display_Zero.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 528)))

        'Bargraph Maximum Value
        '*******************************************************************
        wrkLng = (DevMemImgWorking(0 + 561) * 256 + DevMemImgWorking(0 + 560))
        ' The two bytes are treated as a signed 16-bit value: 65536 is subtracted when the result
        ' is 32768 or more. For example, bytes 206 (low) and 255 (high) give 255 * 256 + 206 =
        ' 65486, which becomes -50.
        If wrkLng >= 32768 Then
            wrkLng = wrkLng - 65536
        End If
        Form1.TB_BarGraph_BGS_Disp_Max.Text = Format(wrkLng, "###0")

        'Bargraph Minimum Value
        '*******************************************************************
        wrkLng = (DevMemImgWorking(0 + 563) * 256 + DevMemImgWorking(0 + 562))
        If wrkLng >= 32768 Then
            wrkLng = wrkLng - 65536
        End If
        Form1.TB_BarGraph_BGS_Disp_Min.Text = Format(wrkLng, "###0")

        'Process Value Selection Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H10) > 0 Then
            ' Each of these bits of byte 588 maps to one checkbox: &H10 percent, &H20 centre, &H4
            ' peak bar, &H2 peak digit and &H8 peak hold. Bit 0 is not read here.
            Form1.CB_BarGraph_BGS_Percent.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Percent.Checked = False
        End If

        'Bargraph Colour Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H20) > 0 Then
            Form1.CB_BarGraph_BGS_Centre.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Centre.Checked = False
        End If

        'Bargraph Peak Bar Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H4) > 0 Then
            Form1.CB_BarGraph_BGS_Peak_Bar.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Peak_Bar.Checked = False
        End If

        'Bargraph Peak Digit Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H2) > 0 Then
            Form1.CB_BarGraph_BGS_Peak_Digit.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Peak_Digit.Checked = False
        End If

        'Bargraph Peak Hold Mode
        '*******************************************************************
        If (DevMemImgWorking(0 + 588) And &H8) > 0 Then
            Form1.CB_BarGraph_BGS_Peak_Hold.Checked = True
        Else
            Form1.CB_BarGraph_BGS_Peak_Hold.Checked = False
        End If

        'Scale Selection
        '*******************************************************************
        Select Case (DevMemImgWorking(0 + 587) And &HC)

            ' Bits 2 and 3 of byte 587 select the scaling mode: 8 is linearisation and 4 is scale
            ' and offset. 0, and also &HC with both bits set, fall to None.
            Case 8 'Lin 8 Pnt INT
                Form1.RB_Scale_Lin.Checked = True

            Case 4 'Scale Offset & Scale
                Form1.RB_Scale_SO.Checked = True

            Case Else 'None
                Form1.RB_Scale_None.Checked = True

        End Select

        'Scale Offset & Scale
        '*******************************************************************
        Form1.TB_Scale_SO_Scale.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 522)))

        Form1.TB_Scale_SO_Offset.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 525)))

        'Scale Points
        '*******************************************************************
        If (DevMemImgWorking(0 + 281) >= 1) And (DevMemImgWorking(0 + 281) <= 19) Then
            ' Byte 281 stores one less than the trackbar's point count, so 1 shows 2 points. Only
            ' 1 to 19 are taken as stored; anything else, including 0, shows 20.
            Form1.Track_Scale_NoDataPnts.Value = DevMemImgWorking(0 + 281) + 1
        Else
            Form1.Track_Scale_NoDataPnts.Value = 20
        End If


        ' Each box shows one Single from the three-byte-spaced table. Input point n is at 282 + 3n
        ' and output point n at 342 + 3n, so point 19 is at 339 and 399.
        Form1.Lin_In_0.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 282)))
        Form1.Lin_In_1.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 285)))
        Form1.Lin_In_2.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 288)))
        Form1.Lin_In_3.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 291)))
        Form1.Lin_In_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 294)))
        Form1.Lin_In_5.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 297)))
        Form1.Lin_In_6.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 300)))
        Form1.Lin_In_7.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 303)))
        Form1.Lin_In_8.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 306)))
        Form1.Lin_In_9.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 309)))
        Form1.Lin_In_10.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 312)))
        Form1.Lin_In_11.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 315)))
        Form1.Lin_In_12.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 318)))
        Form1.Lin_In_13.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 321)))
        Form1.Lin_In_14.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 324)))
        Form1.Lin_In_15.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 327)))
        Form1.Lin_In_16.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 330)))
        Form1.Lin_In_17.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 333)))
        Form1.Lin_In_18.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 336)))
        Form1.Lin_In_19.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 339)))

        Form1.Lin_Out_0.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 342)))
        Form1.Lin_Out_1.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 345)))
        Form1.Lin_Out_2.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 348)))
        Form1.Lin_Out_3.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 351)))
        Form1.Lin_Out_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 354)))
        Form1.Lin_Out_5.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 357)))
        Form1.Lin_Out_6.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 360)))
        Form1.Lin_Out_7.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 363)))
        Form1.Lin_Out_8.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 366)))
        Form1.Lin_Out_9.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 369)))
        Form1.Lin_Out_10.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 372)))
        Form1.Lin_Out_11.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 375)))
        Form1.Lin_Out_12.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 378)))
        Form1.Lin_Out_13.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 381)))
        Form1.Lin_Out_14.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 384)))
        Form1.Lin_Out_15.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 387)))
        Form1.Lin_Out_16.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 390)))
        Form1.Lin_Out_17.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 393)))
        Form1.Lin_Out_18.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 396)))
        Form1.Lin_Out_19.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 399)))

        ' Form1.UpdateSTrack_ScaleValues is called only after all forty point boxes are filled, so
        ' it works from the loaded values.
        Form1.UpdateSTrack_ScaleValues()

        'Analog Outputs Modes
        '*******************************************************************
        If (DevMemImgWorking(0 + 587) And &H10) > 0 Then
            ' In byte 587, &H10 and &H20 choose digital rather than analog type for outputs 1 and
            ' 2, and &H40 and &H80 below choose NC rather than NO for the two digital outputs.
            Form1.RB_Outputs_Type_1_Dig.Checked = True
        Else
            Form1.RB_Outputs_Type_1_Ana.Checked = True
        End If
        If (DevMemImgWorking(0 + 587) And &H20) > 0 Then
            Form1.RB_Outputs_Type_2_Dig.Checked = True
        Else
            Form1.RB_Outputs_Type_2_Ana.Checked = True
        End If

        'Digital Outputs
        '*******************************************************************
        If (DevMemImgWorking(0 + 587) And &H40) > 0 Then
            Form1.RB_Outputs_Digital_1_NC.Checked = True
        Else
            Form1.RB_Outputs_Digital_1_NO.Checked = True
        End If

        If (DevMemImgWorking(0 + 587) And &H80) > 0 Then
            Form1.RB_Outputs_Digital_2_NC.Checked = True
        Else
            Form1.RB_Outputs_Digital_2_NO.Checked = True
        End If

        'Analog Outputs Current
        '*******************************************************************
        Form1.TB_Outputs_1_Range_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 531)))

        ' The four range values come from the Singles at 531, 534, 537 and 540, in the same order
        ' TransferFormToDevMemImgWorking writes them.
        Form1.TB_Outputs_1_Range_20.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 534)))

        Form1.TB_Outputs_2_Range_4.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 537)))

        Form1.TB_Outputs_2_Range_20.Text = CStr(Convert_Array_To_Single(DevMemImgWorking, (0 + 540)))

        'Save Alarm Information
        '*****************************************************
        For LP = 0 To 279
            ' The alarm block, bytes 0 to 279, is copied into the separate DevMemImgWorkingAlarm
            ' buffer, which the per-alarm routines read and write. TransferFormToDevMemImgWorking
            ' copies the buffer back. Byte 280 lies outside the copied range.
            DevMemImgWorkingAlarm(LP) = DevMemImgWorking(LP)
        Next LP

        'Alarm Status Indicators
        '*****************************************************
        If (DevMemImgWorkingAlarm(0 + (0 * 28) + 22) And &H1) > 0 Then
            ' Bit 0 of byte 22 in each 28-byte record, at offsets 22, 50 and so on up to 274, sets
            ' the visibility of that alarm's status picture.
            Form1.PicB_Alm_1_Stat.Visible = True
        Else
            Form1.PicB_Alm_1_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (1 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_2_Stat.Visible = True
        Else
            Form1.PicB_Alm_2_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (2 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_3_Stat.Visible = True
        Else
            Form1.PicB_Alm_3_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (3 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_4_Stat.Visible = True
        Else
            Form1.PicB_Alm_4_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (4 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_5_Stat.Visible = True
        Else
            Form1.PicB_Alm_5_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (5 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_6_Stat.Visible = True
        Else
            Form1.PicB_Alm_6_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (6 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_7_Stat.Visible = True
        Else
            Form1.PicB_Alm_7_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (7 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_8_Stat.Visible = True
        Else
            Form1.PicB_Alm_8_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (8 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_9_Stat.Visible = True
        Else
            Form1.PicB_Alm_9_Stat.Visible = False
        End If

        If (DevMemImgWorkingAlarm(0 + (9 * 28) + 22) And &H1) > 0 Then
            Form1.PicB_Alm_10_Stat.Visible = True
        Else
            Form1.PicB_Alm_10_Stat.Visible = False
        End If

        ' Only the alarm selected by AlarmNumber is shown in the detail controls; the other
        ' records stay in the buffer.
        TransferDevMemImgWorkingToFormAlarm(AlarmNumber)

        'Setup Response Times
        '*******************************************************************
        'Minimum Before Change Time
        If DevMemImgWorking(0 + 555) > Form1.Track_Resp_Bar.Maximum Then DevMemImgWorking(0 + 555) = CByte(Form1.Track_Resp_Bar.Maximum)
        ' TrackBar.Value throws if it is set outside Minimum to Maximum, so each stored byte is
        ' clamped first. The clamped value replaces the byte in DevMemImgWorking.
        If DevMemImgWorking(0 + 555) < Form1.Track_Resp_Bar.Minimum Then DevMemImgWorking(0 + 555) = CByte(Form1.Track_Resp_Bar.Minimum)
        Form1.Track_Resp_Bar.Value = DevMemImgWorking(0 + 555)

        'Active Change Time
        If DevMemImgWorking(0 + 556) > Form1.Track_Resp_Digit.Maximum Then DevMemImgWorking(0 + 556) = CByte(Form1.Track_Resp_Digit.Maximum)
        If DevMemImgWorking(0 + 556) < Form1.Track_Resp_Digit.Minimum Then DevMemImgWorking(0 + 556) = CByte(Form1.Track_Resp_Digit.Minimum)
        Form1.Track_Resp_Digit.Value = DevMemImgWorking(0 + 556)

        'Alarm Update Time
        If DevMemImgWorking(0 + 557) > Form1.Track_Resp_Alarm.Maximum Then DevMemImgWorking(0 + 557) = CByte(Form1.Track_Resp_Alarm.Maximum)
        If DevMemImgWorking(0 + 557) < Form1.Track_Resp_Alarm.Minimum Then DevMemImgWorking(0 + 557) = CByte(Form1.Track_Resp_Alarm.Minimum)
        Form1.Track_Resp_Alarm.Value = DevMemImgWorking(0 + 557)

        'Peak Reset Time
        If DevMemImgWorking(0 + 586) > Form1.Track_Resp_Peak.Maximum Then DevMemImgWorking(0 + 586) = CByte(Form1.Track_Resp_Peak.Maximum)
        If DevMemImgWorking(0 + 586) < Form1.Track_Resp_Peak.Minimum Then DevMemImgWorking(0 + 586) = CByte(Form1.Track_Resp_Peak.Minimum)
        ' Byte 585 is not shown; the save routine rebuilds it from the trackbar value stored in
        ' 586.
        Form1.Track_Resp_Peak.Value = DevMemImgWorking(0 + 586)


        'Relay On Times
        '*******************************************************************
        If DevMemImgWorking(0 + 549) >= 240 Then
            ' Delay bytes are matched against descending thresholds. Each stored value is twice
            ' the number in its button name, for example 240 for "_120" and 1 for "_0_5". A value
            ' between steps selects the next lower step, for example 100 selects "_45".
            Form1.RB_Resp_OP1_On_120.Checked = True
        Else
            If DevMemImgWorking(0 + 549) >= 180 Then
                Form1.RB_Resp_OP1_On_90.Checked = True
            Else
                If DevMemImgWorking(0 + 549) >= 140 Then
                    Form1.RB_Resp_OP1_On_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 549) >= 120 Then
                        Form1.RB_Resp_OP1_On_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 549) >= 90 Then
                            Form1.RB_Resp_OP1_On_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 549) >= 60 Then
                                Form1.RB_Resp_OP1_On_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 549) >= 40 Then
                                    Form1.RB_Resp_OP1_On_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 549) >= 30 Then
                                        Form1.RB_Resp_OP1_On_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 549) >= 20 Then
                                            Form1.RB_Resp_OP1_On_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 549) >= 10 Then
                                                Form1.RB_Resp_OP1_On_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 549) >= 4 Then
                                                    Form1.RB_Resp_OP1_On_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 549) >= 2 Then
                                                        Form1.RB_Resp_OP1_On_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 549) >= 1 Then
                                                            Form1.RB_Resp_OP1_On_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP1_On_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Relay Off Times
        '*******************************************************************
        If DevMemImgWorking(0 + 550) >= 240 Then
            ' Byte 550 uses the same thresholds for the output 1 off delay.
            Form1.RB_Resp_OP1_Off_120.Checked = True
        Else
            If DevMemImgWorking(0 + 550) >= 180 Then
                Form1.RB_Resp_OP1_Off_90.Checked = True
            Else
                If DevMemImgWorking(0 + 550) >= 140 Then
                    Form1.RB_Resp_OP1_Off_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 550) >= 120 Then
                        Form1.RB_Resp_OP1_Off_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 550) >= 90 Then
                            Form1.RB_Resp_OP1_Off_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 550) >= 60 Then
                                Form1.RB_Resp_OP1_Off_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 550) >= 40 Then
                                    Form1.RB_Resp_OP1_Off_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 550) >= 30 Then
                                        Form1.RB_Resp_OP1_Off_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 550) >= 20 Then
                                            Form1.RB_Resp_OP1_Off_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 550) >= 10 Then
                                                Form1.RB_Resp_OP1_Off_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 550) >= 4 Then
                                                    Form1.RB_Resp_OP1_Off_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 550) >= 2 Then
                                                        Form1.RB_Resp_OP1_Off_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 550) >= 1 Then
                                                            Form1.RB_Resp_OP1_Off_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP1_Off_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Relay On Times
        '*******************************************************************
        If DevMemImgWorking(0 + 551) >= 240 Then
            ' Byte 551 uses the same thresholds for the output 2 on delay.
            Form1.RB_Resp_OP2_On_120.Checked = True
        Else
            If DevMemImgWorking(0 + 551) >= 180 Then
                Form1.RB_Resp_OP2_On_90.Checked = True
            Else
                If DevMemImgWorking(0 + 551) >= 140 Then
                    Form1.RB_Resp_OP2_On_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 551) >= 120 Then
                        Form1.RB_Resp_OP2_On_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 551) >= 90 Then
                            Form1.RB_Resp_OP2_On_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 551) >= 60 Then
                                Form1.RB_Resp_OP2_On_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 551) >= 40 Then
                                    Form1.RB_Resp_OP2_On_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 551) >= 30 Then
                                        Form1.RB_Resp_OP2_On_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 551) >= 20 Then
                                            Form1.RB_Resp_OP2_On_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 551) >= 10 Then
                                                Form1.RB_Resp_OP2_On_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 551) >= 4 Then
                                                    Form1.RB_Resp_OP2_On_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 551) >= 2 Then
                                                        Form1.RB_Resp_OP2_On_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 551) >= 1 Then
                                                            Form1.RB_Resp_OP2_On_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP2_On_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Relay Off Times
        '*******************************************************************
        If DevMemImgWorking(0 + 552) >= 240 Then
            ' Byte 552 uses the same thresholds for the output 2 off delay.
            Form1.RB_Resp_OP2_Off_120.Checked = True
        Else
            If DevMemImgWorking(0 + 552) >= 180 Then
                Form1.RB_Resp_OP2_Off_90.Checked = True
            Else
                If DevMemImgWorking(0 + 552) >= 140 Then
                    Form1.RB_Resp_OP2_Off_70.Checked = True
                Else
                    If DevMemImgWorking(0 + 552) >= 120 Then
                        Form1.RB_Resp_OP2_Off_60.Checked = True
                    Else
                        If DevMemImgWorking(0 + 552) >= 90 Then
                            Form1.RB_Resp_OP2_Off_45.Checked = True
                        Else
                            If DevMemImgWorking(0 + 552) >= 60 Then
                                Form1.RB_Resp_OP2_Off_30.Checked = True
                            Else
                                If DevMemImgWorking(0 + 552) >= 40 Then
                                    Form1.RB_Resp_OP2_Off_20.Checked = True
                                Else
                                    If DevMemImgWorking(0 + 552) >= 30 Then
                                        Form1.RB_Resp_OP2_Off_15.Checked = True
                                    Else
                                        If DevMemImgWorking(0 + 552) >= 20 Then
                                            Form1.RB_Resp_OP2_Off_10.Checked = True
                                        Else
                                            If DevMemImgWorking(0 + 552) >= 10 Then
                                                Form1.RB_Resp_OP2_Off_5.Checked = True
                                            Else
                                                If DevMemImgWorking(0 + 552) >= 4 Then
                                                    Form1.RB_Resp_OP2_Off_2.Checked = True
                                                Else
                                                    If DevMemImgWorking(0 + 552) >= 2 Then
                                                        Form1.RB_Resp_OP2_Off_1.Checked = True
                                                    Else
                                                        If DevMemImgWorking(0 + 552) >= 1 Then
                                                            Form1.RB_Resp_OP2_Off_0_5.Checked = True
                                                        Else
                                                            Form1.RB_Resp_OP2_Off_0.Checked = True
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Special Modes & Test Mode
        ' ***********************************************************************************
        Form1.CB_Disp_TestMode.Checked = False

        ' The test-mode checkbox has just been cleared unconditionally rather than read from bit 0
        ' of byte 588, so that bit is written on save only if the user ticks the box again.
        ' Identifier -09 uses the Rate routine and the other listed identifiers the M2 routine;
        ' unlisted identifiers show nothing model-specific.
        Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)

            Case "022173-01"
                APM_M2_XferDevMemImg2Form()

            Case "022173-02"
                APM_M2_XferDevMemImg2Form()

            Case "022173-03"
                APM_M2_XferDevMemImg2Form()

            Case "022173-07"
                APM_M2_XferDevMemImg2Form()

            Case "022173-09"
                'Revolution Meter
                APM_Rate_XferDevMemImg2Form()

            Case "022173-10"
                APM_M2_XferDevMemImg2Form()

            Case "022173-14"
                'Micro Amp Meter
                APM_M2_XferDevMemImg2Form()

            Case "022173-15"
                APM_M2_XferDevMemImg2Form()

            Case Else
                'Should not happen but handles it anyway

        End Select

        ' The scroll bar update runs last, after every control has been filled.
        Form1.UpdateScrollBarValues()

    End Sub

    ''' <summary>
    ''' Shows alarm record AlarmIndex from DevMemImgWorkingAlarm, not from the working image, so
    ''' that buffer must already hold the alarm block, as TransferDevMemImgWorkingToForm ensures.
    ''' The record starts at AlarmIndex * 28, so indices 0 to 9 cover the ten records. The bit
    ''' meanings are the ones TransferFormToDevMemImgWorkingAlarm writes.
    ''' </summary>
    Public Sub TransferDevMemImgWorkingToFormAlarm(ByVal AlarmIndex As Integer)

        Dim index As Short

        index = CShort(AlarmIndex * 28)

        'Setup Test Mode
        If (DevMemImgWorkingAlarm(0 + index + 22) And 1) > 0 Then
            ' Bit 0 of byte 22 enables the alarm.
            Form1.RB_Alm_S_Enable.Checked = True
        Else
            Form1.RB_Alm_S_Disable.Checked = True
        End If

        'Setup Test
        If (DevMemImgWorkingAlarm(0 + index + 22) And 16) > 0 Then
            'Inside/Outside
            If (DevMemImgWorkingAlarm(0 + index + 22) And 8) > 0 Then
                ' Bit &H10 selects a two-limit test and bit &H8 picks its variant: &H18 is
                ' outside, &H10 between, &H08 below, and neither bit above. These match the values
                ' the form-to-alarm routine writes.
                Form1.RB_Alm_T_C_Outside.Checked = True
            Else
                Form1.RB_Alm_T_C_Between.Checked = True
            End If
        Else
            'Above or Below
            If (DevMemImgWorkingAlarm(0 + index + 22) And 8) > 0 Then
                Form1.RB_Alm_T_C_Below.Checked = True
            Else
                Form1.RB_Alm_T_C_Above.Checked = True
            End If
        End If

        'Setup Test Options
        If (DevMemImgWorkingAlarm(0 + index + 23) And 4) = 4 Then
            ' Bit &H4 of byte 23 marks the advanced test option.
            Form1.CB_Alm_T_Advanced.Checked = True
        Else
            Form1.CB_Alm_T_Advanced.Checked = False
        End If

        'Setup Alarm Above Value
        Form1.TB_Alm_T_V_H_Above.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 1)))

        'Setup Alarm Below Value
        Form1.TB_Alm_T_V_H_Below.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 4)))

        'Setup Alarm Hysterisis
        If Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 7)) * 10 > CSng(Form1.Track_Alm_T_V_H_Value.Maximum) Then
            ' Hysteresis is stored as a percentage, while the trackbar counts tenths: a stored 1
            ' shows 10 and 2.5 shows 25, and the label divides back to "2.5%". Out-of-range values
            ' are clamped to the trackbar limits, so saving afterwards stores the clamped figure.
            Form1.Track_Alm_T_V_H_Value.Value = Form1.Track_Alm_T_V_H_Value.Maximum
        Else
            If Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 7)) * 10 < CSng(Form1.Track_Alm_T_V_H_Value.Minimum) Then
                Form1.Track_Alm_T_V_H_Value.Value = Form1.Track_Alm_T_V_H_Value.Minimum
            Else
                Form1.Track_Alm_T_V_H_Value.Value = CInt(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 7)) * 10)
            End If
        End If
        Form1.Lab_Alm_T_V_H_Value.Text = Format((Form1.Track_Alm_T_V_H_Value.Value / 10), "") + "%"

        'Setup Deadman Top Upper
        Form1.TB_Alm_T_V_D_TopUpper.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 10)))

        'Setup Deadman Top Lower
        Form1.TB_Alm_T_V_D_TopLower.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 13)))

        'Setup Deadman Bottom Upper
        Form1.TB_Alm_T_V_D_BottomUpper.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 16)))

        'Setup Deadman Bottom Lower
        Form1.TB_Alm_T_V_D_BottomLower.Text = CStr(Convert_Array_To_Single(DevMemImgWorkingAlarm, (index + 19)))

        'Setup Alarm Status Output Option
        '****************************************************************

        'Alarm LED
        If (DevMemImgWorkingAlarm(0 + index + 22) And &H80) = &H80 Then
            ' Bit &H80 of byte 22 enables the alarm LED; bit &H1 of byte 23 picks flashing over
            ' steady.
            Form1.CB_Alm_A_LED_Enab.Checked = True
        Else
            Form1.CB_Alm_A_LED_Enab.Checked = False
        End If

        If (DevMemImgWorkingAlarm(0 + index + 23) And &H1) = &H1 Then
            Form1.RB_Alm_A_LED_Flash.Checked = True
        Else
            Form1.RB_Alm_A_LED_Steady.Checked = True
        End If

        ' Bits 1 and 2 of byte 22 hold the LED colour: 0 off, 2 red, 4 green, 6 white. After
        ' masking with &H6 those are the only possible values, so Case Else is white.
        Select Case (DevMemImgWorkingAlarm(0 + index + 22) And &H6)
            Case &H0
                Form1.RB_Alm_A_LED_Off.Checked = True
            Case &H2
                Form1.RB_Alm_A_LED_Red.Checked = True
            Case &H4
                Form1.RB_Alm_A_LED_Green.Checked = True
            Case Else
                Form1.RB_Alm_A_LED_White.Checked = True
        End Select

        'Setup Alarm Relay OP1 and Relay OP2 Control Options
        If (DevMemImgWorkingAlarm(0 + index + 22) And &H20) = &H20 Then
            ' Bit &H20 of byte 22 enables output 1 for this alarm and &H40 enables output 2.
            Form1.CB_Alm_A_OP_1_Enab.Checked = True
        Else
            Form1.CB_Alm_A_OP_1_Enab.Checked = False
        End If

        If (DevMemImgWorkingAlarm(0 + index + 22) And &H40) = &H40 Then
            Form1.CB_Alm_A_OP_2_Enab.Checked = True
        Else
            Form1.CB_Alm_A_OP_2_Enab.Checked = False
        End If

        'Setup Reset/Alarm Options
        If (DevMemImgWorkingAlarm(0 + index + 23) And &H2) = &H2 Then
            ' Bit &H2 of byte 23 enables the alarm message.
            Form1.CB_Alm_A_Mess_Enab.Checked = True
        Else
            Form1.CB_Alm_A_Mess_Enab.Checked = False
        End If

        'Setup Flash Message
        Form1.Lab_Alm_A_Mess_Text.Text = Chr(DevMemImgWorkingAlarm(0 + index + 24)) + Chr(DevMemImgWorkingAlarm(0 + index + 25)) + Chr(DevMemImgWorkingAlarm(0 + index + 26)) + Chr(DevMemImgWorkingAlarm(0 + index + 27))

    End Sub
    ''' <summary>
    ''' Rebuilds DevMemImgWorking entirely from Form1's controls: it clears all 1024 bytes, then
    ''' writes each field with the offsets and bits the display routine reads. Bytes that neither a
    ''' control here nor the model routine writes end as zero. The selected alarm is saved into
    ''' DevMemImgWorkingAlarm and the whole alarm block is copied back, so the other records in the
    ''' buffer keep their contents. Invalid bargraph limits are corrected in the text boxes
    ''' themselves before encoding.
    ''' </summary>
    Public Sub TransferFormToDevMemImgWorking()
        Dim LP As Integer
        Dim wrkLng As Long
        Dim Temp2 As String

        'Clear Array
        For LP = 0 To 1023
            ' Clearing is required because most flags below are set with Or and never explicitly
            ' cleared.
            DevMemImgWorking(LP) = 0
        Next LP

        'Display Message
        DevMemImgWorking(0 + 580) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 1, 1))
        ' Padding with four spaces means Mid always returns a character, for example "AB" is
        ' stored as 65, 66, 32, 32. Text beyond four characters is dropped.
        DevMemImgWorking(0 + 581) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 2, 1))
        DevMemImgWorking(0 + 582) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 3, 1))
        DevMemImgWorking(0 + 583) = Asc(Mid(Form1.TB_Disp_Message.Text + "    ", 4, 1))

        'Display Decimal Point
        '*******************************************************************
        If Form1.RB_Disp_LDP_3.Checked = True Then
            ' No branch tests the zero-decimals button: leaving bits 6 and 7 clear is what the
            ' display routine reads as zero.
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &HC0)
        End If
        If Form1.RB_Disp_LDP_2.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H80)
        End If
        If Form1.RB_Disp_LDP_1.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H40)
        End If

        'Display Colour
        '*******************************************************************
        If Form1.RB_Gen_DC_White.Checked = True Then
            ' Selecting Off sets no colour bit, which reads back as off.
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H3)
        Else
            If Form1.RB_Gen_DC_Green.Checked = True Then
                DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H2)
            Else
                If Form1.RB_Gen_DC_Red.Checked = True Then
                    DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H1)
                End If
            End If
        End If

        'Intensity Level
        '*******************************************************************
        DevMemImgWorking(0 + 584) = CByte(Form1.Track_Gen_Intensity.Value * 255 / 100)


        'Alarm Intensity Level
        '*******************************************************************
        DevMemImgWorking(0 + 280) = CByte(Form1.Track_Gen_Alarm_Intensity.Value * 255 / 100)

        'Display Zero Value
        '*******************************************************************
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Display_Zero.Text)), (0 + 528))

        'BarGraph Display Maximum and Minimum Values
        '******************************************************************************
        If (CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Max.Text) = CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Min.Text)) Then
            ' Equal limits are rejected with a message, and the boxes are reset to 600 and 0,
            ' which are then the values encoded below.
            MsgBox("Custom Max and Min values are the same, Not allowed", MsgBoxStyle.Critical, "Error")
            Form1.TB_BarGraph_BGS_Disp_Max.Text = "600"
            Form1.TB_BarGraph_BGS_Disp_Min.Text = "0"
        End If

        ' Reversed limits are swapped in the text boxes themselves, so the form shows the
        ' corrected order as well.
        If (CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Max.Text) < CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Min.Text)) Then
            Temp2 = Form1.TB_BarGraph_BGS_Disp_Max.Text
            Form1.TB_BarGraph_BGS_Disp_Max.Text = Form1.TB_BarGraph_BGS_Disp_Min.Text
            Form1.TB_BarGraph_BGS_Disp_Min.Text = Temp2
        End If

        wrkLng = CLng(CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Max.Text))
        ' Low byte is wrkLng And &HFF; high byte is Int(wrkLng / 256) And &HFF. Int rounds toward
        ' minus infinity, so negatives yield two's-complement bytes. For example, -50 gives 206
        ' and Int(-0.195) = -1, stored as 255, which the display routine reads back as -50. 600
        ' gives 88 and 2.
        DevMemImgWorking(0 + 560) = CByte(wrkLng And &HFF)
        DevMemImgWorking(0 + 561) = CByte(Int(wrkLng / 256) And &HFF)

        wrkLng = CLng(CDbl_Chk(Form1.TB_BarGraph_BGS_Disp_Min.Text))
        DevMemImgWorking(0 + 562) = CByte(wrkLng And &HFF)
        DevMemImgWorking(0 + 563) = CByte(Int(wrkLng / 256) And &HFF)

        'Process Value Selection Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Percent.Checked = True Then
            ' Each ticked checkbox Ors its own bit into byte 588; unticked boxes rely on the
            ' earlier clear.
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H10)
        End If

        'Bargraph Colour Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Centre.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H20)
        End If

        'Bargraph Peak Bar Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Peak_Bar.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H4)
        End If

        'Bargraph Peak Digit Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Peak_Digit.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H2)
        End If

        'Bargraph Peak Hold Mode
        '*****************************************************
        If Form1.CB_BarGraph_BGS_Peak_Hold.Checked = True Then
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H8)
        End If

        'Barraph Text Values
        '*****************************************************
        DevMemImgWorking(0 + 564) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 1, 1))
        ' Asc needs a non-empty string, and these labels are not padded. The top label must
        ' therefore hold at least four characters and the other labels at least three. They fill
        ' 564 to 567, 568 to 570, 571 to 573, 574 to 576 and 577 to 579.
        DevMemImgWorking(0 + 565) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 2, 1))
        DevMemImgWorking(0 + 566) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 3, 1))
        DevMemImgWorking(0 + 567) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Top.Text, 4, 1))

        DevMemImgWorking(0 + 568) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_3_4.Text, 1, 1))
        DevMemImgWorking(0 + 569) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_3_4.Text, 2, 1))
        DevMemImgWorking(0 + 570) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_3_4.Text, 3, 1))

        DevMemImgWorking(0 + 571) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_2.Text, 1, 1))
        DevMemImgWorking(0 + 572) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_2.Text, 2, 1))
        DevMemImgWorking(0 + 573) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_2.Text, 3, 1))

        DevMemImgWorking(0 + 574) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_4.Text, 1, 1))
        DevMemImgWorking(0 + 575) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_4.Text, 2, 1))
        DevMemImgWorking(0 + 576) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_1_4.Text, 3, 1))

        DevMemImgWorking(0 + 577) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Bottom.Text, 1, 1))
        DevMemImgWorking(0 + 578) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Bottom.Text, 2, 1))
        DevMemImgWorking(0 + 579) = Asc(Mid(Form1.LB_BarGraph_BGS_Bar_Bottom.Text, 3, 1))

        'BarGraph 10 Operator
        '*****************************************************
        If Form1.LB_BarGraph_BGS_X10.Visible = True Then
            ' Bit 0 of byte 589 records whether the x10 label is visible;
            ' TransferDevMemImgWorkingToForm does not read it back.
            DevMemImgWorking(0 + 589) = CByte(DevMemImgWorking(0 + 589) Or &H1)
        End If

        'Scale Selection
        '*******************************************************************
        If Form1.RB_Scale_Lin.Checked = True Then
            ' Linearisation sets &H8 and scale with offset sets &H4; None leaves both bits clear.
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H8)
        End If
        If Form1.RB_Scale_SO.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H4)
        End If

        'Scale Offset & Scale
        '*******************************************************************
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Scale_SO_Scale.Text)), (0 + 522))
        ' Scale and offset are stored as Singles at 522 and 525, and the display zero at 528 was
        ' written above.
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Scale_SO_Offset.Text)), (0 + 525))

        'Scale Points
        '*******************************************************************
        DevMemImgWorking(0 + 281) = CByte(Form1.Track_Scale_NoDataPnts.Value - 1)

        Dim TVar1 As Short
        Dim TVar2 As Double
        Dim TVar3 As Double

        'Output Slope & Offsets Calculations
        For TVar1 = 0 To 19
            ' Point n goes to 282 + 3n for inputs and 342 + 3n for outputs, for example point 5
            ' goes to 297 and 357. Get_Lin_In_Ref and Get_Lin_Out_Ref return the text box for an
            ' index.
            Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1)).Text)), (0 + 282 + 3 * TVar1))
        Next TVar1

        For TVar1 = 0 To 19
            Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1)).Text)), (0 + 342 + 3 * TVar1))
        Next TVar1

        ' Segment 0 always gets slope 1 and offset 0; segments 1 to 19 are computed from
        ' neighbouring points in the loop below.
        Convert_Single_To_Array(DevMemImgWorking, 1, (0 + 402))
        Convert_Single_To_Array(DevMemImgWorking, 0, (0 + 462))

        For TVar1 = 1 To 19
            TVar2 = CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1)).Text) - CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1 - 1)).Text)
            ' The slope of segment i joins point i - 1 to point i. Equal inputs would mean
            ' division by zero, so the slope is set to 0 instead. Example: inputs 0 and 10 with
            ' outputs 0 and 100 give a slope of 10.
            If TVar2 <> 0 Then
                TVar3 = (CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1)).Text) - CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1 - 1)).Text)) / (CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1)).Text) - CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1 - 1)).Text))
            Else
                TVar3 = 0
            End If

            Convert_Single_To_Array(DevMemImgWorking, CSng(TVar3), (0 + 402 + 3 * TVar1))
            ' The offset makes out = slope * in + offset pass through point i - 1. For example,
            ' inputs 2 and 4 with outputs 10 and 30 give slope 10 and offset 10 - 10 * 2 = -10.
            ' With a zero slope the offset equals the earlier output. All nineteen segments are
            ' computed whatever point count is selected.
            TVar2 = CDbl_Chk(Get_Lin_Out_Ref(CByte(TVar1 - 1)).Text) - (TVar3 * CDbl_Chk(Get_Lin_In_Ref(CByte(TVar1 - 1)).Text))
            Convert_Single_To_Array(DevMemImgWorking, CSng(TVar2), (0 + 462 + 3 * TVar1))
        Next TVar1

        'Analog Output Mode
        '*******************************************************************
        If Form1.RB_Outputs_Type_1_Dig.Checked = True Then
            ' These bits share byte 587 with colour and scaling, so they are Or-ed in rather than
            ' assigned.
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H10)
        End If
        If Form1.RB_Outputs_Type_2_Dig.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H20)
        End If

        'Digital Outputs
        '*******************************************************************
        If Form1.RB_Outputs_Digital_1_NC.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H40)
        End If
        If Form1.RB_Outputs_Digital_2_NC.Checked = True Then
            DevMemImgWorking(0 + 587) = CByte(DevMemImgWorking(0 + 587) Or &H80)
        End If

        'Analog Output Current
        '*******************************************************************
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_1_Range_4.Text)), (0 + 531))
        ' The four range values fill 531, 534, 537 and 540, matching the display routine's order.
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_1_Range_20.Text)), (0 + 534))
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_2_Range_4.Text)), (0 + 537))
        Convert_Single_To_Array(DevMemImgWorking, CSng(CDbl_Chk(Form1.TB_Outputs_2_Range_20.Text)), (0 + 540))


        'Setup Alarms
        '****************************************************************
        TransferFormToDevMemImgWorkingAlarm(AlarmNumber)

        ' The call above first stores the selected alarm into the buffer. This loop then copies
        ' the full block 0 to 279, including the other records held there, over the zeroed bytes.
        ' Byte 280, written earlier, lies outside the range and is kept.
        For LP = 0 To 279
            DevMemImgWorking(LP) = DevMemImgWorkingAlarm(LP)
        Next LP

        'Response Time
        '*****************************************************
        'Setup Response Times
        DevMemImgWorking(0 + 555) = CByte(Form1.Track_Resp_Bar.Value)
        ' The response bytes are taken directly from the trackbars; CByte requires each value to
        ' be within 0 to 255.
        DevMemImgWorking(0 + 556) = CByte(Form1.Track_Resp_Digit.Value)
        DevMemImgWorking(0 + 557) = CByte(Form1.Track_Resp_Alarm.Value)

        ' Byte 585 becomes 2 ^ Value - 1: 5 gives 31 and 3 gives 7. A value of 0 would give 0,
        ' which is raised to 1. Byte 586 keeps the raw trackbar value so the display routine can
        ' restore it.
        DevMemImgWorking(0 + 585) = CByte(2 ^ (Form1.Track_Resp_Peak.Value) - 1)
        If DevMemImgWorking(0 + 585) = 0 Then DevMemImgWorking(0 + 585) = 1
        DevMemImgWorking(0 + 586) = CByte(Form1.Track_Resp_Peak.Value)

        'Relay On Times
        '*****************************************************
        If Form1.RB_Resp_OP1_On_120.Checked = True Then
            ' Each button stores twice the number in its name, so "_120" stores 240 and "_0_5"
            ' stores 1. If no button in the chain is checked, the final Else stores 0.
            DevMemImgWorking(0 + 549) = 240
        Else
            If Form1.RB_Resp_OP1_On_90.Checked = True Then
                DevMemImgWorking(0 + 549) = 180
            Else
                If Form1.RB_Resp_OP1_On_70.Checked = True Then
                    DevMemImgWorking(0 + 549) = 140
                Else
                    If Form1.RB_Resp_OP1_On_60.Checked = True Then
                        DevMemImgWorking(0 + 549) = 120
                    Else
                        If Form1.RB_Resp_OP1_On_45.Checked = True Then
                            DevMemImgWorking(0 + 549) = 90
                        Else
                            If Form1.RB_Resp_OP1_On_30.Checked = True Then
                                DevMemImgWorking(0 + 549) = 60
                            Else
                                If Form1.RB_Resp_OP1_On_20.Checked = True Then
                                    DevMemImgWorking(0 + 549) = 40
                                Else
                                    If Form1.RB_Resp_OP1_On_15.Checked = True Then
                                        DevMemImgWorking(0 + 549) = 30
                                    Else
                                        If Form1.RB_Resp_OP1_On_10.Checked = True Then
                                            DevMemImgWorking(0 + 549) = 20
                                        Else
                                            If Form1.RB_Resp_OP1_On_5.Checked = True Then
                                                DevMemImgWorking(0 + 549) = 10
                                            Else
                                                If Form1.RB_Resp_OP1_On_2.Checked = True Then
                                                    DevMemImgWorking(0 + 549) = 4
                                                Else
                                                    If Form1.RB_Resp_OP1_On_1.Checked = True Then
                                                        DevMemImgWorking(0 + 549) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP1_On_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 549) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 549) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Form1.RB_Resp_OP1_Off_120.Checked = True Then
            ' Output 1 off delay uses the same chain into byte 550.
            DevMemImgWorking(0 + 550) = 240
        Else
            If Form1.RB_Resp_OP1_Off_90.Checked = True Then
                DevMemImgWorking(0 + 550) = 180
            Else
                If Form1.RB_Resp_OP1_Off_70.Checked = True Then
                    DevMemImgWorking(0 + 550) = 140
                Else
                    If Form1.RB_Resp_OP1_Off_60.Checked = True Then
                        DevMemImgWorking(0 + 550) = 120
                    Else
                        If Form1.RB_Resp_OP1_Off_45.Checked = True Then
                            DevMemImgWorking(0 + 550) = 90
                        Else
                            If Form1.RB_Resp_OP1_Off_30.Checked = True Then
                                DevMemImgWorking(0 + 550) = 60
                            Else
                                If Form1.RB_Resp_OP1_Off_20.Checked = True Then
                                    DevMemImgWorking(0 + 550) = 40
                                Else
                                    If Form1.RB_Resp_OP1_Off_15.Checked = True Then
                                        DevMemImgWorking(0 + 550) = 30
                                    Else
                                        If Form1.RB_Resp_OP1_Off_10.Checked = True Then
                                            DevMemImgWorking(0 + 550) = 20
                                        Else
                                            If Form1.RB_Resp_OP1_Off_5.Checked = True Then
                                                DevMemImgWorking(0 + 550) = 10
                                            Else
                                                If Form1.RB_Resp_OP1_Off_2.Checked = True Then
                                                    DevMemImgWorking(0 + 550) = 4
                                                Else
                                                    If Form1.RB_Resp_OP1_Off_1.Checked = True Then
                                                        DevMemImgWorking(0 + 550) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP1_Off_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 550) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 550) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Form1.RB_Resp_OP2_On_120.Checked = True Then
            ' Output 2 on delay uses the same chain into byte 551.
            DevMemImgWorking(0 + 551) = 240
        Else
            If Form1.RB_Resp_OP2_On_90.Checked = True Then
                DevMemImgWorking(0 + 551) = 180
            Else
                If Form1.RB_Resp_OP2_On_70.Checked = True Then
                    DevMemImgWorking(0 + 551) = 140
                Else
                    If Form1.RB_Resp_OP2_On_60.Checked = True Then
                        DevMemImgWorking(0 + 551) = 120
                    Else
                        If Form1.RB_Resp_OP2_On_45.Checked = True Then
                            DevMemImgWorking(0 + 551) = 90
                        Else
                            If Form1.RB_Resp_OP2_On_30.Checked = True Then
                                DevMemImgWorking(0 + 551) = 60
                            Else
                                If Form1.RB_Resp_OP2_On_20.Checked = True Then
                                    DevMemImgWorking(0 + 551) = 40
                                Else
                                    If Form1.RB_Resp_OP2_On_15.Checked = True Then
                                        DevMemImgWorking(0 + 551) = 30
                                    Else
                                        If Form1.RB_Resp_OP2_On_10.Checked = True Then
                                            DevMemImgWorking(0 + 551) = 20
                                        Else
                                            If Form1.RB_Resp_OP2_On_5.Checked = True Then
                                                DevMemImgWorking(0 + 551) = 10
                                            Else
                                                If Form1.RB_Resp_OP2_On_2.Checked = True Then
                                                    DevMemImgWorking(0 + 551) = 4
                                                Else
                                                    If Form1.RB_Resp_OP2_On_1.Checked = True Then
                                                        DevMemImgWorking(0 + 551) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP2_On_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 551) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 551) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        If Form1.RB_Resp_OP2_Off_120.Checked = True Then
            ' Output 2 off delay uses the same chain into byte 552.
            DevMemImgWorking(0 + 552) = 240
        Else
            If Form1.RB_Resp_OP2_Off_90.Checked = True Then
                DevMemImgWorking(0 + 552) = 180
            Else
                If Form1.RB_Resp_OP2_Off_70.Checked = True Then
                    DevMemImgWorking(0 + 552) = 140
                Else
                    If Form1.RB_Resp_OP2_Off_60.Checked = True Then
                        DevMemImgWorking(0 + 552) = 120
                    Else
                        If Form1.RB_Resp_OP2_Off_45.Checked = True Then
                            DevMemImgWorking(0 + 552) = 90
                        Else
                            If Form1.RB_Resp_OP2_Off_30.Checked = True Then
                                DevMemImgWorking(0 + 552) = 60
                            Else
                                If Form1.RB_Resp_OP2_Off_20.Checked = True Then
                                    DevMemImgWorking(0 + 552) = 40
                                Else
                                    If Form1.RB_Resp_OP2_Off_15.Checked = True Then
                                        DevMemImgWorking(0 + 552) = 30
                                    Else
                                        If Form1.RB_Resp_OP2_Off_10.Checked = True Then
                                            DevMemImgWorking(0 + 552) = 20
                                        Else
                                            If Form1.RB_Resp_OP2_Off_5.Checked = True Then
                                                DevMemImgWorking(0 + 552) = 10
                                            Else
                                                If Form1.RB_Resp_OP2_Off_2.Checked = True Then
                                                    DevMemImgWorking(0 + 552) = 4
                                                Else
                                                    If Form1.RB_Resp_OP2_Off_1.Checked = True Then
                                                        DevMemImgWorking(0 + 552) = 2
                                                    Else
                                                        If Form1.RB_Resp_OP2_Off_0_5.Checked = True Then
                                                            DevMemImgWorking(0 + 552) = 1
                                                        Else
                                                            DevMemImgWorking(0 + 552) = 0
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If


        'Special Modes & Test Mode
        '****************************************************************
        If Form1.CB_Disp_TestMode.Checked = True Then
            ' Bit 0 of byte 588 is the test-mode flag, set only when the box is ticked.
            DevMemImgWorking(0 + 588) = CByte(DevMemImgWorking(0 + 588) Or &H1)
        End If

        ' The model-specific transfer runs last, into bytes already zeroed, using the same
        ' identifier key as the display routine. An unlisted identifier leaves those bytes at
        ' zero.
        Select Case Mid(ApmDeviceProductFirmware + "         ", 1, 9)

            Case "022173-01"
                APM_M2_XferForm2DevMemImg()

            Case "022173-02"
                APM_M2_XferForm2DevMemImg()

            Case "022173-03"
                APM_M2_XferForm2DevMemImg()

            Case "022173-07"
                APM_M2_XferForm2DevMemImg()

            Case "022173-09"
                'Revolution Meter
                APM_Rate_XferForm2DevMemImg()

            Case "022173-10"
                APM_M2_XferForm2DevMemImg()

            Case "022173-14"
                'Micro Amp Meter
                APM_M2_XferForm2DevMemImg()

            Case "022173-15"
                APM_M2_XferForm2DevMemImg()

            Case Else
                'Should not happen but handles it anyway

        End Select

    End Sub

    ''' <summary>
    ''' Writes Form1's alarm panel into record AlarmIndex, at AlarmIndex * 28, of
    ''' DevMemImgWorkingAlarm. The caller copies the buffer into the working image afterwards. Only
    ''' flag bytes 22 and 23 are cleared and rebuilt, so byte 0 of the record keeps whatever the
    ''' buffer held.
    ''' </summary>
    Public Sub TransferFormToDevMemImgWorkingAlarm(ByVal AlarmIndex As Integer)

        Dim index As Short

        index = CShort(AlarmIndex * 28)

        ' Both flag bytes are zeroed so bits from the previous settings do not survive; every bit
        ' below is then Or-ed in.
        DevMemImgWorkingAlarm(0 + index + 22) = 0
        DevMemImgWorkingAlarm(0 + index + 23) = 0

        'Setup Test - Checked Via Status
        '****************************************************************
        If Form1.RB_Alm_S_Enable.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H1)
        End If

        ' Outside sets &H18, which is both the &H10 and &H08 bits. Between sets &H10, Below sets
        ' &H08, and Above sets neither, matching the decoding in the alarm display routine.
        If Form1.RB_Alm_T_C_Outside.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H18)
        End If
        If Form1.RB_Alm_T_C_Between.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H10)
        End If
        If Form1.RB_Alm_T_C_Below.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H8)
        End If

        'Setup Test Options
        If Form1.CB_Alm_T_Advanced.Checked = True Then
            ' The advanced option is bit &H4 of byte 23.
            DevMemImgWorkingAlarm(0 + index + 23) = CByte(DevMemImgWorkingAlarm(0 + index + 23) Or &H4)
        End If

        'Setup Alarm Above Value
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_H_Above.Text)), (0 + index + 1))

        'Setup Alarm Below Value
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_H_Below.Text)), (0 + index + 4))

        'Setup Alarm Hysterisis
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.Track_Alm_T_V_H_Value.Value / 10)), (0 + index + 7))

        'Setup Deadman Top Upper
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_TopUpper.Text)), (0 + index + 10))

        'Setup Deadman Top Lower
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_TopLower.Text)), (0 + index + 13))

        'Setup Deadman Bottom Upper
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_BottomUpper.Text)), (0 + index + 16))

        'Setup Deadman Bottom Lower
        Convert_Single_To_Array(DevMemImgWorkingAlarm, CSng(CDbl_Chk(Form1.TB_Alm_T_V_D_BottomLower.Text)), (0 + index + 19))

        'Setup Alarm Status Output Option
        '****************************************************************
        'Alarm LED
        If Form1.CB_Alm_A_LED_Enab.Checked = True Then
            ' The LED enable is &H80 in byte 22, and flashing is &H1 in byte 23.
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H80)
        End If

        If Form1.RB_Alm_A_LED_Flash.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 23) = CByte(DevMemImgWorkingAlarm(0 + index + 23) Or &H1)
        End If

        If Form1.RB_Alm_A_LED_White.Checked = True Then
            ' White is &H6, the sum of the red (&H2) and green (&H4) bits; Off sets neither.
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H6)
        End If
        If Form1.RB_Alm_A_LED_Green.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H4)
        End If
        If Form1.RB_Alm_A_LED_Red.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H2)
        End If

        'Setup Alarm Relay OP1 and Relay OP2 Control Options
        If Form1.CB_Alm_A_OP_1_Enab.Checked = True Then
            ' Output 1 is &H20 and output 2 is &H40 in byte 22.
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H20)
        End If

        If Form1.CB_Alm_A_OP_2_Enab.Checked = True Then
            DevMemImgWorkingAlarm(0 + index + 22) = CByte(DevMemImgWorkingAlarm(0 + index + 22) Or &H40)
        End If

        'Setup Reset/Alarm Options
        If Form1.CB_Alm_A_Mess_Enab.Checked = True Then
            ' Message enable is &H2 in byte 23.
            DevMemImgWorkingAlarm(0 + index + 23) = CByte(DevMemImgWorkingAlarm(0 + index + 23) Or &H2)
        End If

        'Setup Flash Message
        DevMemImgWorkingAlarm(0 + index + 24) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 1, 1))
        ' The label is padded with seven spaces, so Mid always returns a character, and only the
        ' first four characters are kept. For example, "A" is stored as 65, 32, 32, 32.
        DevMemImgWorkingAlarm(0 + index + 25) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 2, 1))
        DevMemImgWorkingAlarm(0 + index + 26) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 3, 1))
        DevMemImgWorkingAlarm(0 + index + 27) = Asc(Mid(Form1.Lab_Alm_A_Mess_Text.Text + "       ", 4, 1))


    End Sub

    ''' <summary>
    ''' Loads a configuration file in the format GoSaveConfigurationData writes: a header line
    ''' followed by 1024 lines, each holding one byte value. All bytes are read into a local array
    ''' and copied only after every read succeeds, so a failure shows a message and leaves
    ''' DevMemImgWorking unchanged. FilePath and FileName are untyped, so they are Object and joined
    ''' with a backslash at run time.
    ''' </summary>
    Public Sub GoLoadConfigurationData(ByVal FilePath, ByVal FileName)

        Dim LP As Integer
        ' New Byte(1024) has 1025 elements; only indices 0 to 1023 are used.
        Dim Data() As Byte = New Byte(1024) {}
        Dim ss As String
        Dim Temp1 As String
        Dim FileRead As StreamReader

        Try
            FileRead = My.Computer.FileSystem.OpenTextFileReader(FilePath + "\" + FileName)
        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Code
        Try
            ' The header is kept to decide below whether an older layout must be converted.
            Temp1 = FileRead.ReadLine

        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Data
        Try
            For LP = 0 To 1024 - 1
                ss = FileRead.ReadLine
                ' CByte throws for values outside 0 to 255. The exception is caught by the
                ' surrounding Try, which shows the error and exits before anything is copied.
                Data(LP) = CByte(CDbl_Chk(ss))

            Next LP
        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        FileRead.Close()

        ' This copy happens only after the whole file has been read without error.
        For LP = 0 To 1024 - 1
            DevMemImgWorking(LP) = Data(LP)
        Next LP


        ' Characters 12 and 13 of the header are read with Val. A value below 10, for example
        ' "09", or non-digits that Val turns into 0, marks an older layout and runs the
        ' conversions. Headers shorter than 13 characters skip them. The common conversion always
        ' runs first; the model conversion is then chosen by the first nine characters, and
        ' unlisted prefixes get only the common one.
        If Len(Temp1) >= 13 Then
            If Val(Mid(Temp1, 12, 2)) < 10 Then
                APM_AllModels_Convert_Old_Rev_MemMap()
                Select Case Mid(Temp1, 1, 9)

                    Case "022121-01"
                        'Volt Meter
                        APM_VOLT_Convert_Old_Rev_MemMap()

                    Case "022121-02"
                        'Amp Meter
                        APM_AMP_Convert_Old_Rev_MemMap()

                    Case "022121-03"
                        'Freq Meter
                        APM_FREQ_Convert_Old_Rev_MemMap()

                    Case "022121-10"
                        'Current Transducer
                        APM_CT_Convert_Old_Rev_MemMap()

                    Case "022121-14"
                        'Micro Amp Meter
                        APM_MICRO_Convert_Old_Rev_MemMap()

                    Case "022121-15"
                        APM_M2_Convert_Old_Rev_MemMap()

                    Case Else
                        'Should not happen but handles it anyway

                End Select
            End If
        End If


    End Sub


    ''' <summary>
    ''' Writes the working image as text: first the file name of the running assembly, then the 1024
    ''' byte values one per line. The loader relies on this header for its revision and model
    ''' checks. StreamWriter given a path replaces any existing file, and Using closes the writer
    ''' even when a write fails.
    ''' </summary>
    Public Sub GoSaveConfigurationData(ByVal FilePath As String, ByVal FileName As String)
        Dim LP As Integer
        Dim SW1 As StreamWriter = New StreamWriter(FilePath + "\" + FileName)
        Dim Temp1 As String

        Using SW1
            ' CodeBase is a URI string; Path.GetFileName returns its last segment, the
            ' executable's file name.
            Temp1 = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
            SW1.WriteLine(Temp1)
            For LP = 0 To 1023
                ' CStr of a Byte yields plain decimal text from 0 to 255, which the loader parses
                ' back with CDbl_Chk and CByte.
                SW1.WriteLine(CStr(DevMemImgWorking(LP)))
            Next LP
        End Using

    End Sub


    ''' <summary>
    ''' Loads calibration text in the order GoSaveCalibrationData writes it: a header line, 67
    ''' values into TB_Cal_0 to TB_Cal_66, then four serial number lines. Values are copied into the
    ''' text boxes as raw strings without parsing. A failure partway shows a message, but the boxes
    ''' already filled keep their new text.
    ''' </summary>
    Public Sub GoLoadCalibrationData(ByVal FilePath, ByVal FileName)
        Dim Data() As Byte = New Byte(1024) {}
        Dim ss As String
        Dim FileRead As StreamReader

        Try
            FileRead = My.Computer.FileSystem.OpenTextFileReader(FilePath + "\" + FileName)
        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Code
        Try
            ' The header line is read only to skip it; its content is not checked.
            ss = FileRead.ReadLine

        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        'Get Data
        Try
            Form1.TB_Cal_0.Text = FileRead.ReadLine
            Form1.TB_Cal_1.Text = FileRead.ReadLine
            Form1.TB_Cal_2.Text = FileRead.ReadLine
            Form1.TB_Cal_3.Text = FileRead.ReadLine
            Form1.TB_Cal_4.Text = FileRead.ReadLine
            Form1.TB_Cal_5.Text = FileRead.ReadLine
            Form1.TB_Cal_6.Text = FileRead.ReadLine
            Form1.TB_Cal_7.Text = FileRead.ReadLine
            Form1.TB_Cal_8.Text = FileRead.ReadLine
            Form1.TB_Cal_9.Text = FileRead.ReadLine
            Form1.TB_Cal_10.Text = FileRead.ReadLine
            Form1.TB_Cal_11.Text = FileRead.ReadLine
            Form1.TB_Cal_12.Text = FileRead.ReadLine
            Form1.TB_Cal_13.Text = FileRead.ReadLine
            Form1.TB_Cal_14.Text = FileRead.ReadLine
            Form1.TB_Cal_15.Text = FileRead.ReadLine
            Form1.TB_Cal_16.Text = FileRead.ReadLine
            Form1.TB_Cal_17.Text = FileRead.ReadLine

            Form1.TB_Cal_18.Text = FileRead.ReadLine
            Form1.TB_Cal_19.Text = FileRead.ReadLine
            Form1.TB_Cal_20.Text = FileRead.ReadLine
            Form1.TB_Cal_21.Text = FileRead.ReadLine
            Form1.TB_Cal_22.Text = FileRead.ReadLine
            Form1.TB_Cal_23.Text = FileRead.ReadLine
            Form1.TB_Cal_24.Text = FileRead.ReadLine
            Form1.TB_Cal_25.Text = FileRead.ReadLine
            Form1.TB_Cal_26.Text = FileRead.ReadLine
            Form1.TB_Cal_27.Text = FileRead.ReadLine
            Form1.TB_Cal_28.Text = FileRead.ReadLine
            Form1.TB_Cal_29.Text = FileRead.ReadLine
            Form1.TB_Cal_30.Text = FileRead.ReadLine
            Form1.TB_Cal_31.Text = FileRead.ReadLine
            Form1.TB_Cal_32.Text = FileRead.ReadLine
            Form1.TB_Cal_33.Text = FileRead.ReadLine
            Form1.TB_Cal_34.Text = FileRead.ReadLine
            Form1.TB_Cal_35.Text = FileRead.ReadLine

            Form1.TB_Cal_36.Text = FileRead.ReadLine
            Form1.TB_Cal_37.Text = FileRead.ReadLine
            Form1.TB_Cal_38.Text = FileRead.ReadLine
            Form1.TB_Cal_39.Text = FileRead.ReadLine
            Form1.TB_Cal_40.Text = FileRead.ReadLine
            Form1.TB_Cal_41.Text = FileRead.ReadLine
            Form1.TB_Cal_42.Text = FileRead.ReadLine
            Form1.TB_Cal_43.Text = FileRead.ReadLine
            Form1.TB_Cal_44.Text = FileRead.ReadLine
            Form1.TB_Cal_45.Text = FileRead.ReadLine
            Form1.TB_Cal_46.Text = FileRead.ReadLine
            Form1.TB_Cal_47.Text = FileRead.ReadLine
            Form1.TB_Cal_48.Text = FileRead.ReadLine
            Form1.TB_Cal_49.Text = FileRead.ReadLine
            Form1.TB_Cal_50.Text = FileRead.ReadLine
            Form1.TB_Cal_51.Text = FileRead.ReadLine
            Form1.TB_Cal_52.Text = FileRead.ReadLine
            Form1.TB_Cal_53.Text = FileRead.ReadLine

            Form1.TB_Cal_54.Text = FileRead.ReadLine
            Form1.TB_Cal_55.Text = FileRead.ReadLine
            Form1.TB_Cal_56.Text = FileRead.ReadLine
            Form1.TB_Cal_57.Text = FileRead.ReadLine
            Form1.TB_Cal_58.Text = FileRead.ReadLine
            Form1.TB_Cal_59.Text = FileRead.ReadLine
            Form1.TB_Cal_60.Text = FileRead.ReadLine
            Form1.TB_Cal_61.Text = FileRead.ReadLine
            Form1.TB_Cal_62.Text = FileRead.ReadLine
            Form1.TB_Cal_63.Text = FileRead.ReadLine
            Form1.TB_Cal_64.Text = FileRead.ReadLine
            Form1.TB_Cal_65.Text = FileRead.ReadLine
            Form1.TB_Cal_66.Text = FileRead.ReadLine

            ' The question appears while the file is still open and partly read. Answering No
            ' leaves the four serial lines unread and the serial boxes unchanged.
            If MsgBox("Overwrite Serial Number", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Form1.TB_Cal_M_SN1.Text = FileRead.ReadLine
                Form1.TB_Cal_M_SN2.Text = FileRead.ReadLine
                Form1.TB_Cal_M_SN3.Text = FileRead.ReadLine
                Form1.TB_Cal_M_SN4.Text = FileRead.ReadLine
            End If


        Catch exp As Exception
            MsgBox("Error opening file", MsgBoxStyle.Exclamation, "Error")
            Exit Sub
        End Try

        FileRead.Close()


    End Sub
    ''' <summary>
    ''' Writes the header, the 67 calibration boxes and then the four serial number boxes, one per
    ''' line, in the exact order GoLoadCalibrationData reads them. The existing file is replaced,
    ''' and Using closes it when done.
    ''' </summary>
    Public Sub GoSaveCalibrationData(ByVal FilePath As String, ByVal FileName As String)
        Dim Temp1 As String

        Using SW1 As StreamWriter = New StreamWriter(FilePath + "\" + FileName)
            Temp1 = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase)
            SW1.WriteLine(Temp1)

            SW1.WriteLine(Form1.TB_Cal_0.Text)
            SW1.WriteLine(Form1.TB_Cal_1.Text)
            SW1.WriteLine(Form1.TB_Cal_2.Text)
            SW1.WriteLine(Form1.TB_Cal_3.Text)
            SW1.WriteLine(Form1.TB_Cal_4.Text)
            SW1.WriteLine(Form1.TB_Cal_5.Text)
            SW1.WriteLine(Form1.TB_Cal_6.Text)
            SW1.WriteLine(Form1.TB_Cal_7.Text)
            SW1.WriteLine(Form1.TB_Cal_8.Text)
            SW1.WriteLine(Form1.TB_Cal_9.Text)
            SW1.WriteLine(Form1.TB_Cal_10.Text)
            SW1.WriteLine(Form1.TB_Cal_11.Text)
            SW1.WriteLine(Form1.TB_Cal_12.Text)
            SW1.WriteLine(Form1.TB_Cal_13.Text)
            SW1.WriteLine(Form1.TB_Cal_14.Text)
            SW1.WriteLine(Form1.TB_Cal_15.Text)
            SW1.WriteLine(Form1.TB_Cal_16.Text)
            SW1.WriteLine(Form1.TB_Cal_17.Text)

            SW1.WriteLine(Form1.TB_Cal_18.Text)
            SW1.WriteLine(Form1.TB_Cal_19.Text)
            SW1.WriteLine(Form1.TB_Cal_20.Text)
            SW1.WriteLine(Form1.TB_Cal_21.Text)
            SW1.WriteLine(Form1.TB_Cal_22.Text)
            SW1.WriteLine(Form1.TB_Cal_23.Text)
            SW1.WriteLine(Form1.TB_Cal_24.Text)
            SW1.WriteLine(Form1.TB_Cal_25.Text)
            SW1.WriteLine(Form1.TB_Cal_26.Text)
            SW1.WriteLine(Form1.TB_Cal_27.Text)
            SW1.WriteLine(Form1.TB_Cal_28.Text)
            SW1.WriteLine(Form1.TB_Cal_29.Text)
            SW1.WriteLine(Form1.TB_Cal_30.Text)
            SW1.WriteLine(Form1.TB_Cal_31.Text)
            SW1.WriteLine(Form1.TB_Cal_32.Text)
            SW1.WriteLine(Form1.TB_Cal_33.Text)
            SW1.WriteLine(Form1.TB_Cal_34.Text)
            SW1.WriteLine(Form1.TB_Cal_35.Text)

            SW1.WriteLine(Form1.TB_Cal_36.Text)
            SW1.WriteLine(Form1.TB_Cal_37.Text)
            SW1.WriteLine(Form1.TB_Cal_38.Text)
            SW1.WriteLine(Form1.TB_Cal_39.Text)
            SW1.WriteLine(Form1.TB_Cal_40.Text)
            SW1.WriteLine(Form1.TB_Cal_41.Text)
            SW1.WriteLine(Form1.TB_Cal_42.Text)
            SW1.WriteLine(Form1.TB_Cal_43.Text)
            SW1.WriteLine(Form1.TB_Cal_44.Text)
            SW1.WriteLine(Form1.TB_Cal_45.Text)
            SW1.WriteLine(Form1.TB_Cal_46.Text)
            SW1.WriteLine(Form1.TB_Cal_47.Text)
            SW1.WriteLine(Form1.TB_Cal_48.Text)
            SW1.WriteLine(Form1.TB_Cal_49.Text)
            SW1.WriteLine(Form1.TB_Cal_50.Text)
            SW1.WriteLine(Form1.TB_Cal_51.Text)
            SW1.WriteLine(Form1.TB_Cal_52.Text)
            SW1.WriteLine(Form1.TB_Cal_53.Text)

            SW1.WriteLine(Form1.TB_Cal_54.Text)
            SW1.WriteLine(Form1.TB_Cal_55.Text)
            SW1.WriteLine(Form1.TB_Cal_56.Text)
            SW1.WriteLine(Form1.TB_Cal_57.Text)
            SW1.WriteLine(Form1.TB_Cal_58.Text)
            SW1.WriteLine(Form1.TB_Cal_59.Text)
            SW1.WriteLine(Form1.TB_Cal_60.Text)
            SW1.WriteLine(Form1.TB_Cal_61.Text)
            SW1.WriteLine(Form1.TB_Cal_62.Text)
            SW1.WriteLine(Form1.TB_Cal_63.Text)
            SW1.WriteLine(Form1.TB_Cal_64.Text)
            SW1.WriteLine(Form1.TB_Cal_65.Text)
            SW1.WriteLine(Form1.TB_Cal_66.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN1.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN2.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN3.Text)
            SW1.WriteLine(Form1.TB_Cal_M_SN4.Text)

        End Using

    End Sub
    ''' <summary>
    ''' Stores Value as four bytes, least significant first, at Location to Location + 3. For
    ''' example, &amp;H12345678 becomes &amp;H78, &amp;H56, &amp;H34, &amp;H12. Array must have at
    ''' least Location + 4 elements.
    ''' </summary>
    Public Sub Convert_UInt32_To_Array(ByRef Array() As Byte, ByVal Value As UInt32, ByVal Location As Integer)

        Dim B1 As Byte
        Dim B2 As Byte
        Dim B3 As Byte
        Dim B4 As Byte
        Dim wrkValue As UInt32

        wrkValue = Value
        B1 = CByte(wrkValue And CType(255, UInt32))
        wrkValue = wrkValue \ 256UI
        B2 = CByte(wrkValue And CType(255, UInt32))
        wrkValue = wrkValue \ 256UI
        B3 = CByte(wrkValue And CType(255, UInt32))
        wrkValue = wrkValue \ 256UI
        B4 = CByte(wrkValue And CType(255, UInt32))

        Array(Location + 3) = B4
        Array(Location + 2) = B3
        Array(Location + 1) = B2
        Array(Location) = B1

    End Sub

    ''' <summary>
    ''' Reverses Convert_UInt32_To_Array: here B1 is the most significant byte, taken from Location
    ''' + 3, and the bytes are combined by repeated multiply-by-256 and add. For example, &amp;H78,
    ''' &amp;H56, &amp;H34, &amp;H12 gives &amp;H12345678. Four bytes of 255 give 4294967295, which
    ''' still fits UInt32.
    ''' </summary>
    Public Function Convert_Array_To_UInt32(ByRef Array() As Byte, ByVal Location As Integer) As UInt32

        Dim B1 As Byte = Array(Location + 3)
        Dim B2 As Byte = Array(Location + 2)
        Dim B3 As Byte = Array(Location + 1)
        Dim B4 As Byte = Array(Location)

        Dim WrkValue As UInt32

        WrkValue = (CType(B1, UInt32) * CType(256, UInt32) + CType(B2, UInt32)) * CType(256, UInt32) + CType(B3, UInt32)
        WrkValue = WrkValue * CType(256, UInt32) + CType(B4, UInt32)

        Convert_Array_To_UInt32 = WrkValue

    End Function

    ''' <summary>
    ''' Overwrites all 1024 working bytes with the stored copy, discarding any unsaved working
    ''' changes.
    ''' </summary>
    Public Sub CopyStoredToWorking()

        Dim LP As Short

        For LP = 0 To 1023
            DevMemImgWorking(LP) = DevMemImgStored(LP)
        Next LP

    End Sub

    ''' <summary>
    ''' Makes the stored copy equal to the working image byte for byte; GoLoadDefaults calls it
    ''' after building the defaults.
    ''' </summary>
    Public Sub CopyWorkingToStored()

        Dim LP As Short

        For LP = 0 To 1023
            DevMemImgStored(LP) = DevMemImgWorking(LP)
        Next LP

    End Sub

End Module
