<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Info
    Inherits System.Windows.Forms.Form

    Friend WithEvents Lab_Brand As Label
    Friend WithEvents Lab_Family As Label
    Friend WithEvents Lab_WebSite As Label
    Friend WithEvents Lab_Version As Label
    Friend WithEvents ButOk As Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Lab_Brand = New System.Windows.Forms.Label()
        Me.Lab_Family = New System.Windows.Forms.Label()
        Me.Lab_WebSite = New System.Windows.Forms.Label()
        Me.Lab_Version = New System.Windows.Forms.Label()
        Me.ButOk = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Lab_Brand
        '
        Me.Lab_Brand.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Lab_Brand.Location = New System.Drawing.Point(12, 12)
        Me.Lab_Brand.Name = "Lab_Brand"
        Me.Lab_Brand.Size = New System.Drawing.Size(300, 24)
        '
        'Lab_Family
        '
        Me.Lab_Family.Location = New System.Drawing.Point(12, 44)
        Me.Lab_Family.Name = "Lab_Family"
        Me.Lab_Family.Size = New System.Drawing.Size(300, 20)
        '
        'Lab_WebSite
        '
        Me.Lab_WebSite.Location = New System.Drawing.Point(12, 68)
        Me.Lab_WebSite.Name = "Lab_WebSite"
        Me.Lab_WebSite.Size = New System.Drawing.Size(300, 20)
        '
        'Lab_Version
        '
        Me.Lab_Version.Location = New System.Drawing.Point(12, 92)
        Me.Lab_Version.Name = "Lab_Version"
        Me.Lab_Version.Size = New System.Drawing.Size(300, 20)
        '
        'ButOk
        '
        Me.ButOk.Location = New System.Drawing.Point(237, 124)
        Me.ButOk.Name = "ButOk"
        Me.ButOk.Size = New System.Drawing.Size(75, 23)
        Me.ButOk.Text = "OK"
        '
        'Info
        '
        Me.AcceptButton = Me.ButOk
        Me.ClientSize = New System.Drawing.Size(324, 159)
        Me.Controls.Add(Me.Lab_Brand)
        Me.Controls.Add(Me.Lab_Family)
        Me.Controls.Add(Me.Lab_WebSite)
        Me.Controls.Add(Me.Lab_Version)
        Me.Controls.Add(Me.ButOk)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Info"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        Me.ResumeLayout(False)
    End Sub

End Class
