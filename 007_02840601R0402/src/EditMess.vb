''' <summary>
''' Edits a seven-character label text one character cell at a time, taking input from the keyboard
''' or from clicks on on-screen character labels. EditInit must run first: it remembers the caller's
''' Label, splits that label's text into the cells Mess1 to Mess7 and puts the cursor on the first
''' cell. Every input writes the cell at CharPos and moves the cursor on, wrapping from 7 back to 1,
''' and Highlight then greys the current cell. OK writes the joined cells back into the caller's
''' label, Cancel closes without writing, and Default reloads the text given to EditInit.
''' ProcessSpace is shared by the key handler and the three button handlers.
''' </summary>
Public Class EditMess
    ''' <summary>
    ''' The calling control. EditInit and the OK handler cast it to Label, so any other type throws
    ''' there.
    ''' </summary>
    Dim FormSender As Object
    Dim MessageText As String
    ''' <summary>
    ''' One-based index of the cell the next character goes into. Every handler keeps it in the
    ''' range 1 to 7.
    ''' </summary>
    Dim CharPos As Byte
    ''' <summary>
    ''' Set by any typed space and cleared by the next OK, Cancel or Default click, which it also
    ''' cancels.
    ''' </summary>
    Dim ProcessSpace As Boolean
    Dim DefaultText As String

    Sub EditInit(ByVal sender As Object, Optional ByVal DefText As String = "")
        ' Dir returns an empty string when no file matches, so the form keeps its own icon unless
        ' the brand icon exists.
        If Dir(Form1.BrandInstallPath & "\Brand.Ico") <> "" Then
            Me.Icon = New System.Drawing.Icon(Form1.BrandInstallPath & "\Brand.Ico")
        End If
        FormSender = sender
        DefaultText = DefText
        ' Padding with seven spaces and then cutting to seven gives exactly seven characters, so
        ' each Mid below yields one character. For example, "AB" becomes "AB" plus five spaces,
        ' and "ABCDEFGHI" becomes "ABCDEFG".
        MessageText = Strings.Left(CType(FormSender, Label).Text & "       ", 7)
        Mess1.Text = Mid(MessageText, 1, 1)
        Mess2.Text = Mid(MessageText, 2, 1)
        Mess3.Text = Mid(MessageText, 3, 1)
        Mess4.Text = Mid(MessageText, 4, 1)
        Mess5.Text = Mid(MessageText, 5, 1)
        Mess6.Text = Mid(MessageText, 6, 1)
        Mess7.Text = Mid(MessageText, 7, 1)
        CharPos = 1
        ' Clears a flag that may be left over from an earlier use of the form.
        ProcessSpace = False
        Highlight()
    End Sub

    ''' <summary>
    ''' Greys the one cell whose number equals CharPos and whitens the other six. It must run after
    ''' every change of CharPos so that the shown cursor matches the state.
    ''' </summary>
    Private Sub Highlight()
        If CharPos = 1 Then
            Mess1.BackColor = Color.Gray
        Else
            Mess1.BackColor = Color.White
        End If
        If CharPos = 2 Then
            Mess2.BackColor = Color.Gray
        Else
            Mess2.BackColor = Color.White
        End If
        If CharPos = 3 Then
            Mess3.BackColor = Color.Gray
        Else
            Mess3.BackColor = Color.White
        End If
        If CharPos = 4 Then
            Mess4.BackColor = Color.Gray
        Else
            Mess4.BackColor = Color.White
        End If
        If CharPos = 5 Then
            Mess5.BackColor = Color.Gray
        Else
            Mess5.BackColor = Color.White
        End If
        If CharPos = 6 Then
            Mess6.BackColor = Color.Gray
        Else
            Mess6.BackColor = Color.White
        End If
        If CharPos = 7 Then
            Mess7.BackColor = Color.Gray
        Else
            Mess7.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' A typed space on a focused OK, Cancel or Default button also clicks it, so it sets ProcessSpace and
    ''' that click is swallowed. Lowercase is stored uppercased, and "*" and "+" are accepted from
    ''' the keyboard though no on-screen key offers them. Any other key leaves the text unchanged.
    ''' </summary>
    Private Sub EditMess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress, ButOk.KeyPress, ButCancel.KeyPress, ButDefault.KeyPress
        Select Case e.KeyChar
            Case "A" To "Z", "0" To "9", "%", "*", "-", "|", "/", "a" To "z", " ", "+"
                Select Case CharPos
                    Case 1
                        Mess1.Text = UCase(e.KeyChar)
                        ' Moves the cursor to the next cell. The case for cell 7 wraps to 1, so an
                        ' eighth typed character overwrites the first cell.
                        CharPos = CharPos + 1
                    Case 2
                        Mess2.Text = UCase(e.KeyChar)
                        CharPos = CharPos + 1
                    Case 3
                        Mess3.Text = UCase(e.KeyChar)
                        CharPos = CharPos + 1
                    Case 4
                        Mess4.Text = UCase(e.KeyChar)
                        CharPos = CharPos + 1
                    Case 5
                        Mess5.Text = UCase(e.KeyChar)
                        CharPos = CharPos + 1
                    Case 6
                        Mess6.Text = UCase(e.KeyChar)
                        CharPos = CharPos + 1
                    Case 7
                        Mess7.Text = UCase(e.KeyChar)
                        CharPos = 1
                End Select
        End Select
        ' The flag is set for every space, whichever of the handled controls received the key.
        If e.KeyChar = " " Then
            ProcessSpace = True
        End If
        Highlight()
    End Sub

    Private Sub ButOk_Click1(sender As Object, e As EventArgs) Handles ButOk.Click
        If Not ProcessSpace Then
            ' Empty cells add nothing to the result, so the label can end up with fewer than seven
            ' characters.
            CType(FormSender, Label).Text = Mess1.Text & Mess2.Text & Mess3.Text & Mess4.Text & Mess5.Text & Mess6.Text & Mess7.Text
            Me.Close()
            ' Returns focus to the main form after this editor closes.
            Form1.Focus()
        End If
        ' Clearing the flag in both branches means a space cancels only one click.
        ProcessSpace = False
    End Sub

    Private Sub ButCancel_Click1(sender As Object, e As EventArgs) Handles ButCancel.Click
        If Not ProcessSpace Then
            Me.Close()
            Form1.Focus()
        End If
        ProcessSpace = False
    End Sub

    ''' <summary>
    ''' Clicking a cell only moves the cursor there. The cell's text is left as it is.
    ''' </summary>
    Private Sub Mess1_Click(sender As Object, e As EventArgs) Handles Mess1.Click
        CharPos = 1
        Highlight()
    End Sub

    Private Sub Mess2_Click(sender As Object, e As EventArgs) Handles Mess2.Click
        CharPos = 2
        Highlight()
    End Sub

    Private Sub Mess3_Click(sender As Object, e As EventArgs) Handles Mess3.Click
        CharPos = 3
        Highlight()
    End Sub

    Private Sub Mess4_Click(sender As Object, e As EventArgs) Handles Mess4.Click
        CharPos = 4
        Highlight()
    End Sub
    Private Sub Mess5_Click(sender As Object, e As EventArgs) Handles Mess5.Click
        CharPos = 5
        Highlight()
    End Sub
    Private Sub Mess6_Click(sender As Object, e As EventArgs) Handles Mess6.Click
        CharPos = 6
        Highlight()
    End Sub
    Private Sub Mess7_Click(sender As Object, e As EventArgs) Handles Mess7.Click
        CharPos = 7
        Highlight()
    End Sub

    ''' <summary>
    ''' Copies the clicked label's whole caption into the current cell, then advances and wraps the
    ''' cursor the same way as typed input.
    ''' </summary>
    Private Sub TxtChar_Click(sender As Object, e As EventArgs) Handles L0.Click, L1.Click, L2.Click, L3.Click, L4.Click, L5.Click, L6.Click, L7.Click, L8.Click, L9.Click, LQ.Click, LQuote.Click, LW.Click, LE.Click, LR.Click, LT.Click, LX.Click, LZ.Click, LY.Click, LI.Click, LU.Click, LP.Click, LS.Click, LA.Click, LD.Click, LF.Click, LG.Click, LH.Click, LJ.Click, LK.Click, LL.Click, LO.Click, LV.Click, LC.Click, LB.Click, LN.Click, LM.Click, lSep.Click, LPER.Click, LMili.Click, LMicro.Click, LMul.Click, LPercent.Click, LMinus.Click
        Select Case CharPos
            Case 1
                Mess1.Text = CType(sender, Label).Text
                CharPos = CharPos + 1
            Case 2
                Mess2.Text = CType(sender, Label).Text
                CharPos = CharPos + 1
            Case 3
                Mess3.Text = CType(sender, Label).Text
                CharPos = CharPos + 1
            Case 4
                Mess4.Text = CType(sender, Label).Text
                CharPos = CharPos + 1
            Case 5
                Mess5.Text = CType(sender, Label).Text
                CharPos = CharPos + 1
            Case 6
                Mess6.Text = CType(sender, Label).Text
                CharPos = CharPos + 1
            Case 7
                Mess7.Text = CType(sender, Label).Text
                CharPos = 1
        End Select
        Highlight()
    End Sub

    ''' <summary>
    ''' Writes a literal space into the current cell whatever the caption of LSpace is, then
    ''' advances and wraps the cursor like the other inputs.
    ''' </summary>
    Private Sub LSpace_Click(sender As Object, e As EventArgs) Handles LSpace.Click
        Select Case CharPos
            Case 1
                Mess1.Text = " "
                CharPos = CharPos + 1
            Case 2
                Mess2.Text = " "
                CharPos = CharPos + 1
            Case 3
                Mess3.Text = " "
                CharPos = CharPos + 1
            Case 4
                Mess4.Text = " "
                CharPos = CharPos + 1
            Case 5
                Mess5.Text = " "
                CharPos = CharPos + 1
            Case 6
                Mess6.Text = " "
                CharPos = CharPos + 1
            Case 7
                Mess7.Text = " "
                CharPos = 1
        End Select
        Highlight()
    End Sub

    Private Sub ButDefault_Click(sender As Object, e As EventArgs) Handles ButDefault.Click
            ' This click came from a typed space on the focused button, so it is cancelled and the
            ' flag is consumed.
            If ProcessSpace Then
                ProcessSpace = False
                Exit Sub
            End If
            ' Unlike EditInit, this does not pad the default text. With "AB", cells 3 to 7 get
            ' empty strings from Mid, and OK would then write just "AB". Only the first seven
            ' characters of a longer default are used.
            MessageText = DefaultText
            Mess1.Text = Mid(MessageText, 1, 1)
            Mess2.Text = Mid(MessageText, 2, 1)
            Mess3.Text = Mid(MessageText, 3, 1)
            Mess4.Text = Mid(MessageText, 4, 1)
            Mess5.Text = Mid(MessageText, 5, 1)
            Mess6.Text = Mid(MessageText, 6, 1)
            Mess7.Text = Mid(MessageText, 7, 1)
            CharPos = 1
            ProcessSpace = False
            Highlight()
    End Sub
End Class
