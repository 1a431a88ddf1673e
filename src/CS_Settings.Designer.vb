<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CS_Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.btnSettingReturn = New System.Windows.Forms.Button()
        Me.btnSaveSettings = New System.Windows.Forms.Button()
        Me.btnTestSettings = New System.Windows.Forms.Button()
        Me.SettingStatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.StatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.UserSettings1 = New CS_Document.UserSettings()
        Me.SettingStatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSettingReturn
        '
        Me.btnSettingReturn.Location = New System.Drawing.Point(12, 1)
        Me.btnSettingReturn.Name = "btnSettingReturn"
        Me.btnSettingReturn.Size = New System.Drawing.Size(87, 27)
        Me.btnSettingReturn.TabIndex = 12
        Me.btnSettingReturn.Text = "Close Settings"
        Me.btnSettingReturn.UseVisualStyleBackColor = False
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Enabled = False
        Me.btnSaveSettings.Location = New System.Drawing.Point(217, 1)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(106, 27)
        Me.btnSaveSettings.TabIndex = 18
        Me.btnSaveSettings.Text = "Save Settings"
        Me.btnSaveSettings.UseVisualStyleBackColor = False
        '
        'btnTestSettings
        '
        Me.btnTestSettings.Location = New System.Drawing.Point(105, 1)
        Me.btnTestSettings.Name = "btnTestSettings"
        Me.btnTestSettings.Size = New System.Drawing.Size(106, 27)
        Me.btnTestSettings.TabIndex = 26
        Me.btnTestSettings.Text = "Test Settings"
        Me.btnTestSettings.UseVisualStyleBackColor = False
        '
        'SettingStatusStrip1
        '
        Me.SettingStatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusLabel})
        Me.SettingStatusStrip1.Location = New System.Drawing.Point(0, 227)
        Me.SettingStatusStrip1.Name = "SettingStatusStrip1"
        Me.SettingStatusStrip1.Size = New System.Drawing.Size(487, 22)
        Me.SettingStatusStrip1.TabIndex = 27
        Me.SettingStatusStrip1.Text = "StatusStrip1"
        '
        'StatusLabel
        '
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'UserSettings1
        '
        Me.UserSettings1.Location = New System.Drawing.Point(7, 23)
        Me.UserSettings1.Name = "UserSettings1"
        Me.UserSettings1.Size = New System.Drawing.Size(480, 206)
        Me.UserSettings1.TabIndex = 1
        '
        'CS_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 249)
        Me.Controls.Add(Me.SettingStatusStrip1)
        Me.Controls.Add(Me.btnTestSettings)
        Me.Controls.Add(Me.btnSaveSettings)
        Me.Controls.Add(Me.btnSettingReturn)
        Me.Controls.Add(Me.UserSettings1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "CS_Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MiveNix Publish - Settings"
        Me.SettingStatusStrip1.ResumeLayout(False)
        Me.SettingStatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UserSettings1 As CS_Document.UserSettings
    Friend WithEvents btnSettingReturn As System.Windows.Forms.Button
    Friend WithEvents btnSaveSettings As System.Windows.Forms.Button
    Friend WithEvents btnTestSettings As System.Windows.Forms.Button
    Friend WithEvents SettingStatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents StatusLabel As System.Windows.Forms.ToolStripStatusLabel
End Class
