Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Linearizations"


    'Pressure Linearization

    Private Sub Panel5_Paint(sender As Object, e As PaintEventArgs) Handles Panel5.Paint

        ' Draws the curve from the first TrackBar10.Value points, joining each point to the next
        ' in index order. Points are not sorted, so inputs entered out of order draw a line that
        ' doubles back.
        If Me.Label74.Visible = True Then Exit Sub      'Return if Linearization Checkbox is Unchecked

        Dim i As Short                                  'Loop counter
        Dim topm As Short                               'Maximum value for i
        Dim botmx As Short                              'minimum value for X coordinate, calculated as part of Pressure Output Linearization
        Dim botmy As Short                              'minimum value for y coordinate, calculated as part of Pressure Output Linearization
        Dim topx As Short                               'top value for X coordinate, calculated as part of Pressure Output Linearization
        Dim topy As Short                               'top value for y coordinate, calculated as part of Pressure Output Linearization

        Dim tempHI As Double                            'Highest value for X coordinate - used to calculate topx
        Dim tempLO As Double                            'lowest value for x coordinate - used to calculate botmx
        Dim tempHIy As Double                           'highest value for y coordinate - used to calculate topy
        Dim tempLOy As Double                           'lowest value for y coordinate - used to calculate botmy

        'find the full range for both X and Y coordinates.
        'set maxium and minimum values equal to the first pair of coordinates
        tempHI = CDbl_Chk(Get_Lin_In_Ref(0).text)
        ' Point 0 seeds both the minimum and maximum, so the search loop below starts at index 1.
        tempLO = tempHI
        tempHIy = CDbl_Chk(Get_Lin_Out_Ref(0).text)
        tempLOy = tempHIy

        'set the max number of linearization points to be checked
        topm = Me.TrackBar10.Value

        'update temp values, looking for largest and smalles x and y values 
        For i = 1 To (topm - 1)

            If CDbl_Chk(Get_Lin_In_Ref(i).text) > tempHI Then
                tempHI = CDbl_Chk(Get_Lin_In_Ref(i).text)
            End If

            If CDbl_Chk(Get_Lin_In_Ref(i).text) < tempLO Then
                tempLO = CDbl_Chk(Get_Lin_In_Ref(i).text)
            End If

            If CDbl_Chk(Get_Lin_Out_Ref(i).text) > tempHIy Then
                tempHIy = CDbl_Chk(Get_Lin_Out_Ref(i).text)
            End If

            If CDbl_Chk(Get_Lin_Out_Ref(i).text) < tempLOy Then
                tempLOy = CDbl_Chk(Get_Lin_Out_Ref(i).text)
            End If

        Next i

        ' When every output or every input is equal the scale would divide by zero, so a flat
        ' line is drawn across the middle of the panel instead.
        If tempHIy = tempLOy Or tempHI = tempLO Then
            e.Graphics.DrawLine(Pens.Black, 0, Me.Panel5.Height \ 2, Me.Panel5.Width, Me.Panel5.Height \ 2)
            Exit Sub
        End If

        ' Each pass draws the segment from point i to point i + 1, so topm points give topm - 1
        ' segments.
        For i = 0 To (topm - 2)
            ' Scales the value to pixels, with the lowest value at 0 and the highest at width - 1.
            ' For example, with inputs from 0 to 10 and a panel 201 wide, an input of 5 gives (5 -
            ' 0) / 10 * 200 = 100.
            topx = CShort(((CDbl_Chk(Get_Lin_In_Ref(i).text) - tempLO) / (tempHI - tempLO)) * (Me.Panel5.Width - 1))
            topy = CShort(((CDbl_Chk(Get_Lin_Out_Ref(i).text) - tempLOy) / (tempHIy - tempLOy)) * (Me.Panel5.Height - 1))

            botmx = CShort(((CDbl_Chk(Get_Lin_In_Ref((i + 1)).text) - tempLO) / (tempHI - tempLO)) * (Me.Panel5.Width - 1))
            botmy = CShort(((CDbl_Chk(Get_Lin_Out_Ref((i + 1)).text) - tempLOy) / (tempHIy - tempLOy)) * (Me.Panel5.Height - 1))


            ' Screen Y grows downward, so Y is subtracted from the height to put larger outputs
            ' higher on the panel.
            e.Graphics.DrawLine(Pens.Black, topx - 1, Me.Panel5.Height - 2 - topy, botmx - 1, Me.Panel5.Height - 2 - botmy)
        Next i
    End Sub

#End Region

#Region "Pressure Linearizations"
    ''' <summary>
    ''' Fills in a two-point curve with input 0 to 10 in the voltage mode, and output 0 up to the
    ''' value in TextBox2. The point count is set, and UpdateSTrack_ScaleValues called, before the
    ''' text boxes are filled.
    ''' </summary>
    Private Sub Preset1_Click(sender As Object, e As EventArgs)
        RadioButton14.Checked = True
        TabControl1.SelectTab(4)                                      'Pressure Linearization Page is 4.
        Me.TrackBar10.Value = 2
        UpdateSTrack_ScaleValues()
        Me.Lin_In_0.Text = 0
        Me.Lin_In_1.Text = 10
        Me.Lin_Out_0.Text = 0
        ' The top output always copies TextBox2, so changing TextBox2 later does not update this
        ' curve.
        Me.Lin_Out_1.Text = Me.TextBox2.Text
    End Sub

    ''' <summary>
    ''' Fills in a two-point curve with input -10 to 10 in the voltage mode, and output 0 up to the
    ''' value in TextBox2.
    ''' </summary>
    Private Sub Preset2_Click(sender As Object, e As EventArgs)
        RadioButton14.Checked = True
        TabControl1.SelectTab(4)                                      'Pressure Linearization Page is 4.
        Me.TrackBar10.Value = 2
        UpdateSTrack_ScaleValues()
        Me.Lin_In_0.Text = -10
        Me.Lin_In_1.Text = 10
        Me.Lin_Out_0.Text = 0
        Me.Lin_Out_1.Text = Me.TextBox2.Text
    End Sub

    ''' <summary>
    ''' Fills in a two-point curve with input 4 to 20 in the current mode (RadioButton13), and
    ''' output 0 up to the value in TextBox2.
    ''' </summary>
    Private Sub Preset3_Click(sender As Object, e As EventArgs)
        RadioButton13.Checked = True
        TabControl1.SelectTab(4)
        Me.TrackBar10.Value = 2
        UpdateSTrack_ScaleValues()
        Me.Lin_In_0.Text = 4
        Me.Lin_In_1.Text = 20
        Me.Lin_Out_0.Text = 0
        Me.Lin_Out_1.Text = Me.TextBox2.Text
    End Sub

    ''' <summary>
    ''' Fills in a two-point curve with input 10 to 50 in the current mode, and output 0 up to the
    ''' value in TextBox2.
    ''' </summary>
    Private Sub Preset4_Click(sender As Object, e As EventArgs)
        RadioButton13.Checked = True
        TabControl1.SelectTab(4)
        Me.TrackBar10.Value = 2
        UpdateSTrack_ScaleValues()
        Me.Lin_In_0.Text = 10
        Me.Lin_In_1.Text = 50
        Me.Lin_Out_0.Text = 0
        Me.Lin_Out_1.Text = Me.TextBox2.Text
    End Sub

    Private Sub RB_GPM_CheckedChanged(sender As Object, e As EventArgs) Handles RB_GPM.CheckedChanged
        Label59.Text = "US Gallons"
        ' Clears the "3" that cubic metres uses, so it does not stay beside this unit.
        Label6.Text = ""
    End Sub

    Private Sub RB_LPM_CheckedChanged(sender As Object, e As EventArgs) Handles RB_LPM.CheckedChanged
        Label59.Text = "Litres"
        Label6.Text = ""
    End Sub

    Private Sub RB_M3PH_CheckedChanged(sender As Object, e As EventArgs) Handles RB_M3PH.CheckedChanged
        ' Label6 carries the "3" shown with "M" for cubic metres. The other units clear it.
        Label59.Text = "M"
        Label6.Text = "3"
    End Sub
    ' Label 7 Click Event Handler has been updated with RB_M3PH. 
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        RB_M3PH.Checked = True
    End Sub

    'Once the customer switches between radio buttons, the dampening text will change as well.
    Private Sub RadioButton14_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton14.CheckedChanged, RadioButton13.CheckedChanged
        ' Both buttons call this handler, so one switch runs it twice. Each branch changes only
        ' the other mode's text, so running it again does nothing more.
        If RadioButton14.Checked Then
            ' RTrim lets trailing spaces still match. Any text other than these two is left
            ' unchanged.
            If RTrim(TextDef.Text) = "I  %" Then
                TextDef.Text = "V  %"
            End If
        End If
        If RadioButton13.Checked Then
            If RTrim(TextDef.Text) = "V  %" Then
                TextDef.Text = "I  %"
            End If
        End If
    End Sub


#End Region

#Region "Identify"
    ''' <summary>
    ''' Toggles between the two modes. Entering admin mode needs the password. Leaving it does not.
    ''' </summary>
    Private Sub AdministratorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdministratorToolStripMenuItem.Click
        Dim CheckPass As String
        If Not BrandAdmin Then
            CheckPass = InputBox("Configuration Access Password", "Configuration")
            ' A wrong entry leaves both the mode and the saved setting unchanged.
            If CheckPass = "ADMIN-PASSWORD-PLACEHOLDER" Then
                BrandAdmin = True
                ' Saved with SaveSetting so the chosen mode is still there at the next start.
                SaveSetting("DeviceSelector", "Brand", "Admin", True)
                ShowAdminWindows()
            End If
        Else
            BrandAdmin = False
            SaveSetting("DeviceSelector", "Brand", "Admin", False)
            ShowUserWindows()
        End If
    End Sub

    Private Sub ShowAdminWindows()
        ' The InitialMode layout is the same in both modes and also removes TabPage5.
        If InitialMode Then
            TabControl1.TabPages.Remove(TabPage5)
            Label2.Visible = False
            GroupBox1.Visible = False
            Label3.Visible = False
            GroupBox2.Visible = False
            Label15.Visible = False
            GroupBox6.Visible = False
            GroupBox11.Visible = False
            Label73.Visible = False
            GroupBox20.Visible = False

            GroupBox19.Left = 24
            GroupBox19.Top = 63
            Label85.Left = 20
            Label85.Top = 40
            Label61.Left = 20
            Label61.Top = 165
            GroupBox17.Left = 24
            GroupBox17.Top = 187
            TabControl1.Left = 250
            TabControl1.Top = 27
        Else
            ' This expects TabPage1, 3 and 4 to be absent, as ShowUserWindows leaves them.
            ' Inserting at 0 first makes indexes 2 and 3 land after the page that stays.
            TabControl1.TabPages.Insert(0, TabPage1)
            TabControl1.TabPages.Insert(2, TabPage3)
            TabControl1.TabPages.Insert(3, TabPage4)
        End If
        ' Each control set here is also set in ShowUserWindows, so switching either way leaves a
        ' consistent layout.
        AdministratorToolStripMenuItem.Checked = True
        CheckBox6.Visible = True
        Panel13.Visible = True
        CheckBox4.Visible = True
        TextOp2.Visible = True
        TextOp2But.Visible = True
        Label33.Visible = True
        Label34.Visible = True
        GroupBox12.Visible = True
        GroupBox10.Left = 6
        GroupBox10.Top = 164
        Label32.Left = 216
        Label32.Top = 26

        Panel2.Width = 421
        Panel2.Height = 461
        TabControl1.Height = 461
        CheckBox5.Top = 77
        Panel1.Top = 102
        Panel12.Top = 77
        ' The admin view is 553 high against 420 in the user view, to fit the extra controls and
        ' the taller TabControl.
        Me.Width = 650
        Me.Height = 553
    End Sub

    Private Sub ShowUserWindows()
        If InitialMode Then
            TabControl1.TabPages.Remove(TabPage5)
            Label2.Visible = False
            GroupBox1.Visible = False
            Label3.Visible = False
            GroupBox2.Visible = False
            Label15.Visible = False
            GroupBox6.Visible = False
            GroupBox11.Visible = False
            Label73.Visible = False
            GroupBox20.Visible = False

            GroupBox19.Left = 24
            GroupBox19.Top = 63
            Label85.Left = 20
            Label85.Top = 40
            Label61.Left = 20
            Label61.Top = 165
            GroupBox17.Left = 24
            GroupBox17.Top = 187
            TabControl1.Left = 250
            TabControl1.Top = 27
        End If
        ' Removes the admin pages in the order opposite to how ShowAdminWindows inserts them.
        TabControl1.TabPages.Remove(TabPage4)
        TabControl1.TabPages.Remove(TabPage3)
        TabControl1.TabPages.Remove(TabPage1)
        AdministratorToolStripMenuItem.Checked = False
        CheckBox6.Visible = False
        Panel13.Visible = False
        CheckBox4.Visible = False
        TextOp2.Visible = False
        TextOp2But.Visible = False
        Label33.Visible = False
        Label34.Visible = False
        GroupBox12.Visible = False
        GroupBox10.Left = 6
        GroupBox10.Top = 26
        Label32.Left = 9
        Label32.Top = 10

        ' Panel2 narrows from 421 to 250 here, in step with the hidden admin controls.
        Panel2.Width = 250
        Panel2.Height = 461
        TabControl1.Height = 320
        CheckBox5.Top = 22
        Panel1.Top = 47
        Panel12.Top = 19
        Me.Width = 650
        Me.Height = 420
    End Sub

#End Region


End Class
