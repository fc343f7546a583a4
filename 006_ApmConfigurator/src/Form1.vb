Imports System.IO
Imports System.Text

Public Class Form1
    Private Const BrandInstallName As String = "APM Configurator"
    Private Const Brand As String = "Dorderia"
    Private Const BrandProdFamilyName As String = "APM"

    ' Name of the Product under the above Productfamily
    Private Const BrandProdCodeName As String = "APM"           'Product code or name 
    Private Const BrandWebSite As String = "www.apm-vendor.example/apm"

    Private Const BrandWebUpdate As Boolean = True
    Private Const BrandUpdateWebSite As String = "http://apm-vendor.example/apm/downloads/APMII.net4.61/"
    Private Const BrandFullInstall As Boolean = True

    Public CommonPath As String
    Public ProgramPath As String
    Public BrandPath As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        CommonPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        ProgramPath = Application.StartupPath                                           ' Current location of this program

        BrandPath = CommonPath & "\" & Brand                                            ' Working location (Common Path ex: \ProgramData\Dorderia)

        SaveSetting("DeviceSelector", "Brand", "BrandInstallName", BrandInstallName)    ' Brand.Name used for installer
        SaveSetting("DeviceSelector", "Brand", "Name", Brand)                           ' Brand Name
        SaveSetting("DeviceSelector", "Brand", "ProdFamilyName", BrandProdFamilyName)   ' Shared Product Name Dorderia
        SaveSetting("DeviceSelector", "Brand", "ProdCodeName", BrandProdCodeName)       ' Product Code/Name APM
        SaveSetting("DeviceSelector", "Brand", "WebSite", BrandWebSite)                 ' Brand Website
        SaveSetting("DeviceSelector", "Brand", "WebUpdate", BrandWebUpdate)             ' Boolean Webbased updates
        SaveSetting("DeviceSelector", "Brand", "UpdateWebSite", BrandUpdateWebSite)     ' WebSite Name
        SaveSetting("DeviceSelector", "Brand", "FullInstall", BrandFullInstall)         ' Boolean Set to false for update Only
        SaveSetting("DeviceSelector", "Brand", "WorkingPath", BrandPath)                ' Common Path\Brand ex CommonPath\Dorderia\
        SaveSetting("DeviceSelector", "Brand", "InstallPath", ProgramPath)              ' Brand.Name current running program location ex: Dorderia\APM\V4.0.xxx)

        ' make root Brand 
        Dim BrandDir As String = Dir(BrandPath, FileAttribute.Directory)
        If BrandDir = "" Then
            MkDir(BrandPath)
        End If

        ' Make product code/name directory ex: Dorderia\APM
        BrandDir = Dir(BrandPath & "\" & BrandProdCodeName, FileAttribute.Directory)
        If BrandDir = "" Then
            MkDir(BrandPath & "\" & BrandProdCodeName)
        End If

        ' Change current working directory 
        Directory.SetCurrentDirectory(BrandPath & "\" & BrandProdCodeName)

        ' Make Updates directory ex: Dorderia\APM\Updates
        BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\" & "Updates", FileAttribute.Directory)
        If BrandDir = "" Then
            MkDir(BrandPath & "\" & BrandProdCodeName & "\" & "Updates")
        End If
        '
        '*************************************************************************************
        Dim ProductVer As String = Application.ProductVersion
        BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\" & "ProdVer_" & ProductVer & ".Ver", FileAttribute.Normal)
        If BrandDir = "" Then

            ' Remove *.enc from APM\Updates
            BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.enc", FileAttribute.Normal)
            Do While BrandDir <> ""
                If Mid(BrandDir, 1, 1) <> "." Then
                    Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & BrandDir)
                    BrandDir = Dir()
                End If
            Loop

            ' Remove *.txt from APM\Updates
            BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.txt", FileAttribute.Normal)
            Do While BrandDir <> ""
                If Mid(BrandDir, 1, 1) <> "." Then
                    Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & BrandDir)
                    BrandDir = Dir()
                End If
            Loop

            ' Remove *.dat from APM\Updates
            BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.dat", FileAttribute.Normal)
            Do While BrandDir <> ""
                If Mid(BrandDir, 1, 1) <> "." Then
                    Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & BrandDir)
                    BrandDir = Dir()
                End If
            Loop

            ' Remove *.exe from APM
            BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\*.exe", FileAttribute.Normal)
            Do While BrandDir <> ""
                If Mid(BrandDir, 1, 1) <> "." Then
                    Kill(BrandPath & "\" & BrandProdCodeName & "\" & BrandDir)
                    BrandDir = Dir()
                End If
            Loop

            ' Remove *.txt from APM
            BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\*.txt", FileAttribute.Normal)
            Do While BrandDir <> ""
                If Mid(BrandDir, 1, 1) <> "." Then
                    Kill(BrandPath & "\" & BrandProdCodeName & "\" & BrandDir)
                    BrandDir = Dir()
                End If
            Loop

            ' Remove *.ver from APM
            BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\*.Ver", FileAttribute.Normal)
            Do While BrandDir <> ""
                If Mid(BrandDir, 1, 1) <> "." Then
                    Kill(BrandPath & "\" & BrandProdCodeName & "\" & BrandDir)
                    BrandDir = Dir()
                End If
            Loop
            My.Computer.FileSystem.WriteAllText(BrandPath & "\" & BrandProdCodeName & "\ProdVer_" & ProductVer & ".Ver", ProductVer, False)
        End If

        ' See If Package is there already
        BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\DeviceSelector.exe", FileAttribute.Normal)
        If BrandDir <> "" Then
            ' Run Programs 
            Shell(BrandPath & "\" & BrandProdCodeName & "\" & "DeviceSelector.exe", AppWinStyle.NormalFocus)
            End
        End If


        LocalInstall()

        ' Is it there after Local Install ?
        BrandDir = Dir(BrandPath & "\" & BrandProdCodeName & "\DeviceSelector.exe", FileAttribute.Normal)
        If BrandDir <> "" Then
            ' Run Programs 
            Shell(BrandPath & "\" & BrandProdCodeName & "\" & "DeviceSelector.exe", AppWinStyle.NormalFocus)
            End
        End If

        Text = BrandInstallName

        If Dir(ProgramPath & "\" & "Brand.ico", FileAttribute.Directory) <> "" Then
            Me.Icon = New Icon(ProgramPath & "\" & "Brand.Ico")
        End If


        Show()
        Me.Select()
        Focus()

        ListBox1.Items.Add(Mid("Downloading APM Configurator Menu System..............", 1, 49))
        My.Application.DoEvents()
        '=======================================================================================================
        Dim WebClient As New System.Net.WebClient
        Dim FileBytes As Byte()
        Try
            FileBytes = WebClient.DownloadData(BrandUpdateWebSite & "DeviceSelector.enc")
        Catch ex As Exception
            ListBox1.Items(ListBox1.Items.Count - 1) += "Failed"
            ListBox1.Items.Add("")
            ListBox1.Items.Add("APM Configurator has been unable to download the required")
            ListBox1.Items.Add(" nessasary files")
            ListBox1.Items.Add("")
            ListBox1.Items.Add("Please check your firewall settings and internet connection")
            Button1.Visible = True
            Exit Sub
        End Try
        ListBox1.Items(ListBox1.Items.Count - 1) += "Done"
        '=======================================================================================================
        ListBox1.Items.Add("Menu System Integrity Check......................")
        My.Application.DoEvents()
        '=======================================================================================================
        Dim DecodedFileString As String = Info_Apm.DecodeByteArray(FileBytes)
        If DecodedFileString <> "DeviceSelector.exe" Then
            ' Have to get Messy here 
            My.Computer.FileSystem.WriteAllBytes(BrandPath & "\" & BrandProdCodeName & "\DeviceSelector.html", FileBytes, False)
            ' Where no program opens the page, the failure text below still tells what happened.
            Try
                Process.Start(BrandPath & "\" & BrandProdCodeName & "\DeviceSelector.html", AppWinStyle.NormalFocus)
            Catch ex As Exception
            End Try
            Focus()
            ListBox1.Items(ListBox1.Items.Count - 1) += "Failed"
            ListBox1.Items.Add("")
            ListBox1.Items.Add("The downloaded files have been corrupted, or replaced, usually")
            ListBox1.Items.Add(" with a warning message by a firewall")
            ListBox1.Items.Add("")
            ListBox1.Items.Add("Please check your firewall and security settings")
            Button1.Visible = True
            Exit Sub
        End If
        ListBox1.Items(ListBox1.Items.Count - 1) += "Done"
        '=======================================================================================================
        ListBox1.Items.Add("Preparing Menu System Files......................")

        My.Application.DoEvents()

        Try
            My.Computer.FileSystem.WriteAllBytes(BrandPath & "\" & BrandProdCodeName & "\" & "DeviceSelector.exe", FileBytes, False)
        Catch ex As Exception
            ListBox1.Items(ListBox1.Items.Count - 1) += "Failed"
            ListBox1.Items.Add("")
            ListBox1.Items.Add("APM Configurator has been unable to prepare the menu")
            ListBox1.Items.Add(" system files")
            ListBox1.Items.Add("")
            ListBox1.Items.Add("Please check your firewall and security settings")
            Button1.Visible = True
            Exit Sub
        End Try
        ListBox1.Items(ListBox1.Items.Count - 1) += "Done"
        '=======================================================================================================

        SaveSetting("DeviceSelector", "Program", "Update", "Disabled") ' No update needed for DeviceSelector
        '=======================================================================================================
        ListBox1.Items.Add("Running Menu System..............................")
        My.Application.DoEvents()
        ' Run Programs
        Try
            Shell(BrandPath & "\" & BrandProdCodeName & "\" & "DeviceSelector.exe", AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            ListBox1.Items(ListBox1.Items.Count - 1) += "Failed"
            ListBox1.Items.Add("")
            ListBox1.Items.Add("APM Configurator has been unable to run the menu")
            ListBox1.Items.Add(" system")
            ListBox1.Items.Add("")
            ListBox1.Items.Add("Please check your firewall and security settings")
            Button1.Visible = True
            Exit Sub
        End Try
        '=======================================================================================================

        End
    End Sub


    Sub LocalInstall()

        Dim s As Short
        Dim S1 As String
        Dim FileBuffer(1000) As String                                                          ' maximum of 1000 files.

        If Dir(ProgramPath & "\Programs\DeviceSelector.exe", FileAttribute.Normal) <> "" Then

            ' main program
            S1 = Dir(ProgramPath & "\Programs\*.*", FileAttribute.Normal)
            s = 0
            Do While S1 <> ""
                If Mid(S1, 1, 1) <> "." Then
                    s = s + 1
                    FileBuffer(s) = S1
                End If
                S1 = Dir()
            Loop
            Dim FileCount As Int16 = s
            For s = 1 To FileCount
                Try
                    FileCopy(ProgramPath & "\Programs\" & FileBuffer(s), BrandPath & "\" & BrandProdCodeName & "\" & FileBuffer(s))   ' copy file
                Catch ex As Exception

                End Try
            Next

            ' updates
            S1 = Dir(ProgramPath & "\Programs\Updates\*.*", FileAttribute.Normal)
            s = 0
            Do While S1 <> ""
                If Mid(S1, 1, 1) <> "." Then
                    s = s + 1
                    FileBuffer(s) = S1
                End If
                S1 = Dir()
            Loop
            FileCount = s
            For s = 1 To FileCount
                Try
                    FileCopy(ProgramPath & "\Programs\Updates\" & FileBuffer(s), BrandPath & "\" & BrandProdCodeName & "\Updates\" & FileBuffer(s))   ' copy file
                Catch ex As Exception
                End Try
            Next
        End If

    End Sub

    Sub Remove()
        Dim CommonPath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData)
        Dim BrandPath As String = GetSetting("DeviceSelector", "Brand", "WorkingPath", CommonPath)
        Dim BrandDir As String = Dir(BrandPath, FileAttribute.Directory)
        Dim ProdDir As String
        Dim UpdatesDir As String
        Dim FileName As String
        If BrandDir <> "" Then                                                                          ' Dorderia path exists
            ProdDir = Dir(BrandPath & "\" & BrandProdCodeName, FileAttribute.Directory)
            If ProdDir <> "" Then                                                                       ' APM path exists
                UpdatesDir = Dir(BrandPath & "\" & BrandProdCodeName & "\" & "Updates", FileAttribute.Directory)
                If UpdatesDir <> "" Then

                    Try
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.enc", FileAttribute.Normal)
                        Do While FileName <> ""
                            Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & FileName)
                            FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.enc", FileAttribute.Normal)
                        Loop
                    Catch ex As Exception
                    End Try
                    Try
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.txt", FileAttribute.Normal)
                        Do While FileName <> ""
                            Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & FileName)
                            FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.txt", FileAttribute.Normal)
                        Loop
                    Catch ex As Exception
                    End Try
                    Try
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.dat", FileAttribute.Normal)
                        Do While FileName <> ""
                            Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & FileName)
                            FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.dat", FileAttribute.Normal)
                        Loop
                    Catch ex As Exception
                    End Try
                    Try
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.con", FileAttribute.Normal)
                        Do While FileName <> ""
                            Kill(BrandPath & "\" & BrandProdCodeName & "\Updates\" & FileName)
                            FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.con", FileAttribute.Normal)
                        Loop
                    Catch ex As Exception
                    End Try
                    Try
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\Updates\*.*", FileAttribute.Directory)
                        If FileName = "" Then
                            RmDir(BrandPath & "\" & BrandProdCodeName & "\" & UpdatesDir)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                Try
                    FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.exe", FileAttribute.Normal)
                    Do While FileName <> ""
                        Kill(BrandPath & "\" & BrandProdCodeName & "\" & FileName)
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.exe", FileAttribute.Normal)
                    Loop
                Catch ex As Exception
                End Try
                Try
                    FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.txt", FileAttribute.Normal)
                    Do While FileName <> ""
                        Kill(BrandPath & "\" & BrandProdCodeName & "\" & FileName)
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.txt", FileAttribute.Normal)
                    Loop
                Catch ex As Exception
                End Try
                Try
                    FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.con", FileAttribute.Normal)
                    Do While FileName <> ""
                        Kill(BrandPath & "\" & BrandProdCodeName & "\" & FileName)
                        FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.con", FileAttribute.Normal)
                    Loop
                Catch ex As Exception
                End Try
                Try
                    FileName = Dir(BrandPath & "\" & BrandProdCodeName & "\*.*", FileAttribute.Directory)
                    If FileName = "" Then
                        RmDir(BrandPath & "\" & ProdDir)
                    End If
                Catch ex As Exception
                End Try
            End If
            Try
                FileName = Dir(BrandPath & "\*.*", FileAttribute.Directory)
                If FileName = "" Then
                    RmDir(BrandPath)
                End If
            Catch ex As Exception
            End Try


        End If
        ' now clean up settings entry

        DeleteSetting("DeviceSelector")

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        End
    End Sub

End Class
