''' <summary>
''' Reprograms a device over USB HID from a firmware file, showing each step in ListBox1 with a Done
''' or Error suffix and advancing ProgressBar1. Install_Firmware loads and decodes the file, asks
''' the device to enter its bootloader and starts Timer1. Timer1_Tick waits for Form1.BootmodeApmHid
''' to be filled and then calls ProgramApm, while Program_BlankFirmware calls ProgramApm directly
''' with forcing on. ProgramApm opens the HID handles, reads the bootloader's region layout and
''' parses myDatabuffer as Intel HEX into RAM images. It then checks the images against the device,
''' erases, writes page by page and resets the device. The finishing paths hide this form, clear
''' Form1.APM_Function's selection and re-enable Form1.
''' </summary>
Public Class UpdateFirmware
    ''' <summary>
    ''' Counts Timer1 ticks spent waiting for bootloader mode; it is reset to 0 before each wait and
    ''' compared with 10 for the timeout.
    ''' </summary>
    Dim BootTimer As Integer
    ''' <summary>
    ''' Raw bytes of the firmware file, filled by both entry methods and later read by ProgramApm as
    ''' Intel HEX text, so it must be loaded before ProgramApm runs.
    ''' </summary>
    Dim myDatabuffer() As Byte

    ''' <summary>
    ''' Programs through the bootmode HID path already held in Form1.BootmodeApmHid, with no
    ''' bootloader request and no timer wait, and passes Force as True to ProgramApm.
    ''' </summary>
    Public Sub Program_BlankFirmware(Firmware As String)
        Me.Visible = True
        Me.Focus()
        ListBox1.Items.Clear()
        ProgressBar1.Value = 0

        ListAdd("Load Firmware into memory")
        ' The file is Updates\<Firmware>.enc under Form1.MyApplicationPath; an exception from
        ' ReadAllBytes is not caught in this method.
        myDatabuffer = My.Computer.FileSystem.ReadAllBytes(Form1.MyApplicationPath & "\Updates\" & Firmware & ".enc")
        ListDone()

        ListAdd("Decode Firmware")
        ' Only an empty string from DecodeByteArray counts as failure; the returned text is
        ' otherwise unused, and ProgramApm reads myDatabuffer itself.
        If Info_Apm.DecodeByteArray(myDatabuffer) = "" Then
            ListError()
            MsgBox("Error decoding Firmware")
            Me.Visible = False
            Form1.Enabled = True
        Else
            ListDone()
            ' ProgramApm blocks until the session ends; its result only selects the message, and
            ' the cleanup after it runs either way.
            If ProgramApm(True) = True Then
                MsgBox(Form1.BrandProdFamilyName & " reprogrammed sucessfully", MsgBoxStyle.Exclamation)
            Else
                MsgBox(Form1.BrandProdFamilyName & " reprogramming failed", MsgBoxStyle.Exclamation)
            End If
            Me.Visible = False
            Form1.APM_Function.SelectedIndex = -1
            Form1.Enabled = True
            Form1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Starts a programming run for the device at HID path Hid by disabling Form1, loading and
    ''' decoding the firmware and requesting bootloader mode; the rest is handed to Timer1_Tick, so
    ''' this method returns before any programming happens.
    ''' </summary>
    Public Sub Install_Firmware(ByVal Firmware As String, ByVal Hid As String)
        Form1.Enabled = False
        Me.Show()
        Me.Visible = True
        Me.Focus()
        ListBox1.Items.Clear()
        ProgressBar1.Value = 0

        ListAdd("Load Firmware into memory")
        ' Same load and decode as Program_BlankFirmware, but here a decode failure returns early.
        myDatabuffer = My.Computer.FileSystem.ReadAllBytes(Form1.MyApplicationPath & "\Updates\" & Firmware & ".enc")
        ListDone()


        ListAdd("Decode Firmware")
        If Info_Apm.DecodeByteArray(myDatabuffer) = "" Then
            ListError()
            MsgBox("Error decoding Firmware")
            Me.Visible = False
            Form1.Enabled = True
            Form1.Focus()
            ' Leaving before the bootloader request means a file that fails to decode never
            ' reaches the device.
            Exit Sub
        End If
        ListDone()

        ListAdd("Enabling " & Form1.BrandProdFamilyName & " Bootloader")
        ' BootmodeApmHid is cleared before the request because Timer1_Tick treats any non-empty
        ' value as the bootloader having appeared; a value left from an earlier run would skip the
        ' wait.
        Form1.DetectBootmodeApm = True
        Form1.BootmodeApmHid = ""
        BootTimer = 0
        ' BootLoaderTheApm is called before the timer is enabled, so the tick count measures time
        ' from the request onward.
        BootLoaderTheApm(Hid)
        Timer1.Enabled = True


    End Sub


    ''' <summary>
    ''' While BootmodeApmHid stays empty each tick adds one to BootTimer, and the tenth empty tick
    ''' gives up; once it is filled the timer stops and ProgramApm runs with Force False.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Form1.BootmodeApmHid = "" Then
            BootTimer = BootTimer + 1
            ' The count reaches 10 only once because the timer is disabled in the same branch; the
            ' timeout is ten Timer1 intervals.
            If BootTimer = 10 Then
                ' Detection and the timer are stopped before the message box so nothing else runs
                ' while it is open.
                Form1.DetectBootmodeApm = False
                Timer1.Enabled = False
                ListError()
                MsgBox("Bootmode " & Form1.BrandProdFamilyName & " not detected" & vbCr & "Remove power to " & Form1.BrandProdFamilyName & " and unplug USB cable" & vbCr & _
                       "and then reapply power to resume normal functioning", MsgBoxStyle.Exclamation)
                Me.Visible = False
                Form1.Enabled = True
                Form1.Focus()
            End If
        Else
            ' The timer is stopped before ProgramApm because ProgramApm calls Application.DoEvents
            ' through ListDone, which could otherwise deliver another tick and start a second run.
            Timer1.Enabled = False
            Form1.DetectBootmodeApm = False
            ListDone()
            If ProgramApm(False) = True Then
                ' The success message is suppressed when Form1's automatic update option is
                ' checked; failure is always reported.
                If Form1.AutomaticallyUpdateAPMsToolStripMenuItem.Checked = False Then
                    MsgBox(Form1.BrandProdFamilyName & " reprogrammed sucessfully", MsgBoxStyle.Exclamation)
                End If
            Else
                MsgBox(Form1.BrandProdFamilyName & " reprogramming failed", MsgBoxStyle.Exclamation)
            End If
            Me.Visible = False
            ' Info_Apm is hidden as well before control returns to Form1.
            Info_Apm.Visible = False
            Form1.APM_Function.SelectedIndex = -1
            Form1.Focus()
            Form1.Refresh()
            Form1.Update()
            Form1.Show()
            Form1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Runs the whole bootloader session and returns True only if every stage succeeded. HidOK is
    ''' the single success flag: each stage runs only while it is True, so the first failure skips
    ''' the remaining stages and goes on to the power-cycle message and handle cleanup. Force only
    ''' changes the first byte of the opening query.
    ''' </summary>
    Private Function ProgramApm(Force As Boolean) As Boolean
        ' 65 bytes, indices 0 to 64; write requests put a 4-byte address and a count in bytes 0 to
        ' 4 and page data from byte 5.
        Dim Databuffer(64) As Byte
        Dim DatabufferWait() As Byte = Nothing
        Dim HidString As String, TempStr As String, DataStr As String
        Dim MemiSPPageSize As Byte, MemiSPUseWriteMask As Byte
        Dim MemiSPAddress As Integer, MemiSPLength As Integer
        Dim CfgiSPPageSize As Byte, CfgiSPAddress As Integer, CfgiSPLength As Integer, CfgiSPConfigCount As Byte
        Dim BaseAddressType4 As Integer, CfgiSPCfgLength As Integer
        Dim PageAddress As Integer
        Dim BootVer As Byte, BootVersion As Byte
        Dim AddLow As Integer
        Dim BytesTotal As Byte
        Dim LineCount As Byte, LineAddress As Integer, LineType As Byte
        Dim HidOK As Boolean
        Dim CheckSum As Byte
        Dim n As Integer
        Dim MemiSPMemImage() As Byte = Nothing
        Dim CfgiSPMemImage() As Byte = Nothing
        Dim CfgiSPCfgImage() As Byte = Nothing
        Dim MemImageValid As Boolean, CfgImageValid As Boolean, CfgiSPCfgImageValid As Boolean
        Dim HexBaseAddress As Integer
        Dim HexCheckSum As Byte
        Dim k As Byte
        Dim GenIIIPresent As Boolean
        Dim Address As Integer, idx As Integer
        Dim HWWr As Boolean, EmptySent As Boolean
        Dim MCUType As String = ""
        Dim LatchCount As Byte

        ListAdd("Initalize Bootloader Comms")
        HidOK = True
        GenIIIPresent = False
        HexBaseAddress = 0
        MemImageValid = False
        CfgImageValid = False
        CfgiSPCfgImageValid = False

        'Retry if bootmode Apm can be detected
        LatchCount = 5

        ' Up to five attempts to open the HID path and get a reply to the opening query; Loop
        ' While treats LatchCount as a Boolean, so it repeats while it is nonzero, and the first
        ' reply exits early.
        Do
            HidString = Form1.BootmodeApmHid

            'create access to memory
            hidHandle = CreateFile(HidString, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
            Capabilities = GetDeviceCapabilities(hidHandle)
            ' hidHandle is opened with access 0 and serves GetDeviceCapabilities and
            ' HidD_FlushQueue; readHandle is overlapped and writeHandle is not; an invalid handle
            ' clears HidOK and skips the later opens.
            If hidHandle.IsInvalid Then
                HidOK = False
            End If
            If HidOK Then
                readHandle = CreateFile(HidString, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
                If readHandle.IsInvalid Then
                    HidOK = False
                End If
            End If
            If HidOK Then
                writeHandle = CreateFile(HidString, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                If writeHandle.IsInvalid Then
                    HidOK = False
                End If
            End If
            If HidOK = False Then
                ListError()
            Else
                ListDone()
            End If

            'Check if the Devic must be force reprogrammed
            If HidOK Then
                If Force Then
                    ListAdd("Force Bootloader Dynamics")
                    ' Databuffer(0) carries the Force flag, 1 for forced and 0 for a query, sent
                    ' as the one-byte payload of request 2.
                    Databuffer(0) = 1
                Else
                    ListAdd("Query Bootloader Dynamics")
                    Databuffer(0) = 0
                End If
                DatabufferWait = UsbDataIO(2, 1, Databuffer)
            Else
                ' With no usable handles the code jumps to CreateImage with HidOK False, so image
                ' building, programming and reset are skipped and only cleanup runs.
                GoTo CreateImage
            End If

            If DatabufferWait Is Nothing Then
                ListError()
                LatchCount -= 1
                ' A failed attempt advances ProgressBar1 twice (open step and query step), so
                ' subtracting 2 keeps the bar level across retries; after the last attempt it
                ' stays advanced.
                If LatchCount > 0 Then ProgressBar1.Value -= 2
                ' Handles are flushed and closed so the next attempt reopens them from scratch.
                Call HidD_FlushQueue(hidHandle)
                writeHandle.Close()
                readHandle.Close()
                hidHandle.Close()
            Else
                Exit Do
            End If

        Loop While LatchCount

        ' After five failed attempts DatabufferWait is still Nothing.
        If DatabufferWait Is Nothing Then
            HidOK = False
        End If

        LatchCount = 0


        'Get Capability Data
        If HidOK Then
            ' The reply is read at fixed offsets: single bytes at 2, 3, 4 and 13, and four-byte
            ' integers read with BitConverter at 5, 9, 14 and 18.
            MemiSPPageSize = DatabufferWait(2)
            MemiSPUseWriteMask = DatabufferWait(3)
            BootVer = DatabufferWait(4)
            MemiSPAddress = BitConverter.ToInt32(DatabufferWait, 5)
            MemiSPLength = BitConverter.ToInt32(DatabufferWait, 9)
            CfgiSPPageSize = DatabufferWait(13)
            CfgiSPAddress = BitConverter.ToInt32(DatabufferWait, 14)
            CfgiSPLength = BitConverter.ToInt32(DatabufferWait, 18)
            ' A value of 4 at byte 22 means a third region is described: its start and length come
            ' from offsets 23 and 27 and the version byte moves to 31; otherwise byte 22 itself is
            ' the version byte.
            If DatabufferWait(22) = 4 Then
                CfgiSPConfigCount = DatabufferWait(22)
                BaseAddressType4 = BitConverter.ToInt32(DatabufferWait, 23)
                CfgiSPCfgLength = BitConverter.ToInt32(DatabufferWait, 27)
                BootVersion = DatabufferWait(31)
            Else
                BootVersion = DatabufferWait(22)
            End If
            ' The session continues only when the version byte is 255.
            If BootVersion = 255 Then
                ListDone()
            Else
                ListError()
                HidOK = False
            End If
        Else
            ListError()
            HidOK = False
        End If

' Reached either after capability parsing or by the GoTo when the handles failed.
CreateImage:
        If HidOK Then
            ListAdd("Creating Memory Image")
            ' Each image gets two bytes beyond its length and is filled with 255, the value the
            ' programming loops treat as nothing to write, so addresses the HEX file never touches
            ' are skipped later.
            ReDim MemiSPMemImage(MemiSPLength + 1)
            ReDim CfgiSPMemImage(CfgiSPLength + 1)
            ' The third image exists only when CfgiSPConfigCount is 4.
            If CfgiSPConfigCount = 4 Then
                ReDim CfgiSPCfgImage(CfgiSPCfgLength + 1)
            End If
            For n = 0 To MemiSPLength
                MemiSPMemImage(n) = 255
            Next
            For n = 0 To CfgiSPLength
                CfgiSPMemImage(n) = 255
            Next
            If CfgiSPConfigCount = 4 Then
                For n = 0 To CfgiSPCfgLength
                    CfgiSPCfgImage(n) = 255
                Next
            End If

            DataStr = ""
            idx = 0
            ' Intel HEX parser: each record is ':' then hex pairs for count, four-digit address,
            ' type, count data bytes and checksum; any malformed record clears HidOK, which ends
            ' the loop.
            While HidOK And idx < myDatabuffer.Length
                ' CR and LF between records are skipped one byte at a time.
                If myDatabuffer(idx) = 13 Or myDatabuffer(idx) = 10 Then
                    idx = idx + 1
                Else
                    ' 11 characters is the shortest record (colon, 2 count, 4 address, 2 type, 2
                    ' checksum), so fewer bytes left means a truncated file.
                    If idx >= myDatabuffer.Length - 11 Then
                        HidOK = False
                    End If
                    If HidOK And Chr(myDatabuffer(idx)) <> ":" Then
                        HidOK = False
                    End If
                    If HidOK Then
                        'Get the number of data bytes
                        TempStr = Chr(myDatabuffer(idx + 1)) & Chr(myDatabuffer(idx + 2))
                        BytesTotal = Val("&H" & TempStr)
                        'First blush check that there is at least enough bytes et for what should be in the Hex line
                        If (idx + 11 + BytesTotal * 2) > myDatabuffer.Length Then
                            HidOK = False
                        End If
                    End If
                    If HidOK Then
                        'Get the Hex Address
                        TempStr = Chr(myDatabuffer(idx + 3)) & Chr(myDatabuffer(idx + 4)) & Chr(myDatabuffer(idx + 5)) & Chr(myDatabuffer(idx + 6))
                        ' The mask keeps AddLow within 0 to 65535.
                        AddLow = Val("&H00" & TempStr) And &HFFFF
                        'Get the Type
                        TempStr = Chr(myDatabuffer(idx + 7)) & Chr(myDatabuffer(idx + 8))
                        LineType = Val("&H" & TempStr)
                        'now suck in the data IF there are any data bytes
                        DataStr = ""
                        If BytesTotal > 0 Then
                            ' DataStr holds the data as hex text, two characters per byte, taken
                            ' from offset 9.
                            For LineCount = 9 To 8 + (BytesTotal * 2)
                                DataStr = DataStr & Chr(myDatabuffer(idx + LineCount))
                            Next
                        End If
                        'Get the Check Sum byte
                        TempStr = Chr(myDatabuffer(idx + 9 + (BytesTotal * 2))) & Chr(myDatabuffer(idx + 10 + (BytesTotal * 2)))
                        HexCheckSum = Val("&H" & TempStr)

                    End If
                    If HidOK Then
                        'Calculate check sum 
                        CheckSum = 0
                        ' Sums every byte from the count through the last data byte modulo 256 and
                        ' takes the two's complement; for ":0100000008F7", 01+00+00+00+08 = 9 and
                        ' 256 - 9 = 247 = F7, matching the stored checksum.
                        For LineCount = 1 To 7 + (BytesTotal * 2) Step 2
                            TempStr = Chr(myDatabuffer(idx + LineCount)) & Chr(myDatabuffer(idx + LineCount + 1))
                            CheckSum = (CheckSum + Val("&H" & TempStr)) And &HFF
                        Next
                        CheckSum = 256 - CheckSum And &HFF
                        If CheckSum <> HexCheckSum Then
                            HidOK = False
                        End If
                    End If

                    If HidOK Then
                        Select Case LineType
                            Case 0
                                ' A type 0 record's absolute address is the last type 4 base
                                ' shifted up 16 bits plus AddLow; for example base 1 and AddLow
                                ' 2000h give 12000h.
                                LineAddress = (HexBaseAddress << 16) + AddLow
                                'Fill up the Memory image in RAM
                                For LineCount = 0 To BytesTotal - 1
                                    'Get the byte to put into the Memory image
                                    Address = LineAddress + LineCount
                                    ' The data byte at absolute address 10 sets MCUType: 8 gives
                                    ' GenII, anything else GenIV; if no record covers address 10
                                    ' MCUType stays empty and the compatibility check fails.
                                    If Address = 10 Then
                                        TempStr = Mid(DataStr, LineCount * 2 + 1, 2)
                                        If Val("&H" & TempStr) = 8 Then
                                            MCUType = "GenII"
                                        Else
                                            MCUType = "GenIV"
                                        End If
                                    End If
                                    ' A byte is copied into each image whose window holds its
                                    ' address, indexed from that window's start, and marks that
                                    ' image valid; bytes outside all windows are dropped.
                                    If Address >= MemiSPAddress AndAlso Address < (MemiSPAddress + MemiSPLength) Then
                                        TempStr = Mid(DataStr, LineCount * 2 + 1, 2)
                                        MemiSPMemImage(Address - MemiSPAddress) = Val("&H" & TempStr)
                                        MemImageValid = True
                                    End If
                                    If Address >= CfgiSPAddress AndAlso Address < (CfgiSPAddress + CfgiSPLength) Then
                                        TempStr = Mid(DataStr, LineCount * 2 + 1, 2)
                                        CfgiSPMemImage(Address - CfgiSPAddress) = Val("&H" & TempStr)
                                        CfgImageValid = True
                                    End If
                                    If CfgiSPConfigCount = 4 Then
                                        If Address >= BaseAddressType4 AndAlso Address < (BaseAddressType4 + CfgiSPCfgLength) Then
                                            TempStr = Mid(DataStr, LineCount * 2 + 1, 2)
                                            CfgiSPCfgImage(Address - BaseAddressType4) = Val("&H" & TempStr)
                                            CfgiSPCfgImageValid = True
                                        End If
                                    End If
                                Next
                            Case 4 'Data Holder for the Hi 16 bits of the address
                                ' The base applies only to type 0 records that come after this one
                                ' in the file.
                                HexBaseAddress = Val("&H" & DataStr)
                            Case 1 'Last Line in file
                                ' Type 1 is the end-of-file record; without it the parse counts as
                                ' failed.
                                GenIIIPresent = True
                            Case Else

                        End Select
                    End If
                    ' Moves past the record; any CR/LF after it is skipped at the top of the loop.
                    idx = idx + 11 + (BytesTotal * 2)
                End If
            End While

            If Not GenIIIPresent Then
                HidOK = False
            End If

            ' Fails when the file put no byte into any window.
            If Not MemImageValid And Not CfgImageValid And Not CfgiSPCfgImageValid Then
                HidOK = False
            End If

            If HidOK Then
                ListDone()
            Else
                ListError()
            End If
        End If

        'Check Genii vs GenIII compatibility
        If HidOK Then
            ' MCUType must match the device's CfgiSPPageSize, with GenII needing 3 and GenIV
            ' needing 0; an empty MCUType fails with no message of its own.
            Select Case MCUType
                Case "GenII"
                    If CfgiSPPageSize = 3 Then

                    Else
                        MsgBox("Error - Firmware for GEN II selected, device is a GEN III/IV", MsgBoxStyle.OkOnly, "Error")
                        HidOK = False
                    End If
                Case "GenIV"
                    If CfgiSPPageSize = 0 Then

                    Else
                        MsgBox("Error - Firmware for GEN III/IV selected, device is a GEN II", MsgBoxStyle.OkOnly, "Error")
                        HidOK = False
                    End If
                Case Else
                    HidOK = False
            End Select
        End If

        ' Set the invalid Flags based that piece of memory is not present
        If BootVer <> 1 Then
            ' An image is programmed only when the device reports its region: memory when BootVer
            ' is 1, config when CfgiSPPageSize is 3 and the third region when CfgiSPConfigCount is
            ' 4.
            MemImageValid = False
        End If
        If CfgiSPPageSize <> 3 Then
            CfgImageValid = False
        End If
        If CfgiSPConfigCount <> 4 Then
            CfgiSPCfgImageValid = False
        End If


        If HidOK Then
            ListAdd("Erasing Old Firmware")
            ' Request 4 starts the erase; completion is polled with request 2 up to five times and
            ' counts as done when reply byte 1 is 2.
            DatabufferWait = UsbDataIO(4, 0, Databuffer)
            LatchCount = 5
            While LatchCount > 0
                ' Most reliable pmethod of opening unless we examine the Read input report data block below 
                If hidHandle.IsClosed Then
                    ' Handles found closed during polling are reopened with the same three opens
                    ' as at the start; any failed open clears HidOK.
                    hidHandle = CreateFile(HidString, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                    If hidHandle.IsInvalid <> True Then
                        readHandle = CreateFile(HidString, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
                        If readHandle.IsInvalid <> True Then
                            writeHandle = CreateFile(HidString, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                            If writeHandle.IsInvalid Then HidOK = False

                        Else
                            HidOK = False
                        End If
                    Else
                        HidOK = False
                    End If
                End If
                ' A poll with no reply or with byte 1 other than 2 uses up one of the five tries.
                DatabufferWait = UsbDataIO(2, 0, Databuffer)
                If DatabufferWait Is Nothing Then
                    LatchCount -= 1
                    If LatchCount = 0 Then
                        HidOK = False
                    End If
                Else
                    If DatabufferWait(1) <> 2 Then
                        LatchCount -= 1
                        If LatchCount = 0 Then
                            HidOK = False
                        End If
                    Else
                        LatchCount = 0
                    End If
                End If
            End While
            If HidOK Then
                ListDone()
            Else
                ListError()
            End If

            ' The third region is erased only when its image will be programmed, using request 4
            ' with a one-byte payload of 1 and the same polling.
            If HidOK And CfgiSPCfgImageValid Then
                ListAdd("Erasing Old Configuration")
                Databuffer(0) = 1
                DatabufferWait = UsbDataIO(4, 1, Databuffer)
                LatchCount = 5
                While LatchCount > 0
                    ' Most reliable pmethod of opening unless we examine the Read input report data block below 
                    If hidHandle.IsClosed Then
                        hidHandle = CreateFile(HidString, 0, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                        If hidHandle.IsInvalid <> True Then
                            readHandle = CreateFile(HidString, GENERIC_READ, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, FILE_FLAG_OVERLAPPED, 0)
                            If readHandle.IsInvalid <> True Then
                                writeHandle = CreateFile(HidString, GENERIC_WRITE, FILE_SHARE_READ Or FILE_SHARE_WRITE, IntPtr.Zero, OPEN_EXISTING, 0, 0)
                                If writeHandle.IsInvalid Then HidOK = False

                            Else
                                HidOK = False
                            End If
                        Else
                            HidOK = False
                        End If
                    End If
                    DatabufferWait = UsbDataIO(2, 0, Databuffer)
                    If DatabufferWait Is Nothing Then
                        LatchCount -= 1
                        If LatchCount = 0 Then
                            HidOK = False
                        End If
                    Else
                        If DatabufferWait(1) <> 2 Then
                            LatchCount -= 1
                            If LatchCount = 0 Then
                                HidOK = False
                            End If
                        Else
                            LatchCount = 0
                        End If
                    End If
                End While
                ' The line shows Done whatever the polling gave, though a failed poll has still
                ' cleared HidOK.
                ListDone()
            End If
        End If

        ' have to do both SEP and CONFIG together or else have to work with the offsets in the for loop etc
        'This version programs throughout the loops
        If HidOK Then
            ListAdd("Programming new Firmware")

            ' Each outer pass copies up to MemiSPPageSize bytes from PageAddress into Databuffer
            ' from byte 5, then sets PageAddress to the last copied index so the For step lands on
            ' the next page; with page size 64 the first pass copies 0 to 63, exits at idx 63, and
            ' the loop continues at 64.
            If MemImageValid Then
                ProgressBar2.Visible = True
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                ProgressBar2.Maximum = MemiSPLength
                EmptySent = False
                For PageAddress = 0 To MemiSPLength - 1
                    ProgressBar2.Value = PageAddress
                    k = 0
                    HWWr = False
                    For idx = PageAddress To MemiSPLength - 1
                        Databuffer(k + 5) = MemiSPMemImage(idx)
                        ' HWWr becomes True if any byte of the page is not 255.
                        If Databuffer(k + 5) <> 255 Then
                            HWWr = True
                        End If
                        k += 1
                        If k = MemiSPPageSize Then
                            Exit For
                        End If
                    Next
                    Address = MemiSPAddress + PageAddress
                    ' The address goes into bytes 0 to 3 low byte first, and byte 4 holds the
                    ' page's byte count k, which is below the page size only for a final short
                    ' page.
                    Databuffer(0) = Address And &HFF
                    Databuffer(1) = (Address >> 8) And &HFF
                    Databuffer(2) = (Address >> 16) And &HFF
                    Databuffer(3) = (Address >> 24) And &HFF
                    Databuffer(4) = k

                    If HWWr Then
                        ' A page with data goes out as request 5 with k + 5 bytes; no reply fails
                        ' the run.
                        DatabufferWait = UsbDataIO(5, k + 5, Databuffer)
                        If DatabufferWait Is Nothing Then
                            HidOK = False
                            Exit For
                        End If
                        EmptySent = False
                    Else
                        ' A run of blank pages sends request 6 once, on its first page; EmptySent
                        ' is cleared by the next page that is written.
                        If EmptySent = False Then
                            DatabufferWait = UsbDataIO(6, 0, Databuffer)
                        End If
                        EmptySent = True
                    End If
                    PageAddress = idx
                Next
                ' Request 6 is sent once more after the last page.
                DatabufferWait = UsbDataIO(6, 0, Databuffer)
                ProgressBar2.Visible = False
            End If

            ' Same scheme for the config image from CfgiSPAddress; its pages are also sized by
            ' MemiSPPageSize.
            If CfgImageValid And HidOK Then
                ProgressBar2.Visible = True
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                ProgressBar2.Maximum = CfgiSPLength
                EmptySent = False
                For PageAddress = 0 To CfgiSPLength - 1
                    ProgressBar2.Value = PageAddress
                    k = 0
                    HWWr = False
                    For idx = PageAddress To CfgiSPLength - 1
                        Databuffer(k + 5) = CfgiSPMemImage(idx)
                        If Databuffer(k + 5) <> 255 Then
                            HWWr = True
                        End If
                        k += 1
                        If k = MemiSPPageSize Then
                            Exit For
                        End If
                    Next
                    Address = CfgiSPAddress + PageAddress
                    Databuffer(0) = Address And &HFF
                    Databuffer(1) = (Address >> 8) And &HFF
                    Databuffer(2) = (Address >> 16) And &HFF
                    Databuffer(3) = (Address >> 24) And &HFF
                    Databuffer(4) = k

                    If HWWr Then
                        DatabufferWait = UsbDataIO(5, k + 5, Databuffer)
                        If DatabufferWait Is Nothing Then
                            HidOK = False
                            Exit For
                        End If
                        EmptySent = False
                    Else
                        If EmptySent = False Then
                            DatabufferWait = UsbDataIO(6, 0, Databuffer)
                        End If
                        EmptySent = True
                    End If
                    PageAddress = idx
                Next
                DatabufferWait = UsbDataIO(6, 0, Databuffer)
                ProgressBar2.Visible = False
            End If

            If HidOK Then
                ListDone()
            Else
                ListError()
            End If


            ' Same scheme for the third region from BaseAddressType4, except that request 6
            ' replies are checked and any failure ends the loop after PageAddress is updated.
            If CfgiSPConfigCount = 4 And HidOK Then
                If CfgiSPCfgImageValid Then
                    ListAdd("Programming Configuration")

                    ProgressBar2.Visible = True
                    ProgressBar2.Minimum = 0
                    ProgressBar2.Value = 0
                    ProgressBar2.Maximum = CfgiSPCfgLength
                    EmptySent = False
                    For PageAddress = 0 To CfgiSPCfgLength - 1
                        ProgressBar2.Value = PageAddress
                        k = 0
                        HWWr = False
                        For idx = PageAddress To CfgiSPCfgLength - 1
                            Databuffer(k + 5) = CfgiSPCfgImage(idx)
                            If Databuffer(k + 5) <> 255 Then
                                HWWr = True
                            End If
                            k += 1
                            If k = MemiSPPageSize Then
                                Exit For
                            End If
                        Next
                        Address = BaseAddressType4 + PageAddress
                        Databuffer(0) = Address And &HFF
                        Databuffer(1) = (Address >> 8) And &HFF
                        Databuffer(2) = (Address >> 16) And &HFF
                        Databuffer(3) = (Address >> 24) And &HFF
                        Databuffer(4) = k

                        If HWWr Then
                            DatabufferWait = UsbDataIO(5, k + 5, Databuffer)
                            If DatabufferWait Is Nothing Then
                                HidOK = False
                            End If
                            EmptySent = False
                        Else
                            If EmptySent = False Then
                                DatabufferWait = UsbDataIO(6, 0, Databuffer)
                                If DatabufferWait Is Nothing Then
                                    HidOK = False
                                End If
                            End If
                            EmptySent = True
                        End If
                        PageAddress = idx
                        If HidOK = False Then Exit For
                    Next
                    If HidOK Then
                        DatabufferWait = UsbDataIO(6, 0, Databuffer)
                        If DatabufferWait Is Nothing Then
                            HidOK = False
                        End If
                    End If
                    ProgressBar2.Visible = False
                    If HidOK Then
                        ListDone()
                    Else
                        ListError()
                    End If


                End If
            End If
        End If

        If HidOK Then
            ListAdd("Resetting " & Form1.BrandProdFamilyName)
            ' Request 8 ends the session; its reply is not checked, so this step always shows
            ' Done.
            DatabufferWait = UsbDataIO(8, 0, Databuffer)
            If HidOK Then
                ListDone()
            Else
                ListError()

            End If
        End If

        ' Any failure ends with instructions to power-cycle the device.
        If HidOK = False Then
            MsgBox("Remove power to " & Form1.BrandProdFamilyName & " and unplug USB cable" & vbCr &
                "and then reapply power to resume normal functioning", MsgBoxStyle.Exclamation)
        End If
        ' Handles are closed only if still open, since the retry loop may already have closed
        ' them.
        If writeHandle.IsClosed = False Then
            writeHandle.Close()
        End If
        If readHandle.IsClosed = False Then
            readHandle.Close()
        End If
        If hidHandle.IsClosed = False Then
            hidHandle.Close()
        End If
        ProgramApm = HidOK
    End Function

    ''' <summary>
    ''' Adds a new step line and repaints; ListDone or ListError later rewrites this last line.
    ''' </summary>
    Private Sub ListAdd(ByVal Str As String)
        ListBox1.Items.Add(Str)
        Me.Refresh()
    End Sub


    Private Sub ListDone()
        ' Pads the last line with dots and cuts it to 30 characters before adding the suffix, so
        ' results line up; "Decode Firmware" (15 characters) gets 15 dots, then "....Done".
        ListBox1.Items(ListBox1.Items.Count - 1) = Mid(ListBox1.Items(ListBox1.Items.Count - 1) + StrDup(30, "."), 1, 30) & "....Done"
        ProgressBar1.Value += 1
        Me.Refresh()
        ' DoEvents lets the form repaint and handle pending messages while ProgramApm runs on the
        ' UI thread.
        Application.DoEvents()
    End Sub

    Private Sub ListError()
        ' Same layout as ListDone with an Error suffix; ProgressBar1 still advances one step.
        ListBox1.Items(ListBox1.Items.Count - 1) = Mid(ListBox1.Items(ListBox1.Items.Count - 1) + StrDup(30, "."), 1, 30) & "....Error"
        ProgressBar1.Value += 1
        Me.Refresh()
        Application.DoEvents()
    End Sub

    Private Sub UpdateFirmware_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'This is needed as the only way that form load and unload is less than not very smooth is to set Visible and not visible
        ' However This means that Condition Closing does not occur in this case. So if user clicks on X button of the form
        ' and ListInfo form is invisible Re enable the main form
        Form1.Enabled = True
        ' Resets the same Form1 state as the normal finishing paths.
        Form1.APM_Function.SelectedIndex = -1
        Form1.Focus()
        Me.Visible = False
    End Sub

    ''' <summary>
    ''' Uses Brand.ico from Form1.BrandInstallPath as the window icon when a brand is set and Dir
    ''' finds the file; any exception, such as an unreadable icon, is swallowed and the default icon
    ''' stays.
    ''' </summary>
    Private Sub UpdateFirmware_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not Form1.Brand = "" Then
                If Not Dir(Form1.BrandInstallPath & "\Brand.ico") = "" Then
                    Icon = New Icon(Form1.BrandInstallPath & "\Brand.Ico")
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
