''' <summary>
''' Checks a remote update location for newer firmware and software, downloads them into the
''' application folder and its Updates subfolder, and then deletes revisions that have been
''' superseded. Update_AllDownloadedSoftware drives the whole run. It fetches APM.dat and
''' DevSel.dat, cuts each fixed-width APM.dat line apart with ApmDatSplit, and lets
''' ProcessApmDatLine queue missing firmware in AutoUpdate.ListBox1 and missing software in
''' AutoUpdate.ListBox2. ProcessUpdateListBoxes downloads every queued row, TidyUpFileSystem
''' rebuilds both list boxes from the files on disk to prune old revisions, and a downloaded
''' DeviceSelectorNew.exe is then launched. The two list boxes are the state these steps share, and
''' every helper reports failure as returned text prefixed with its own name and a line feed, with
''' an empty string meaning success.
''' </summary>
Module Subs

#Region "Main Update Functions"

    ''' <summary>
    ''' Returns the first error text met, or otherwise "True" or "False" for whether anything was
    ''' queued for download. When the registry setting is "Enabled", every APM.dat line is processed
    ''' whatever its brand. Otherwise only lines whose description starts with BrandProdCodeName are
    ''' processed, and when AllUpdates is False those lines first pass through CheckForExistingRevs,
    ''' so a product with nothing of it on disk is not downloaded.
    ''' </summary>
    Public Function Update_AllDownloadedSoftware(ByVal AllUpdates As Boolean) As String

        Update_AllDownloadedSoftware = ""
        Dim ErrMsg As String = ""
        Dim LocationF As String = ""
        Dim LocationFW As String = ""
        Dim Description As String = ""
        Dim ApmDat_Dnld_Fware As String = ""
        Dim ApmDat_Dnld_Sware As String = ""
        Dim ApmDat_Demo As String = ""
        Dim Change As Boolean = False

        ' Disable main user interface
        Form1.Enabled = False

        ' Download APM.dat file
        ErrMsg = Download_APM_dat_File(Form1.ApmUpdateLocationPublic)
        ' DevSel.dat is fetched only if APM.dat succeeded, and any error skips every later stage,
        ' but the update window is still closed below.
        If ErrMsg = "" Then
            ' Download DevSel.dat file
            ErrMsg = Download_DevSel_dat_File(Form1.ApmUpdateLocationPublic)
        End If

        If ErrMsg = "" Then
            ' Initialize ListBoxes
            AutoUpdate.ListBox1.Items.Clear()
            AutoUpdate.ListBox2.Items.Clear()
            Using myStream As New System.IO.StreamReader(Form1.MyApplicationPath & "\Updates\APM.dat")

                ' Throw away header line
                myStream.ReadLine()

                LocationFW = myStream.ReadLine()
                ' ReadLine returns Nothing at end of file, and Nothing equals "" in a VB string
                ' comparison, so either end of file or a blank line stops the loop.
                Do Until LocationFW = ""
                    ' LocationFW is the source line and also an output; because the source is
                    ' passed ByVal, the split overwrites LocationFW with the software field only
                    ' after reading it. LocationF receives the firmware field.
                    Call ApmDatSplit(LocationFW, LocationF, LocationFW, Description, ApmDat_Dnld_Fware, ApmDat_Dnld_Sware, ApmDat_Demo)

                    ' If software is a demo, write a demo marker file
                    If ApmDat_Dnld_Sware = "Y" And (ApmDat_Demo = "Y" Or ApmDat_Demo = " ") Then
                        ' The demo column becomes a space whenever the line is shorter than 54
                        ' characters, because ApmDatSplit pads it, so short lines with a software
                        ' flag of "Y" also get a marker. The folder check stops the marker name
                        ' from resolving outside the application folder.
                        If IsInsideFolder(Form1.MyApplicationPath, Form1.MyApplicationPath & "\" & LocationFW & ".Dem") Then
                            My.Computer.FileSystem.WriteAllText(Form1.MyApplicationPath & "\" & LocationFW & ".Dem", "", False)
                        End If
                    End If

                    ' GetSetting returns "Disabled" when the registry value is missing, which
                    ' selects the brand-filtered branch.
                    If GetSetting("DeviceSelector", "Program", "Code", "Disabled") = "Enabled" Then
                        Call ProcessApmDatLine(LocationF, LocationFW, Description, ApmDat_Dnld_Fware, ApmDat_Dnld_Sware)
                    Else
                        If Mid$(Description, 1, Len(Form1.BrandProdCodeName)) = Form1.BrandProdCodeName Then
                            ' Look for existing revisions of this software
                            If AllUpdates = False Then Call CheckForExistingRevs(LocationF, LocationFW, ApmDat_Dnld_Fware, ApmDat_Dnld_Sware)

                            Call ProcessApmDatLine(LocationF, LocationFW, Description, ApmDat_Dnld_Fware, ApmDat_Dnld_Sware)
                        End If
                    End If

                    ' The next line is read only after the current one is handled, so the loop
                    ' condition sees a fresh value on each pass.
                    LocationFW = myStream.ReadLine()
                Loop

            End Using
        End If

        If ErrMsg = "" Then
            ' Read the version of the latest configurator file
            Using myStream As New System.IO.StreamReader(Form1.MyApplicationPath & "\Updates\DevSel.dat")

                ' The first line of DevSel.dat holds the latest configurator version, and it is
                ' compared with this program's own ProductVersion.
                LocationFW = myStream.ReadLine()
                If IsNewerVersion(LocationFW, System.Windows.Forms.Application.ProductVersion) Then
                    ' ProcessUpdateListBoxes recognises this exact text and calls
                    ' UpdateDeviceSelector instead of downloading a software file.
                    AutoUpdate.ListBox2.Items.Add(Form1.BrandProdFamilyName & " Configurator")
                End If

            End Using
        End If

        ' Check if any downloads are available
        If ErrMsg = "" AndAlso ((AutoUpdate.ListBox1.Items.Count > 0) Or (AutoUpdate.ListBox2.Items.Count > 0)) Then
            ' Change is set even if the download fails, but the error text then takes precedence
            ' in the return value.
            ErrMsg = ProcessUpdateListBoxes()
            Change = True
        End If

        ' Tidy up file system
        If ErrMsg = "" Then
            ' Tidying runs even when nothing was downloaded, so old revisions already on disk are
            ' pruned on every successful check.
            ErrMsg = TidyUpFileSystem()
        End If

        ' Launch new version of DeviceSelector
        If ErrMsg = "" Then
            ' DeviceSelectorNew.exe exists only if UpdateDeviceSelector stored it, either in this
            ' run or an earlier one. If it is there, Shell starts it and End stops this process at
            ' once, so the function never returns.
            If Dir$(Form1.MyApplicationPath & "\DeviceSelectorNew.exe") <> "" Then
                Call Shell(Form1.MyApplicationPath & "\DeviceSelectorNew.exe", AppWinStyle.NormalFocus)
                End
            End If
        End If

        ' Close update window
        AutoUpdate.Hide()
        AutoUpdate.Close()

        If ErrMsg <> "" Then
            Update_AllDownloadedSoftware = ErrMsg
        Else
            Update_AllDownloadedSoftware = Change.ToString
        End If

    End Function

    ''' <summary>
    ''' The parameters are untyped, so they are Object, and ByRef writes the pieces back to the
    ''' caller. Padding to 54 characters guarantees every Mid$ finds its column. The layout is:
    ''' columns 1 to 13 firmware, 15 to 30 software, 32 to 51 description, 52 firmware flag, 53
    ''' software flag and 54 demo flag, while columns 14 and 31 are skipped. A 40-character line
    ''' yields all three flags as spaces, so nothing is downloaded for it.
    ''' </summary>
    Private Sub ApmDatSplit(ByVal Source, ByRef Apm_Firmware, ByRef Apm_Software, ByRef Apm_Description, ByRef Apm_Dnld_Fware, ByRef Apm_Dnld_Sware, ByRef Apm_Demo)
        Source = Mid$(Source + Space(54), 1, 54)
        Apm_Firmware = Mid$(Source, 1, 13)
        Apm_Software = Mid$(Source, 15, 16)
        Apm_Description = Mid$(Source, 32, 20)
        Apm_Dnld_Fware = Mid$(Source, 52, 1)
        Apm_Dnld_Sware = Mid$(Source, 53, 1)
        Apm_Demo = Mid$(Source, 54, 1)
    End Sub

    ''' <summary>
    ''' Compares the two strings as numeric versions when both parse. For example, "1.2.10" against
    ''' "1.2.9" is True, whereas the plain string comparison used as the fallback would give False,
    ''' because "1" sorts below "9".
    ''' </summary>
    Friend Function IsNewerVersion(ByVal Latest As String, ByVal Current As String) As Boolean
        Dim LatestVer As Version = Nothing
        Dim CurrentVer As Version = Nothing
        If Version.TryParse(Trim(Latest), LatestVer) AndAlso Version.TryParse(Trim(Current), CurrentVer) Then
            Return LatestVer > CurrentVer
        End If
        Return Latest > Current
    End Function

    ''' <summary>
    ''' A firmware field is an 11-character identifier plus a 2-character revision, and a software
    ''' field is a 14-character identifier plus a 2-character revision. A flag stays "Y" only if
    ''' some revision of that identifier, or a matching .con file, is already on disk; otherwise it
    ''' becomes "N" in the caller. The function returns text only when an exception occurs.
    ''' </summary>
    Private Function CheckForExistingRevs(ByVal Apm_Firmware, ByVal Apm_Software, ByRef Apm_Dnld_Fware, ByRef Apm_Dnld_Sware) As String

        CheckForExistingRevs = ""
        Dim ErrStr As String = "CheckForExistingRevs" & vbLf
        Dim Identifier As String
        Dim Firmware As String
        Dim Software As String

        Try

            ' Check if firmware needs to be updated
            If Apm_Dnld_Fware = "Y" Then
                Identifier = Mid$(Apm_Firmware, 1, 11)
                Firmware = Mid$(Apm_Firmware, 12, 2)
                ' For firmware "012345-01-R07", this searches Updates for "012345-01-R??.enc",
                ' then falls back to "012345-01.con", which uses the first 9 characters.
                If Dir$(Form1.MyApplicationPath & "\Updates\" & Identifier & "??.enc") = "" Then
                    If Dir$(Form1.MyApplicationPath & "\Updates\" & Mid$(Identifier, 1, 9) & ".con") = "" Then
                        Apm_Dnld_Fware = "N"
                    End If
                End If
            End If

            ' Check if software needs to be updated
            If Apm_Dnld_Sware = "Y" Then
                Identifier = Mid$(Apm_Software, 1, 14)
                Software = Mid$(Apm_Software, 15, 2)
                ' For software "012345-01-R07-03", the identifier is "012345-01-R07-", so the
                ' search is for "012345-01-R07-??.exe" in the application folder, with
                ' "012345-01-R07.con" as the fallback.
                If Dir$(Form1.MyApplicationPath & "\" & Identifier & "??.exe") = "" Then
                    If Dir$(Form1.MyApplicationPath & "\" & Mid$(Identifier, 1, 13) & ".con") = "" Then
                        Apm_Dnld_Sware = "N"
                    End If
                End If
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

    End Function

    ''' <summary>
    ''' Queues an item only if no local revision sorts at or above the offered one and the item is
    ''' not already in its list box. Each entry puts the name first and the description from column
    ''' 20 onward: firmware (13 characters) gets 6 spaces and software (16 characters) gets 3, and
    ''' ProcessUpdateListBoxes depends on that layout.
    ''' </summary>
    Private Function ProcessApmDatLine(ByVal Apm_Firmware, ByVal Apm_Software, ByVal Apm_Description, ByVal Apm_Dnld_Fware, ByVal Apm_Dnld_Sware) As String

        ProcessApmDatLine = ""
        Dim ErrStr As String = "ProcessApmDatLine" & vbLf
        Dim EntryExists As Boolean
        Dim EntryCount As Int16
        Dim Filename As String

        Try

            ' Check if firmware needs to be updated
            If Apm_Dnld_Fware = "Y" Then
                EntryExists = False
                Filename = Dir$(Form1.MyApplicationPath & "\Updates\" & Mid$(Apm_Firmware, 1, 11) & "??.enc")
                ' Dir$() with no argument continues the enumeration started above, and the loop
                ' stops early once a match is found.
                Do Until Filename = "" Or EntryExists
                    ' This is a string comparison. A local "012345-01-R08.enc" is greater than or
                    ' equal to "012345-01-R07.enc", so nothing is queued, whereas if only R06 is
                    ' present, R07 is queued.
                    If Filename >= (Apm_Firmware + ".enc") Then EntryExists = True
                    Filename = Dir$()
                Loop
                If Not EntryExists Then
                    ' Check listbox to see if it is already listed
                    If AutoUpdate.ListBox1.Items.Count > 0 Then
                        For EntryCount = 0 To AutoUpdate.ListBox1.Items.Count - 1
                            ' This prefix match catches repeated APM.dat lines that offer the same
                            ' firmware.
                            If Apm_Firmware = Mid$(AutoUpdate.ListBox1.Items.Item(EntryCount), 1, Len(Apm_Firmware)) Then
                                EntryExists = True
                            End If
                        Next
                    End If
                    If EntryExists = False Then
                        AutoUpdate.ListBox1.Items.Add(Apm_Firmware + "      " + Apm_Description)
                    End If
                End If
            End If

            ' Check if software needs to be updated
            If Apm_Dnld_Sware = "Y" Then
                EntryExists = False
                Filename = Dir$(Form1.MyApplicationPath & "\" & Mid$(Apm_Software, 1, 14) & "??.exe")
                Do Until Filename = "" Or EntryExists
                    ' As with firmware, any local .exe whose name sorts at or above the offered
                    ' name counts as already installed.
                    If Filename >= (Apm_Software + ".exe") Then EntryExists = True
                    Filename = Dir$()
                Loop
                If Not EntryExists Then
                    ' Check listbox to see if it is already listed
                    If AutoUpdate.ListBox2.Items.Count > 0 Then
                        For EntryCount = 0 To AutoUpdate.ListBox2.Items.Count - 1
                            If Apm_Software = Mid$(AutoUpdate.ListBox2.Items.Item(EntryCount), 1, Len(Apm_Software)) Then
                                EntryExists = True
                            End If
                        Next
                    End If
                    If EntryExists = False Then
                        AutoUpdate.ListBox2.Items.Add(Apm_Software + "   " + Apm_Description)
                    End If
                End If
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

    End Function

    ''' <summary>
    ''' Shows the AutoUpdate window and walks each list box, selecting the current row as visible
    ''' progress. For each row it downloads the item, deletes the product's .con file and appends
    ''' "Done" to the row. The first failure returns immediately with the window still shown, which
    ''' is why the caller hides it too; on success the window is hidden here.
    ''' </summary>
    Private Function ProcessUpdateListBoxes() As String

        ProcessUpdateListBoxes = ""
        Dim ErrStr As String = "ProcessUpdateListBoxes" & vbLf
        Dim ErrMsg As String
        Dim ListBoxCount As Int16
        Dim Firmware As String = ""
        Dim Software As String = ""
        Dim Description As String = ""

        Try
            AutoUpdate.Show()
            AutoUpdate.Focus()
            AutoUpdate.BringToFront()
            AutoUpdate.Refresh()

            ' Process listbox for firmware files
            If AutoUpdate.ListBox1.Items.Count > 0 Then

                For ListBoxCount = 0 To AutoUpdate.ListBox1.Items.Count - 1
                    AutoUpdate.ListBox1.SelectedIndex = ListBoxCount
                    AutoUpdate.ListBox1.Refresh()
                    AutoUpdate.Refresh()
                    ' Both column offsets follow the entry layout written by ProcessApmDatLine:
                    ' the firmware name is the first 13 characters and the description starts at
                    ' column 20.
                    Firmware = Mid$(AutoUpdate.ListBox1.Items.Item(ListBoxCount), 1, 13)
                    Description = Mid$(AutoUpdate.ListBox1.Items.Item(ListBoxCount), 20)

                    ' Download firmware files
                    ErrMsg = Download_Firmware_File(Form1.ApmUpdateLocationPublic, Firmware, Description)
                    If ErrMsg <> "" Then
                        Return ErrStr & ErrMsg
                    End If

                    ' CheckForExistingRevs treats a .con file named after the first 9 characters
                    ' as a reason to fetch this firmware; it is deleted once the download
                    ' succeeds, and a Kill failure ends the run.
                    While Dir$(Form1.MyApplicationPath & "\Updates\" & Mid$(Firmware, 1, 9) & ".con") <> ""
                        Try
                            Kill(Form1.MyApplicationPath & "\Updates\" & Mid$(Firmware, 1, 9) & ".con")
                        Catch ex As Exception
                            Return _
                              ErrStr & ex.Message
                        End Try
                    End While

                    ' The appended text only shows progress; TidyUpFileSystem clears both boxes
                    ' before it reads them again.
                    AutoUpdate.ListBox1.Items.Item(ListBoxCount) = AutoUpdate.ListBox1.Items.Item(ListBoxCount) + "Done"
                    AutoUpdate.ListBox1.Refresh()
                    AutoUpdate.Refresh()
                Next
                AutoUpdate.ListBox1.SelectedIndex = -1
            End If

            ' Process listbox for software files
            If AutoUpdate.ListBox2.Items.Count > 0 Then

                For ListBoxCount = 0 To AutoUpdate.ListBox2.Items.Count - 1
                    AutoUpdate.ListBox2.SelectedIndex = ListBoxCount
                    AutoUpdate.ListBox2.Refresh()
                    AutoUpdate.Refresh()
                    Software = AutoUpdate.ListBox2.Items.Item(ListBoxCount)

                    If Software = (Form1.BrandProdFamilyName & " Configurator") Then

                        ' Update DeviceSelector
                        ErrMsg = UpdateDeviceSelector()
                        If ErrMsg <> "" Then
                            Return ErrStr & ErrMsg
                        End If

                        AutoUpdate.ListBox2.Items.Item(ListBoxCount) = AutoUpdate.ListBox2.Items.Item(ListBoxCount) + "       Done"

                    Else

                        ' The software name is the first 16 characters, and the description again
                        ' starts at column 20.
                        Software = Mid$(AutoUpdate.ListBox2.Items.Item(ListBoxCount), 1, 16)
                        Description = Mid$(AutoUpdate.ListBox2.Items.Item(ListBoxCount), 20)

                        ' Download software files
                        ErrMsg = Download_Software_File(Form1.ApmUpdateLocationPublic, Software, Description)
                        If ErrMsg <> "" Then
                            Return ErrStr & ErrMsg
                        End If

                        ' This is the software counterpart of the .con removal above, keyed on the
                        ' first 13 characters.
                        While Dir$(Form1.MyApplicationPath & "\" & Mid$(Software, 1, 13) & ".con") <> ""
                            Try
                                Kill(Form1.MyApplicationPath & "\" & Mid$(Software, 1, 13) & ".con")
                            Catch ex As Exception
                                Return _
                                  ErrStr & ex.Message
                            End Try
                        End While

                        AutoUpdate.ListBox2.Items.Item(ListBoxCount) = AutoUpdate.ListBox2.Items.Item(ListBoxCount) + "Done"

                    End If
                    AutoUpdate.ListBox2.Refresh()
                    AutoUpdate.Refresh()
                Next
                AutoUpdate.ListBox2.SelectedIndex = -1
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

        AutoUpdate.Hide()
        Return ""

    End Function

    ''' <summary>
    ''' Clears both list boxes and refills them with the base names of the firmware .enc files in
    ''' Updates and the software .exe files in the application folder that match fixed patterns. It
    ''' then deletes every entry whose next neighbour shares its identifier. That pass relies on
    ''' entries of one identifier being adjacent, with the lower revision first.
    ''' </summary>
    Private Function TidyUpFileSystem() As String

        TidyUpFileSystem = ""
        Dim ErrStr As String = "TidyUpFileSystem" & vbLf
        Dim EntryExists As Boolean
        Dim EntryCount As Int16
        Dim Filename As String
        Dim Item1 As String
        Dim Item2 As String

        Try

            ' Clear listboxes
            AutoUpdate.ListBox1.Items.Clear()
            AutoUpdate.ListBox2.Items.Clear()


            ' Look for firmware download files and put in listbox
            Filename = Dir$(Form1.MyApplicationPath & "\Updates\0?????-??-R??.enc")
            Do Until Filename = ""
                EntryExists = False

                ' Check listbox to see if it is already listed
                If AutoUpdate.ListBox1.Items.Count > 0 Then
                    For EntryCount = 0 To AutoUpdate.ListBox1.Items.Count - 1
                        If (Mid$(Filename, 1, 13) = AutoUpdate.ListBox1.Items.Item(EntryCount)) Then
                            EntryExists = True
                        End If
                    Next
                End If

                ' If not there, put it there
                If Not EntryExists Then
                    AutoUpdate.ListBox1.Items.Add(Mid$(Filename, 1, 13))
                End If

                Filename = Dir$()
            Loop

            ' Look for software download files and put in listbox
            Filename = Dir$(Form1.MyApplicationPath & "\0?????-??-R??-??.exe")
            Do Until Filename = ""
                EntryExists = False

                ' Check listbox to see if it is already listed
                If AutoUpdate.ListBox2.Items.Count > 0 Then
                    For EntryCount = 0 To AutoUpdate.ListBox2.Items.Count - 1
                        If (Mid$(Filename, 1, 16) = AutoUpdate.ListBox2.Items.Item(EntryCount)) Then
                            EntryExists = True
                        End If
                    Next
                End If

                ' If not there, put it there
                If Not EntryExists Then
                    AutoUpdate.ListBox2.Items.Add(Mid$(Filename, 1, 16))
                End If

                Filename = Dir$()
            Loop

            ' Remove older firmware revisions
            If AutoUpdate.ListBox1.Items.Count > 1 Then
                ' Walking backward from the second-to-last entry means that RemoveAt never shifts
                ' an entry not yet visited. For example, with R05, R06 and R07 of one identifier,
                ' R06 is removed first and then R05, leaving only R07.
                For EntryCount = AutoUpdate.ListBox1.Items.Count - 2 To 0 Step -1
                    Item1 = AutoUpdate.ListBox1.Items.Item(EntryCount)
                    Item2 = AutoUpdate.ListBox1.Items.Item(EntryCount + 1)
                    If Mid$(Item1, 1, 11) = Mid$(Item2, 1, 11) Then
                        ' The ".*" wildcard removes every file with this base name, such as the
                        ' .enc and its .txt description.
                        Kill(Form1.MyApplicationPath & "\Updates\" & Item1 & ".*")
                        AutoUpdate.ListBox1.Items.RemoveAt(EntryCount)
                    End If
                Next
            End If

            ' Remove older software revisions
            If AutoUpdate.ListBox2.Items.Count > 1 Then
                For EntryCount = AutoUpdate.ListBox2.Items.Count - 2 To 0 Step -1
                    Item1 = AutoUpdate.ListBox2.Items.Item(EntryCount)
                    Item2 = AutoUpdate.ListBox2.Items.Item(EntryCount + 1)
                    ' The 14-character identifier includes the dash after the firmware revision,
                    ' so only the final two characters, the revision, may differ.
                    If Mid$(Item1, 1, 14) = Mid$(Item2, 1, 14) Then
                        Kill(Form1.MyApplicationPath & "\" & Item1 & ".*")
                        AutoUpdate.ListBox2.Items.RemoveAt(EntryCount)
                    End If
                Next
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

    End Function


#End Region

#Region "Download Update Functions"

    ''' <summary>
    ''' Calls KillDeviceSelectorNew before overwriting DeviceSelectorNew.exe with DeviceSelector.exe
    ''' fetched from the update location. Update_AllDownloadedSoftware launches that file
    ''' afterwards. Errors nest their prefixes, for example "UpdateDeviceSelector", a line feed,
    ''' "Download_Internet_File_To_Buffer", a line feed, and then the message.
    ''' </summary>
    Public Function UpdateDeviceSelector() As String

        UpdateDeviceSelector = ""
        Dim ErrStr As String = "UpdateDeviceSelector" & vbLf
        Dim ErrMsg As String = ""
        Dim DevSelData As Byte() = Nothing

        ' Kill DeviceSelectorNew running on the system
        ErrMsg = KillDeviceSelectorNew()
        If ErrMsg <> "" Then
            Return ErrStr & ErrMsg
        End If

        ' The location is joined directly to the file name, so ApmUpdateLocationPublic must
        ' already end with the separator the address needs; the same holds for every download
        ' below.
        ErrMsg = Download_Internet_File_To_Buffer(Form1.ApmUpdateLocationPublic & "DeviceSelector.exe", DevSelData)
        If ErrMsg <> "" Then
            Return ErrStr & ErrMsg
        End If

        ErrMsg = Store_Buffer_As_File(DevSelData, Form1.MyApplicationPath & "\DeviceSelectorNew.exe")
        If ErrMsg <> "" Then
            Return ErrStr & ErrMsg
        End If

        Return ""

    End Function

    ''' <summary>
    ''' Downloads "&lt;Software&gt;.enc", and the value returned by Info_Apm.DecodeByteArray becomes
    ''' the name under which the buffer is stored in the application folder, next to a
    ''' "&lt;Software&gt;.txt" that holds the description. Both names are checked before anything is
    ''' written.
    ''' </summary>
    Public Function Download_Software_File(ByVal Location As String, ByVal Software As String, ByVal Description As String) As String

        Download_Software_File = ""
        Dim ErrStr As String = "Download_Software_File" & vbLf
        Dim ErrMsg As String = ""
        Dim EncData As Byte() = Nothing
        Dim Filename As String

        Try

            ' Download encrypted software file
            ErrMsg = Download_Internet_File_To_Buffer(Location & Software & ".enc", EncData)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

            ' Decode software file and get its filename
            Filename = Info_Apm.DecodeByteArray(EncData)

            ' A name such as "..\x.exe" resolves outside the application folder, so it is rejected
            ' here.
            If Not IsInsideFolder(Form1.MyApplicationPath, Form1.MyApplicationPath & "\" & Filename) OrElse
               Not IsInsideFolder(Form1.MyApplicationPath, Form1.MyApplicationPath & "\" & Software & ".txt") Then
                Return ErrStr & "Invalid file name: " & Filename
            End If

            ' Store software file
            ErrMsg = Store_Buffer_As_File(EncData, Form1.MyApplicationPath & "\" & Filename)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

            ' Store software information file
            ErrMsg = Store_String_To_File(Form1.MyApplicationPath & "\" & Software & ".txt", Description)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Checks the target name before downloading, then stores the .enc and a matching .txt
    ''' description in Updates. TidyUpFileSystem later removes both together through its ".*"
    ''' wildcard.
    ''' </summary>
    Public Function Download_Firmware_File(ByVal Location As String, ByVal Firmware As String, ByVal Description As String) As String

        Download_Firmware_File = ""
        Dim ErrStr As String = "Download_Firmware_File" & vbLf
        Dim ErrMsg As String = ""
        Dim EncData As Byte() = Nothing

        Try

            If Not IsInsideFolder(Form1.MyApplicationPath & "\Updates", Form1.MyApplicationPath & "\Updates\" & Firmware & ".enc") Then
                Return ErrStr & "Invalid file name: " & Firmware
            End If

            ' Download encrypted firmware file
            ErrMsg = Download_Internet_File_To_Buffer(Location & Firmware & ".enc", EncData)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

            ' Store firmware file
            ErrMsg = Store_Buffer_As_File(EncData, Form1.MyApplicationPath & "\Updates\" & Firmware & ".enc")
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

            ' Store firmware information file
            ErrMsg = Store_String_To_File(Form1.MyApplicationPath & "\Updates\" & Firmware & ".txt", Description)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Fetches DevSel.dat from the given location and overwrites the copy in Updates that
    ''' Update_AllDownloadedSoftware reads.
    ''' </summary>
    Public Function Download_DevSel_dat_File(ByVal Location As String) As String

        Download_DevSel_dat_File = ""
        Dim ErrStr As String = "Download_DevSel_dat_File" & vbLf
        Dim ErrMsg As String = ""
        Dim DevSelData As Byte() = Nothing

        Try

            ' Download DevSel.dat file
            ErrMsg = Download_Internet_File_To_Buffer(Location & "DevSel.dat", DevSelData)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

            ' Store DevSel.dat file
            ErrMsg = Store_Buffer_As_File(DevSelData, Form1.MyApplicationPath & "\Updates\DevSel.dat")
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

        Return ""

    End Function

    ''' <summary>
    ''' Fetches APM.dat from the given location and overwrites the copy in Updates whose lines drive
    ''' the whole update.
    ''' </summary>
    Public Function Download_APM_dat_File(ByVal Location As String) As String

        Download_APM_dat_File = ""
        Dim ErrStr As String = "Download_APM_dat_File" & vbLf
        Dim ErrMsg As String = ""
        Dim ApmDatData As Byte() = Nothing

        Try

            ' Download APM.dat file
            ErrMsg = Download_Internet_File_To_Buffer(Location & "APM.dat", ApmDatData)
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

            ' Store APM.dat file
            ErrMsg = Store_Buffer_As_File(ApmDatData, Form1.MyApplicationPath & "\Updates\APM.dat")
            If ErrMsg <> "" Then
                Return ErrStr & ErrMsg
            End If

        Catch ex As Exception

            Return ErrStr & ex.Message

        End Try

        Return ""

    End Function
#End Region

#Region "Update Io Functions"

    ''' <summary>
    ''' WebClient.DownloadData reads the whole response into memory. Any exception, such as a
    ''' network failure or an error status, becomes the returned text, and Destination is assigned
    ''' only on success.
    ''' </summary>
    Public Function Download_Internet_File_To_Buffer(ByVal Source As String, ByRef Destination As Byte()) As String

        Dim ErrStr As String = "Download_Internet_File_To_Buffer" & vbLf
        Dim wcDownloadClient As New System.Net.WebClient

        Try

            Destination = wcDownloadClient.DownloadData(Source)

        Catch ex As Exception

            Return _
                ErrStr & ex.Message

        End Try

        Return ""

    End Function

    ''' <summary>
    ''' WriteAllBytes with append False replaces any existing file at Destination.
    ''' </summary>
    Public Function Store_Buffer_As_File(ByVal Source As Byte(), ByVal Destination As String) As String

        Dim ErrStr As String = "Store_Buffer_As_File" & vbLf

        Try

            My.Computer.FileSystem.WriteAllBytes(Destination, Source, False)

        Catch ex As Exception

            Return _
                ErrStr & ex.Message

        End Try

        Return ""

    End Function

    ''' <summary>
    ''' The trailing separator on the base stops "C:\App" from accepting "C:\AppOther\x", and the
    ''' length test rejects the base folder itself. For example, "C:\App\..\x.exe" resolves to
    ''' "C:\x.exe", which does not start with "C:\App\", so the result is False. The comparison
    ''' ignores case.
    ''' </summary>
    Private Function IsInsideFolder(ByVal BaseFolder As String, ByVal FilePath As String) As Boolean
        Dim FullBase As String = System.IO.Path.GetFullPath(BaseFolder & "\")
        Dim FullPath As String = System.IO.Path.GetFullPath(FilePath)
        Return FullPath.StartsWith(FullBase, StringComparison.OrdinalIgnoreCase) AndAlso FullPath.Length > FullBase.Length
    End Function

    ''' <summary>
    ''' WriteAllText with append False replaces the file's contents with Description.
    ''' </summary>
    Public Function Store_String_To_File(ByVal Destination As String, ByVal Description As String) As String

        Dim ErrStr As String = "Store_String_To_File" & vbLf

        Try

            My.Computer.FileSystem.WriteAllText(Destination, Description, False)

        Catch ex As Exception

            Return _
                ErrStr & ex.Message

        End Try

        Return ""

    End Function

#End Region

End Module
