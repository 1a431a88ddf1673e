<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserSettings
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelSettings = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSiteName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnRemoveSite = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSiteURL = New System.Windows.Forms.TextBox()
        Me.cbx_website = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.PanelSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSettings
        '
        Me.PanelSettings.Controls.Add(Me.Label3)
        Me.PanelSettings.Controls.Add(Me.txtSiteName)
        Me.PanelSettings.Controls.Add(Me.Label2)
        Me.PanelSettings.Controls.Add(Me.btnRemoveSite)
        Me.PanelSettings.Controls.Add(Me.Label1)
        Me.PanelSettings.Controls.Add(Me.txtSiteURL)
        Me.PanelSettings.Controls.Add(Me.cbx_website)
        Me.PanelSettings.Controls.Add(Me.Label7)
        Me.PanelSettings.Controls.Add(Me.Label8)
        Me.PanelSettings.Controls.Add(Me.Label9)
        Me.PanelSettings.Controls.Add(Me.txtUsername)
        Me.PanelSettings.Controls.Add(Me.txtPassword)
        Me.PanelSettings.Location = New System.Drawing.Point(3, 3)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(474, 152)
        Me.PanelSettings.TabIndex = 20
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(336, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(127, 13)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "(used for selection of site)"
        '
        'txtSiteName
        '
        Me.txtSiteName.Location = New System.Drawing.Point(129, 61)
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.Size = New System.Drawing.Size(201, 20)
        Me.txtSiteName.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Website Name:"
        '
        'btnRemoveSite
        '
        Me.btnRemoveSite.Location = New System.Drawing.Point(336, 4)
        Me.btnRemoveSite.Name = "btnRemoveSite"
        Me.btnRemoveSite.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveSite.TabIndex = 29
        Me.btnRemoveSite.Text = "remove site"
        Me.btnRemoveSite.UseVisualStyleBackColor = True
        Me.btnRemoveSite.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(3, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Website URL:"
        '
        'txtSiteURL
        '
        Me.txtSiteURL.Location = New System.Drawing.Point(129, 33)
        Me.txtSiteURL.Name = "txtSiteURL"
        Me.txtSiteURL.Size = New System.Drawing.Size(326, 20)
        Me.txtSiteURL.TabIndex = 2
        '
        'cbx_website
        '
        Me.cbx_website.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbx_website.FormattingEnabled = True
        Me.cbx_website.Location = New System.Drawing.Point(129, 6)
        Me.cbx_website.Name = "cbx_website"
        Me.cbx_website.Size = New System.Drawing.Size(201, 21)
        Me.cbx_website.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Select Site:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 90)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Website Username:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(3, 117)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(98, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Website Password:"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(129, 87)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(201, 20)
        Me.txtUsername.TabIndex = 4
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(129, 114)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(201, 20)
        Me.txtPassword.TabIndex = 5
        '
        'UserSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PanelSettings)
        Me.Name = "UserSettings"
        Me.Size = New System.Drawing.Size(483, 174)
        Me.PanelSettings.ResumeLayout(False)
        Me.PanelSettings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelSettings As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents cbx_website As ComboBox
    Friend WithEvents txtSiteURL As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnRemoveSite As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSiteName As TextBox
    Friend WithEvents Label2 As Label
End Class
