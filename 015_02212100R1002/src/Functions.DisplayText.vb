Option Explicit On

Partial Module Functions

    Private Function FormatTime(ByVal Tm As Double) As String

        ' Format a time in seconds for display.

        If Tm < 1 Then
            FormatTime = Format(Int(Tm * 100) / 100, "0.00") + " Sec"
        Else
            If Tm < 10 Then
                FormatTime = Format(Int(Tm * 10) / 10, "#0.0") + " Sec"
            Else
                If Tm < 60 Then
                    FormatTime = Format(Int(Tm), "#0") + " Sec"
                Else
                    FormatTime = Format(Int(Tm / 6) / 10, "#0.0") + " Min"
                End If
            End If
        End If

    End Function

    Public Function FindBestBarText(ByVal MSB As Double, ByVal LSB As Double) As String

        ' Build the bargraph text both as it is and divided by ten,
        ' and use the one that shows the most values.

        Dim NormText As String
        Dim X10Text As String
        Dim WorkText As String
        Dim WorkTextX10 As String
        Dim NormCount As Short = 0
        Dim X10Count As Short = 0

        'Top
        WorkText = FormatDisplayText(MSB, "1XX0", "R")
        WorkTextX10 = FormatDisplayText(MSB / 10, "1XX0", "R")
        If WorkText <> "    " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "    " Then
            X10Count = X10Count + 1
        End If
        NormText = WorkText
        X10Text = WorkTextX10

        '3/4
        Dim Value34 As Double = (MSB - LSB) / 4 * 3 + LSB
        WorkText = FormatDisplayText(Value34, "XXX", "R")
        WorkTextX10 = FormatDisplayText(Value34 / 10, "XXX", "R")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        '1/2
        Dim Value12 As Double = (MSB - LSB) / 2 + LSB
        WorkText = FormatDisplayText(Value12, "XXX", "R")
        WorkTextX10 = FormatDisplayText(Value12 / 10, "XXX", "R")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        '1/4
        Dim Value14 As Double = (MSB - LSB) / 4 + LSB
        WorkText = FormatDisplayText(Value14, "XXX", "R")
        WorkTextX10 = FormatDisplayText(Value14 / 10, "XXX", "R")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        'Bottom
        WorkText = FormatDisplayText(LSB, "XX0", "L")
        WorkTextX10 = FormatDisplayText(LSB / 10, "XX0", "L")
        If WorkText <> "   " Then
            NormCount = NormCount + 1
        End If
        If WorkTextX10 <> "   " Then
            X10Count = X10Count + 1
        End If
        NormText = NormText + WorkText
        X10Text = X10Text + WorkTextX10

        If X10Count > NormCount Then
            FindBestBarText = "X" + X10Text
        Else
            FindBestBarText = " " + NormText
        End If

    End Function

    Public Function FormatDisplayText(ByVal DTV As Double, ByVal Fmt As String, ByVal Just As String) As String

        ' Format a value to fit the display segments given by Fmt.
        ' A blank string is returned if the value can't be shown.

        Dim Blank As String
        Dim DispText As String
        Dim LP As Short

        Blank = Space(Len(Fmt))
        DispText = Format(DTV, "")

        If Len(DispText) > Len(Fmt) Then
            FormatDisplayText = Blank
        Else
            If Just = "R" Then
                DispText = Strings.Right(Blank + DispText, Len(Fmt))

                'Last segment can only show 0
                If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") Then
                    If Strings.Left(DispText, 1) = " " Then
                        DispText = Strings.Right(DispText, Len(DispText) - 1) + " "
                        If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") And (Strings.Left(DispText, 1) <> " ") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If

                'First segment can only show 1
                If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") And (Strings.Left(DispText, 1) <> " ") Then
                    If Strings.Right(DispText, 1) = " " Then
                        DispText = " " + Strings.Left(DispText, Len(DispText) - 1)
                        If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If
            Else
                DispText = Strings.Left(DispText + Blank, Len(Fmt))

                'First segment can only show 1
                If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") Then
                    If Strings.Right(DispText, 1) = " " Then
                        DispText = " " + Strings.Left(DispText, Len(DispText) - 1)
                        If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") And (Strings.Right(DispText, 1) <> " ") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If

                'Last segment can only show 0
                If (Strings.Right(Fmt, 1) = "0") And (Strings.Right(DispText, 1) <> "0") And (Strings.Right(DispText, 1) <> " ") Then
                    If Strings.Left(DispText, 1) = " " Then
                        DispText = Strings.Right(DispText, Len(DispText) - 1) + " "
                        If (Strings.Left(Fmt, 1) = "1") And (Strings.Left(DispText, 1) <> "1") Then
                            FormatDisplayText = Blank
                            Exit Function
                        End If
                    Else
                        FormatDisplayText = Blank
                        Exit Function
                    End If
                End If
            End If

            'Show decimal separators as a dash
            For LP = 1 To Len(DispText)
                If (Mid(DispText, LP, 1) = ".") Or (Mid(DispText, LP, 1) = ",") Then
                    Mid(DispText, LP, 1) = "-"
                End If
            Next LP

            FormatDisplayText = DispText
        End If

    End Function

    Public Function CDbl_Chk(ByVal S As String) As Double

        ' Convert a string to a Double, returning 0 for empty or invalid text.

        If S = "" Then
            S = "0"
        End If

        If Math.Abs(Val(S)) < 1.0E-20 Then
            S = "0"
        End If

        Try
            CDbl_Chk = CDbl(S)
        Catch ex As Exception
            CDbl_Chk = 0
        End Try

    End Function

End Module
