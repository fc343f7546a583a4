''' <summary>
''' The About window: brand, product family, web site and this program's version. Callers disable
''' Form1 before they show it, so closing it enables Form1 again.
''' </summary>
Public Class Info

    Private Sub Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Lab_Brand.Text = GetSetting("DeviceSelector", "Brand", "Name", "Dorderia")
        Lab_Family.Text = GetSetting("DeviceSelector", "Brand", "ProdFamilyName", "APM") & " Configurator"
        Lab_WebSite.Text = GetSetting("DeviceSelector", "Brand", "WebSite", "")
        Lab_Version.Text = "Version " & Application.ProductVersion
    End Sub

    Private Sub ButOk_Click(sender As Object, e As EventArgs) Handles ButOk.Click
        Me.Close()
    End Sub

    Private Sub Info_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.Enabled = True
        Form1.Focus()
    End Sub

End Class
