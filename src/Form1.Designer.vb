<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.PanelAttachements = New System.Windows.Forms.Panel()
        Me.btnViewFile = New System.Windows.Forms.Button()
        Me.btnClose1 = New System.Windows.Forms.Button()
        Me.btnAttachContinue = New System.Windows.Forms.Button()
        Me.btnAttachBack = New System.Windows.Forms.Button()
        Me.txtDocAccess = New System.Windows.Forms.TextBox()
        Me.txtDocTemplate = New System.Windows.Forms.TextBox()
        Me.TableAttachements = New System.Windows.Forms.TableLayoutPanel()
        Me.cbDocAccess1 = New System.Windows.Forms.CheckedListBox()
        Me.cbConvertPDF = New System.Windows.Forms.CheckBox()
        Me.txtAttachTitle1 = New System.Windows.Forms.TextBox()
        Me.txtNotes1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.dd_DocTemplate = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cbCompleteTask1 = New System.Windows.Forms.ComboBox()
        Me.cbNotify1 = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cbAttachSecure = New System.Windows.Forms.CheckBox()
        Me.PanelSettings = New System.Windows.Forms.Panel()
        Me.cb_UseFileName = New System.Windows.Forms.CheckBox()
        Me.btnEraseSettings = New System.Windows.Forms.Button()
        Me.btnSendTo = New System.Windows.Forms.Button()
        Me.btnDesktopShortcut = New System.Windows.Forms.Button()
        Me.btnAdditionalSites = New System.Windows.Forms.Button()
        Me.cbSettingShowClosed = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.btnSettingReturn = New System.Windows.Forms.Button()
        Me.lblSettingMsg = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.btnSaveSettings = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnTestSettings = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtTempDir = New System.Windows.Forms.TextBox()
        Me.txtWebsiteURL = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUsername = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.PanelSelectClosing = New System.Windows.Forms.Panel()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cbShowClosed = New System.Windows.Forms.CheckBox()
        Me.btnCloseClosings = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnPubAttachement = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DG_FileList = New System.Windows.Forms.DataGridView()
        Me.Closing_id = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Info = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.General_file_nbr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblSelectedFile = New System.Windows.Forms.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.PanelPublish = New System.Windows.Forms.Panel()
        Me.btnNextDoc = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPublishFile = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPublishResults = New System.Windows.Forms.Label()
        Me.lblPublishInfo = New System.Windows.Forms.Label()
        Me.lblPublish1 = New System.Windows.Forms.Label()
        Me.lbDP = New System.Windows.Forms.Label()
        Me.lblPublishDocs = New System.Windows.Forms.Label()
        Me.lblPubMsg = New System.Windows.Forms.Label()
        Me.btnPubComplete = New System.Windows.Forms.Button()
        Me.btnConfirmPublish = New System.Windows.Forms.Button()
        Me.btnPublishBack = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DG_DocumentList = New System.Windows.Forms.DataGridView()
        Me.PanelAttachements.SuspendLayout()
        Me.TableAttachements.SuspendLayout()
        Me.PanelSettings.SuspendLayout()
        Me.PanelSelectClosing.SuspendLayout()
        CType(Me.DG_FileList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPublish.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DG_DocumentList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelAttachements
        '
        Me.PanelAttachements.BackColor = System.Drawing.SystemColors.Control
        Me.PanelAttachements.Controls.Add(Me.btnViewFile)
        Me.PanelAttachements.Controls.Add(Me.btnClose1)
        Me.PanelAttachements.Controls.Add(Me.btnAttachContinue)
        Me.PanelAttachements.Controls.Add(Me.btnAttachBack)
        Me.PanelAttachements.Controls.Add(Me.txtDocAccess)
        Me.PanelAttachements.Controls.Add(Me.txtDocTemplate)
        Me.PanelAttachements.Controls.Add(Me.TableAttachements)
        Me.PanelAttachements.Location = New System.Drawing.Point(0, 0)
        Me.PanelAttachements.MaximumSize = New System.Drawing.Size(519, 527)
        Me.PanelAttachements.MinimumSize = New System.Drawing.Size(519, 527)
        Me.PanelAttachements.Name = "PanelAttachements"
        Me.PanelAttachements.Size = New System.Drawing.Size(519, 527)
        Me.PanelAttachements.TabIndex = 18
        '
        'btnViewFile
        '
        Me.btnViewFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.btnViewFile.ForeColor = System.Drawing.Color.Black
        Me.btnViewFile.Location = New System.Drawing.Point(339, 3)
        Me.btnViewFile.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.btnViewFile.Name = "btnViewFile"
        Me.btnViewFile.Size = New System.Drawing.Size(154, 33)
        Me.btnViewFile.TabIndex = 0
        Me.btnViewFile.Text = "Open Document"
        Me.btnViewFile.UseVisualStyleBackColor = False
        '
        'btnClose1
        '
        Me.btnClose1.AutoSize = True
        Me.btnClose1.ForeColor = System.Drawing.Color.Black
        Me.btnClose1.Location = New System.Drawing.Point(220, 3)
        Me.btnClose1.Name = "btnClose1"
        Me.btnClose1.Size = New System.Drawing.Size(115, 33)
        Me.btnClose1.TabIndex = 0
        Me.btnClose1.Text = "Cancel/Close"
        Me.btnClose1.UseVisualStyleBackColor = False
        '
        'btnAttachContinue
        '
        Me.btnAttachContinue.AutoSize = True
        Me.btnAttachContinue.Enabled = False
        Me.btnAttachContinue.ForeColor = System.Drawing.Color.Black
        Me.btnAttachContinue.Location = New System.Drawing.Point(8, 3)
        Me.btnAttachContinue.Name = "btnAttachContinue"
        Me.btnAttachContinue.Size = New System.Drawing.Size(101, 33)
        Me.btnAttachContinue.TabIndex = 0
        Me.btnAttachContinue.Text = "Continue"
        Me.btnAttachContinue.UseVisualStyleBackColor = False
        '
        'btnAttachBack
        '
        Me.btnAttachBack.AutoSize = True
        Me.btnAttachBack.ForeColor = System.Drawing.Color.Black
        Me.btnAttachBack.Location = New System.Drawing.Point(114, 3)
        Me.btnAttachBack.Name = "btnAttachBack"
        Me.btnAttachBack.Size = New System.Drawing.Size(101, 33)
        Me.btnAttachBack.TabIndex = 0
        Me.btnAttachBack.Text = "Back"
        Me.btnAttachBack.UseVisualStyleBackColor = False
        '
        'txtDocAccess
        '
        Me.txtDocAccess.Location = New System.Drawing.Point(159, 8)
        Me.txtDocAccess.Name = "txtDocAccess"
        Me.txtDocAccess.Size = New System.Drawing.Size(56, 22)
        Me.txtDocAccess.TabIndex = 24
        Me.txtDocAccess.Tag = ""
        Me.txtDocAccess.Visible = False
        '
        'txtDocTemplate
        '
        Me.txtDocTemplate.Location = New System.Drawing.Point(63, 8)
        Me.txtDocTemplate.Name = "txtDocTemplate"
        Me.txtDocTemplate.Size = New System.Drawing.Size(67, 22)
        Me.txtDocTemplate.TabIndex = 23
        Me.txtDocTemplate.Visible = False
        '
        'TableAttachements
        '
        Me.TableAttachements.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableAttachements.BackColor = System.Drawing.SystemColors.Control
        Me.TableAttachements.ColumnCount = 2
        Me.TableAttachements.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableAttachements.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableAttachements.Controls.Add(Me.cbDocAccess1, 1, 14)
        Me.TableAttachements.Controls.Add(Me.cbConvertPDF, 1, 11)
        Me.TableAttachements.Controls.Add(Me.txtAttachTitle1, 1, 8)
        Me.TableAttachements.Controls.Add(Me.txtNotes1, 1, 12)
        Me.TableAttachements.Controls.Add(Me.Label18, 0, 11)
        Me.TableAttachements.Controls.Add(Me.Label16, 0, 12)
        Me.TableAttachements.Controls.Add(Me.Label12, 0, 8)
        Me.TableAttachements.Controls.Add(Me.dd_DocTemplate, 1, 7)
        Me.TableAttachements.Controls.Add(Me.Label1, 0, 7)
        Me.TableAttachements.Controls.Add(Me.Label14, 0, 9)
        Me.TableAttachements.Controls.Add(Me.cbCompleteTask1, 1, 9)
        Me.TableAttachements.Controls.Add(Me.cbNotify1, 1, 10)
        Me.TableAttachements.Controls.Add(Me.Label15, 0, 10)
        Me.TableAttachements.Controls.Add(Me.Label13, 0, 13)
        Me.TableAttachements.Controls.Add(Me.cbAttachSecure, 0, 14)
        Me.TableAttachements.Location = New System.Drawing.Point(4, 38)
        Me.TableAttachements.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableAttachements.Name = "TableAttachements"
        Me.TableAttachements.RowCount = 7
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableAttachements.Size = New System.Drawing.Size(510, 487)
        Me.TableAttachements.TabIndex = 42
        '
        'cbDocAccess1
        '
        Me.cbDocAccess1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.cbDocAccess1.CheckOnClick = True
        Me.cbDocAccess1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDocAccess1.ForeColor = System.Drawing.Color.Black
        Me.cbDocAccess1.FormattingEnabled = True
        Me.cbDocAccess1.Location = New System.Drawing.Point(119, 206)
        Me.cbDocAccess1.Margin = New System.Windows.Forms.Padding(0)
        Me.cbDocAccess1.Name = "cbDocAccess1"
        Me.cbDocAccess1.Size = New System.Drawing.Size(366, 272)
        Me.cbDocAccess1.TabIndex = 0
        '
        'cbConvertPDF
        '
        Me.cbConvertPDF.AutoSize = True
        Me.cbConvertPDF.Checked = True
        Me.cbConvertPDF.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbConvertPDF.Location = New System.Drawing.Point(122, 117)
        Me.cbConvertPDF.Name = "cbConvertPDF"
        Me.cbConvertPDF.Size = New System.Drawing.Size(208, 20)
        Me.cbConvertPDF.TabIndex = 0
        Me.cbConvertPDF.Text = "Yes (Check to Publish as PDF)"
        Me.cbConvertPDF.UseVisualStyleBackColor = True
        '
        'txtAttachTitle1
        '
        Me.txtAttachTitle1.Location = New System.Drawing.Point(122, 33)
        Me.txtAttachTitle1.MaxLength = 150
        Me.txtAttachTitle1.Name = "txtAttachTitle1"
        Me.txtAttachTitle1.Size = New System.Drawing.Size(363, 22)
        Me.txtAttachTitle1.TabIndex = 0
        '
        'txtNotes1
        '
        Me.txtNotes1.ForeColor = System.Drawing.Color.Black
        Me.txtNotes1.Location = New System.Drawing.Point(119, 140)
        Me.txtNotes1.Margin = New System.Windows.Forms.Padding(0)
        Me.txtNotes1.Multiline = True
        Me.txtNotes1.Name = "txtNotes1"
        Me.txtNotes1.Size = New System.Drawing.Size(366, 44)
        Me.txtNotes1.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(3, 117)
        Me.Label18.Margin = New System.Windows.Forms.Padding(3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(103, 16)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Convert to PDF?"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(3, 143)
        Me.Label16.Margin = New System.Windows.Forms.Padding(3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(109, 16)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "Document Notes:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 38)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 16)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Document Name:"
        '
        'dd_DocTemplate
        '
        Me.dd_DocTemplate.DisplayMember = "DocumentTemplate"
        Me.dd_DocTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dd_DocTemplate.FormattingEnabled = True
        Me.dd_DocTemplate.Location = New System.Drawing.Point(122, 3)
        Me.dd_DocTemplate.Name = "dd_DocTemplate"
        Me.dd_DocTemplate.Size = New System.Drawing.Size(363, 24)
        Me.dd_DocTemplate.TabIndex = 0
        Me.dd_DocTemplate.ValueMember = "Document_Template_Id"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Template:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 66)
        Me.Label14.Margin = New System.Windows.Forms.Padding(3, 8, 3, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 16)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Complete Task:"
        '
        'cbCompleteTask1
        '
        Me.cbCompleteTask1.AllowDrop = True
        Me.cbCompleteTask1.CausesValidation = False
        Me.cbCompleteTask1.DisplayMember = "Title"
        Me.cbCompleteTask1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCompleteTask1.FormattingEnabled = True
        Me.cbCompleteTask1.Location = New System.Drawing.Point(122, 61)
        Me.cbCompleteTask1.Name = "cbCompleteTask1"
        Me.cbCompleteTask1.Size = New System.Drawing.Size(363, 24)
        Me.cbCompleteTask1.TabIndex = 0
        Me.cbCompleteTask1.ValueMember = "Closing_Event_id"
        '
        'cbNotify1
        '
        Me.cbNotify1.AutoSize = True
        Me.cbNotify1.Location = New System.Drawing.Point(122, 91)
        Me.cbNotify1.Name = "cbNotify1"
        Me.cbNotify1.Size = New System.Drawing.Size(336, 20)
        Me.cbNotify1.TabIndex = 0
        Me.cbNotify1.Text = "Email selected parties that the document is available."
        Me.cbNotify1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbNotify1.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 91)
        Me.Label15.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 16)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "Email Notification:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.TableAttachements.SetColumnSpan(Me.Label13, 2)
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(3, 187)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(225, 16)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Document Security: (Limit Access to)"
        '
        'cbAttachSecure
        '
        Me.cbAttachSecure.AutoSize = True
        Me.cbAttachSecure.Checked = True
        Me.cbAttachSecure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAttachSecure.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAttachSecure.Location = New System.Drawing.Point(3, 209)
        Me.cbAttachSecure.Name = "cbAttachSecure"
        Me.cbAttachSecure.Size = New System.Drawing.Size(75, 20)
        Me.cbAttachSecure.TabIndex = 0
        Me.cbAttachSecure.Text = "Secured"
        Me.cbAttachSecure.UseVisualStyleBackColor = True
        '
        'PanelSettings
        '
        Me.PanelSettings.Controls.Add(Me.cb_UseFileName)
        Me.PanelSettings.Controls.Add(Me.btnEraseSettings)
        Me.PanelSettings.Controls.Add(Me.btnSendTo)
        Me.PanelSettings.Controls.Add(Me.btnDesktopShortcut)
        Me.PanelSettings.Controls.Add(Me.btnAdditionalSites)
        Me.PanelSettings.Controls.Add(Me.cbSettingShowClosed)
        Me.PanelSettings.Controls.Add(Me.Label22)
        Me.PanelSettings.Controls.Add(Me.btnSettingReturn)
        Me.PanelSettings.Controls.Add(Me.lblSettingMsg)
        Me.PanelSettings.Controls.Add(Me.Label7)
        Me.PanelSettings.Controls.Add(Me.btnSaveSettings)
        Me.PanelSettings.Controls.Add(Me.Label8)
        Me.PanelSettings.Controls.Add(Me.btnTestSettings)
        Me.PanelSettings.Controls.Add(Me.Label9)
        Me.PanelSettings.Controls.Add(Me.txtTempDir)
        Me.PanelSettings.Controls.Add(Me.txtWebsiteURL)
        Me.PanelSettings.Controls.Add(Me.Label11)
        Me.PanelSettings.Controls.Add(Me.txtUsername)
        Me.PanelSettings.Controls.Add(Me.txtPassword)
        Me.PanelSettings.Location = New System.Drawing.Point(0, 0)
        Me.PanelSettings.Name = "PanelSettings"
        Me.PanelSettings.Size = New System.Drawing.Size(519, 517)
        Me.PanelSettings.TabIndex = 19
        Me.PanelSettings.Visible = False
        '
        'cb_UseFileName
        '
        Me.cb_UseFileName.AutoSize = True
        Me.cb_UseFileName.Location = New System.Drawing.Point(140, 183)
        Me.cb_UseFileName.Name = "cb_UseFileName"
        Me.cb_UseFileName.Size = New System.Drawing.Size(189, 20)
        Me.cb_UseFileName.TabIndex = 33
        Me.cb_UseFileName.Text = "Use Filename for Publishing"
        Me.cb_UseFileName.UseVisualStyleBackColor = True
        '
        'btnEraseSettings
        '
        Me.btnEraseSettings.Location = New System.Drawing.Point(378, 491)
        Me.btnEraseSettings.Name = "btnEraseSettings"
        Me.btnEraseSettings.Size = New System.Drawing.Size(126, 23)
        Me.btnEraseSettings.TabIndex = 21
        Me.btnEraseSettings.Text = "Delete Settings"
        Me.btnEraseSettings.UseVisualStyleBackColor = True
        Me.btnEraseSettings.Visible = False
        '
        'btnSendTo
        '
        Me.btnSendTo.Location = New System.Drawing.Point(63, 332)
        Me.btnSendTo.Name = "btnSendTo"
        Me.btnSendTo.Size = New System.Drawing.Size(380, 33)
        Me.btnSendTo.TabIndex = 20
        Me.btnSendTo.Text = "Add MiveNix Publish to ""Send To"" List"
        Me.btnSendTo.UseVisualStyleBackColor = False
        '
        'btnDesktopShortcut
        '
        Me.btnDesktopShortcut.Location = New System.Drawing.Point(63, 293)
        Me.btnDesktopShortcut.Name = "btnDesktopShortcut"
        Me.btnDesktopShortcut.Size = New System.Drawing.Size(380, 33)
        Me.btnDesktopShortcut.TabIndex = 19
        Me.btnDesktopShortcut.Text = "Create Desktop Shortcut"
        Me.btnDesktopShortcut.UseVisualStyleBackColor = False
        '
        'btnAdditionalSites
        '
        Me.btnAdditionalSites.Location = New System.Drawing.Point(459, 22)
        Me.btnAdditionalSites.Name = "btnAdditionalSites"
        Me.btnAdditionalSites.Size = New System.Drawing.Size(27, 22)
        Me.btnAdditionalSites.TabIndex = 0
        Me.btnAdditionalSites.TabStop = False
        Me.btnAdditionalSites.Text = "+"
        Me.btnAdditionalSites.UseVisualStyleBackColor = True
        Me.btnAdditionalSites.Visible = False
        '
        'cbSettingShowClosed
        '
        Me.cbSettingShowClosed.CausesValidation = False
        Me.cbSettingShowClosed.FormattingEnabled = True
        Me.cbSettingShowClosed.Items.AddRange(New Object() {"Not Checked", "Checked (Show Closed)"})
        Me.cbSettingShowClosed.Location = New System.Drawing.Point(140, 153)
        Me.cbSettingShowClosed.Name = "cbSettingShowClosed"
        Me.cbSettingShowClosed.Size = New System.Drawing.Size(249, 24)
        Me.cbSettingShowClosed.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(6, 158)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(132, 16)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Default Show Closed:"
        '
        'btnSettingReturn
        '
        Me.btnSettingReturn.Location = New System.Drawing.Point(342, 249)
        Me.btnSettingReturn.Name = "btnSettingReturn"
        Me.btnSettingReturn.Size = New System.Drawing.Size(101, 33)
        Me.btnSettingReturn.TabIndex = 0
        Me.btnSettingReturn.Text = "Return"
        Me.btnSettingReturn.UseVisualStyleBackColor = False
        '
        'lblSettingMsg
        '
        Me.lblSettingMsg.AutoSize = True
        Me.lblSettingMsg.Location = New System.Drawing.Point(78, 222)
        Me.lblSettingMsg.Name = "lblSettingMsg"
        Me.lblSettingMsg.Size = New System.Drawing.Size(365, 16)
        Me.lblSettingMsg.TabIndex = 10
        Me.lblSettingMsg.Text = "Set your website settings above. Once finshed Test and Save."
        Me.lblSettingMsg.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(3, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Website (URL):"
        '
        'btnSaveSettings
        '
        Me.btnSaveSettings.Enabled = False
        Me.btnSaveSettings.Location = New System.Drawing.Point(210, 249)
        Me.btnSaveSettings.Name = "btnSaveSettings"
        Me.btnSaveSettings.Size = New System.Drawing.Size(124, 33)
        Me.btnSaveSettings.TabIndex = 0
        Me.btnSaveSettings.Text = "Save Settings"
        Me.btnSaveSettings.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(3, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Website Username:"
        '
        'btnTestSettings
        '
        Me.btnTestSettings.Location = New System.Drawing.Point(63, 249)
        Me.btnTestSettings.Name = "btnTestSettings"
        Me.btnTestSettings.Size = New System.Drawing.Size(139, 33)
        Me.btnTestSettings.TabIndex = 0
        Me.btnTestSettings.Text = "Test Settings"
        Me.btnTestSettings.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(3, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(121, 16)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Website Password:"
        '
        'txtTempDir
        '
        Me.txtTempDir.Location = New System.Drawing.Point(140, 120)
        Me.txtTempDir.Name = "txtTempDir"
        Me.txtTempDir.Size = New System.Drawing.Size(313, 22)
        Me.txtTempDir.TabIndex = 0
        '
        'txtWebsiteURL
        '
        Me.txtWebsiteURL.Location = New System.Drawing.Point(140, 22)
        Me.txtWebsiteURL.Name = "txtWebsiteURL"
        Me.txtWebsiteURL.Size = New System.Drawing.Size(313, 22)
        Me.txtWebsiteURL.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(3, 125)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(99, 16)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Temp Directory:"
        '
        'txtUsername
        '
        Me.txtUsername.Location = New System.Drawing.Point(140, 55)
        Me.txtUsername.MaxLength = 200
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(234, 22)
        Me.txtUsername.TabIndex = 0
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(140, 88)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(234, 22)
        Me.txtPassword.TabIndex = 0
        '
        'PanelSelectClosing
        '
        Me.PanelSelectClosing.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.PanelSelectClosing.Controls.Add(Me.btnSearch)
        Me.PanelSelectClosing.Controls.Add(Me.cbShowClosed)
        Me.PanelSelectClosing.Controls.Add(Me.btnCloseClosings)
        Me.PanelSelectClosing.Controls.Add(Me.btnSettings)
        Me.PanelSelectClosing.Controls.Add(Me.btnPubAttachement)
        Me.PanelSelectClosing.Controls.Add(Me.Label10)
        Me.PanelSelectClosing.Controls.Add(Me.DG_FileList)
        Me.PanelSelectClosing.Controls.Add(Me.lblSelectedFile)
        Me.PanelSelectClosing.Controls.Add(Me.txtSearch)
        Me.PanelSelectClosing.Location = New System.Drawing.Point(0, 0)
        Me.PanelSelectClosing.Name = "PanelSelectClosing"
        Me.PanelSelectClosing.Size = New System.Drawing.Size(517, 511)
        Me.PanelSelectClosing.TabIndex = 16
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(264, 57)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(87, 26)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'cbShowClosed
        '
        Me.cbShowClosed.AutoSize = True
        Me.cbShowClosed.Location = New System.Drawing.Point(356, 61)
        Me.cbShowClosed.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbShowClosed.Name = "cbShowClosed"
        Me.cbShowClosed.Size = New System.Drawing.Size(112, 20)
        Me.cbShowClosed.TabIndex = 6
        Me.cbShowClosed.Text = "Include Closed"
        Me.cbShowClosed.UseVisualStyleBackColor = True
        '
        'btnCloseClosings
        '
        Me.btnCloseClosings.AutoSize = True
        Me.btnCloseClosings.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnCloseClosings.ForeColor = System.Drawing.Color.Black
        Me.btnCloseClosings.Location = New System.Drawing.Point(154, 3)
        Me.btnCloseClosings.Name = "btnCloseClosings"
        Me.btnCloseClosings.Size = New System.Drawing.Size(115, 31)
        Me.btnCloseClosings.TabIndex = 2
        Me.btnCloseClosings.Text = "Cancel/Close"
        Me.btnCloseClosings.UseVisualStyleBackColor = False
        '
        'btnSettings
        '
        Me.btnSettings.AutoSize = True
        Me.btnSettings.ForeColor = System.Drawing.Color.Black
        Me.btnSettings.Location = New System.Drawing.Point(272, 3)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(72, 31)
        Me.btnSettings.TabIndex = 3
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.UseVisualStyleBackColor = False
        '
        'btnPubAttachement
        '
        Me.btnPubAttachement.AutoSize = True
        Me.btnPubAttachement.Enabled = False
        Me.btnPubAttachement.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.btnPubAttachement.ForeColor = System.Drawing.Color.Black
        Me.btnPubAttachement.Location = New System.Drawing.Point(3, 3)
        Me.btnPubAttachement.Name = "btnPubAttachement"
        Me.btnPubAttachement.Size = New System.Drawing.Size(150, 31)
        Me.btnPubAttachement.TabIndex = 1
        Me.btnPubAttachement.Text = "Publish Document"
        Me.btnPubAttachement.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 15)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "File:"
        '
        'DG_FileList
        '
        Me.DG_FileList.AllowUserToAddRows = False
        Me.DG_FileList.AllowUserToDeleteRows = False
        Me.DG_FileList.AllowUserToResizeColumns = False
        Me.DG_FileList.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.DG_FileList.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_FileList.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DG_FileList.BackgroundColor = System.Drawing.Color.White
        Me.DG_FileList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Gray
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_FileList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG_FileList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_FileList.ColumnHeadersVisible = False
        Me.DG_FileList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Closing_id, Me.Info, Me.General_file_nbr})
        Me.DG_FileList.GridColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DG_FileList.Location = New System.Drawing.Point(8, 86)
        Me.DG_FileList.MultiSelect = False
        Me.DG_FileList.Name = "DG_FileList"
        Me.DG_FileList.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_FileList.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DG_FileList.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.DG_FileList.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DG_FileList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_FileList.Size = New System.Drawing.Size(501, 431)
        Me.DG_FileList.TabIndex = 7
        '
        'Closing_id
        '
        Me.Closing_id.DataPropertyName = "Closing_id"
        Me.Closing_id.HeaderText = "Closing_id"
        Me.Closing_id.Name = "Closing_id"
        Me.Closing_id.ReadOnly = True
        Me.Closing_id.Visible = False
        '
        'Info
        '
        Me.Info.DataPropertyName = "PrimaryDisplay"
        Me.Info.HeaderText = "Select"
        Me.Info.Name = "Info"
        Me.Info.ReadOnly = True
        Me.Info.ToolTipText = "Click row to select"
        '
        'General_file_nbr
        '
        Me.General_file_nbr.DataPropertyName = "General_File_Nbr"
        Me.General_file_nbr.HeaderText = "File"
        Me.General_file_nbr.Name = "General_file_nbr"
        Me.General_file_nbr.ReadOnly = True
        Me.General_file_nbr.Visible = False
        '
        'lblSelectedFile
        '
        Me.lblSelectedFile.AutoSize = True
        Me.lblSelectedFile.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.lblSelectedFile.ForeColor = System.Drawing.Color.Black
        Me.lblSelectedFile.Location = New System.Drawing.Point(45, 40)
        Me.lblSelectedFile.Name = "lblSelectedFile"
        Me.lblSelectedFile.Size = New System.Drawing.Size(65, 15)
        Me.lblSelectedFile.TabIndex = 31
        Me.lblSelectedFile.Text = "Select File"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(8, 59)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(252, 22)
        Me.txtSearch.TabIndex = 4
        Me.txtSearch.Visible = False
        '
        'PanelPublish
        '
        Me.PanelPublish.AutoScroll = True
        Me.PanelPublish.AutoSize = True
        Me.PanelPublish.Controls.Add(Me.btnNextDoc)
        Me.PanelPublish.Controls.Add(Me.TableLayoutPanel3)
        Me.PanelPublish.Controls.Add(Me.lblPubMsg)
        Me.PanelPublish.Controls.Add(Me.btnPubComplete)
        Me.PanelPublish.Controls.Add(Me.btnConfirmPublish)
        Me.PanelPublish.Controls.Add(Me.btnPublishBack)
        Me.PanelPublish.Location = New System.Drawing.Point(0, 0)
        Me.PanelPublish.Name = "PanelPublish"
        Me.PanelPublish.Size = New System.Drawing.Size(517, 511)
        Me.PanelPublish.TabIndex = 38
        '
        'btnNextDoc
        '
        Me.btnNextDoc.Enabled = False
        Me.btnNextDoc.ForeColor = System.Drawing.Color.Black
        Me.btnNextDoc.Location = New System.Drawing.Point(389, 3)
        Me.btnNextDoc.Name = "btnNextDoc"
        Me.btnNextDoc.Size = New System.Drawing.Size(115, 33)
        Me.btnNextDoc.TabIndex = 47
        Me.btnNextDoc.Text = "Next Document"
        Me.btnNextDoc.UseVisualStyleBackColor = False
        Me.btnNextDoc.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.lblPublishFile, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPublishResults, 0, 6)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPublishInfo, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPublish1, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.lbDP, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.lblPublishDocs, 1, 3)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(9, 73)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 7
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(500, 418)
        Me.TableLayoutPanel3.TabIndex = 46
        '
        'lblPublishFile
        '
        Me.lblPublishFile.AutoSize = True
        Me.lblPublishFile.CausesValidation = False
        Me.lblPublishFile.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublishFile.Location = New System.Drawing.Point(128, 0)
        Me.lblPublishFile.MaximumSize = New System.Drawing.Size(467, 0)
        Me.lblPublishFile.Name = "lblPublishFile"
        Me.lblPublishFile.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPublishFile.Size = New System.Drawing.Size(98, 20)
        Me.lblPublishFile.TabIndex = 51
        Me.lblPublishFile.Text = "Document/File"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.CausesValidation = False
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Label2.Size = New System.Drawing.Size(102, 20)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Document/File:"
        '
        'lblPublishResults
        '
        Me.lblPublishResults.AutoSize = True
        Me.lblPublishResults.CausesValidation = False
        Me.TableLayoutPanel3.SetColumnSpan(Me.lblPublishResults, 2)
        Me.lblPublishResults.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublishResults.Location = New System.Drawing.Point(3, 60)
        Me.lblPublishResults.Name = "lblPublishResults"
        Me.lblPublishResults.Size = New System.Drawing.Size(52, 16)
        Me.lblPublishResults.TabIndex = 47
        Me.lblPublishResults.Text = "Results"
        '
        'lblPublishInfo
        '
        Me.lblPublishInfo.AutoSize = True
        Me.lblPublishInfo.CausesValidation = False
        Me.lblPublishInfo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublishInfo.Location = New System.Drawing.Point(128, 20)
        Me.lblPublishInfo.MaximumSize = New System.Drawing.Size(467, 0)
        Me.lblPublishInfo.Name = "lblPublishInfo"
        Me.lblPublishInfo.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPublishInfo.Size = New System.Drawing.Size(103, 20)
        Me.lblPublishInfo.TabIndex = 41
        Me.lblPublishInfo.Text = "PUBLISH INFO"
        '
        'lblPublish1
        '
        Me.lblPublish1.AutoSize = True
        Me.lblPublish1.CausesValidation = False
        Me.lblPublish1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublish1.Location = New System.Drawing.Point(3, 20)
        Me.lblPublish1.Name = "lblPublish1"
        Me.lblPublish1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPublish1.Size = New System.Drawing.Size(78, 20)
        Me.lblPublish1.TabIndex = 46
        Me.lblPublish1.Text = "Publish To:"
        '
        'lbDP
        '
        Me.lbDP.AutoSize = True
        Me.lbDP.CausesValidation = False
        Me.lbDP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbDP.Location = New System.Drawing.Point(3, 40)
        Me.lbDP.Name = "lbDP"
        Me.lbDP.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lbDP.Size = New System.Drawing.Size(115, 20)
        Me.lbDP.TabIndex = 49
        Me.lbDP.Text = "Document Name:"
        '
        'lblPublishDocs
        '
        Me.lblPublishDocs.AutoSize = True
        Me.lblPublishDocs.CausesValidation = False
        Me.lblPublishDocs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPublishDocs.Location = New System.Drawing.Point(128, 40)
        Me.lblPublishDocs.MaximumSize = New System.Drawing.Size(467, 0)
        Me.lblPublishDocs.Name = "lblPublishDocs"
        Me.lblPublishDocs.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.lblPublishDocs.Size = New System.Drawing.Size(127, 20)
        Me.lblPublishDocs.TabIndex = 48
        Me.lblPublishDocs.Text = "Publish Documents"
        '
        'lblPubMsg
        '
        Me.lblPubMsg.AutoSize = True
        Me.lblPubMsg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPubMsg.Location = New System.Drawing.Point(12, 40)
        Me.lblPubMsg.Name = "lblPubMsg"
        Me.lblPubMsg.Padding = New System.Windows.Forms.Padding(0, 7, 6, 7)
        Me.lblPubMsg.Size = New System.Drawing.Size(282, 30)
        Me.lblPubMsg.TabIndex = 44
        Me.lblPubMsg.Text = "Please review and click Confirm - Publish."
        '
        'btnPubComplete
        '
        Me.btnPubComplete.ForeColor = System.Drawing.Color.Black
        Me.btnPubComplete.Location = New System.Drawing.Point(268, 3)
        Me.btnPubComplete.Name = "btnPubComplete"
        Me.btnPubComplete.Size = New System.Drawing.Size(115, 33)
        Me.btnPubComplete.TabIndex = 0
        Me.btnPubComplete.Text = "Cancel/Close"
        Me.btnPubComplete.UseVisualStyleBackColor = False
        '
        'btnConfirmPublish
        '
        Me.btnConfirmPublish.ForeColor = System.Drawing.Color.Black
        Me.btnConfirmPublish.Location = New System.Drawing.Point(9, 3)
        Me.btnConfirmPublish.Name = "btnConfirmPublish"
        Me.btnConfirmPublish.Size = New System.Drawing.Size(138, 33)
        Me.btnConfirmPublish.TabIndex = 0
        Me.btnConfirmPublish.Text = "Confirm - Publish"
        Me.btnConfirmPublish.UseVisualStyleBackColor = False
        '
        'btnPublishBack
        '
        Me.btnPublishBack.ForeColor = System.Drawing.Color.Black
        Me.btnPublishBack.Location = New System.Drawing.Point(156, 3)
        Me.btnPublishBack.Name = "btnPublishBack"
        Me.btnPublishBack.Size = New System.Drawing.Size(101, 33)
        Me.btnPublishBack.TabIndex = 0
        Me.btnPublishBack.Text = "Back"
        Me.btnPublishBack.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Select Document To Publish"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 649)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 20, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(520, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 40
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'DG_DocumentList
        '
        Me.DG_DocumentList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_DocumentList.Location = New System.Drawing.Point(10, 544)
        Me.DG_DocumentList.Name = "DG_DocumentList"
        Me.DG_DocumentList.Size = New System.Drawing.Size(499, 105)
        Me.DG_DocumentList.TabIndex = 41
        Me.DG_DocumentList.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(537, 549)
        Me.Controls.Add(Me.DG_DocumentList)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PanelSettings)
        Me.Controls.Add(Me.PanelPublish)
        Me.Controls.Add(Me.PanelAttachements)
        Me.Controls.Add(Me.PanelSelectClosing)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "MiveNix - Document Publish"
        Me.PanelAttachements.ResumeLayout(False)
        Me.PanelAttachements.PerformLayout()
        Me.TableAttachements.ResumeLayout(False)
        Me.TableAttachements.PerformLayout()
        Me.PanelSettings.ResumeLayout(False)
        Me.PanelSettings.PerformLayout()
        Me.PanelSelectClosing.ResumeLayout(False)
        Me.PanelSelectClosing.PerformLayout()
        CType(Me.DG_FileList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPublish.ResumeLayout(False)
        Me.PanelPublish.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DG_DocumentList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PanelAttachements As Panel
    Friend WithEvents btnViewFile As Button
    Friend WithEvents TableAttachements As TableLayoutPanel
    Friend WithEvents cbDocAccess1 As CheckedListBox
    Friend WithEvents cbConvertPDF As CheckBox
    Friend WithEvents txtAttachTitle1 As TextBox
    Friend WithEvents txtNotes1 As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents dd_DocTemplate As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents cbCompleteTask1 As ComboBox
    Friend WithEvents cbNotify1 As CheckBox
    Friend WithEvents Label15 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents cbAttachSecure As CheckBox
    Friend WithEvents txtDocAccess As TextBox
    Friend WithEvents btnClose1 As Button
    Friend WithEvents txtDocTemplate As TextBox
    Friend WithEvents btnAttachContinue As Button
    Friend WithEvents btnAttachBack As Button
    Friend WithEvents PanelSettings As Panel
    Friend WithEvents cbSettingShowClosed As ComboBox
    Friend WithEvents Label22 As Label
    Friend WithEvents btnSettingReturn As Button
    Friend WithEvents lblSettingMsg As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents btnSaveSettings As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents btnTestSettings As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTempDir As TextBox
    Friend WithEvents txtWebsiteURL As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtUsername As TextBox
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents PanelSelectClosing As Panel
    Friend WithEvents btnSearch As Button
    Friend WithEvents cbShowClosed As CheckBox
    Friend WithEvents btnCloseClosings As Button
    Friend WithEvents btnSettings As Button
    Friend WithEvents btnPubAttachement As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents DG_FileList As DataGridView
    Friend WithEvents Closing_id As DataGridViewTextBoxColumn
    Friend WithEvents Info As DataGridViewTextBoxColumn
    Friend WithEvents General_file_nbr As DataGridViewTextBoxColumn
    Friend WithEvents lblSelectedFile As Label
    Friend WithEvents txtSearch As TextBox
    Friend WithEvents PanelPublish As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lblPublishResults As Label
    Friend WithEvents lblPublishInfo As Label
    Friend WithEvents lblPublish1 As Label
    Friend WithEvents lbDP As Label
    Friend WithEvents lblPublishDocs As Label
    Friend WithEvents lblPubMsg As Label
    Friend WithEvents btnPubComplete As Button
    Friend WithEvents btnConfirmPublish As Button
    Friend WithEvents btnPublishBack As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblPublishFile As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents btnAdditionalSites As Button
    Friend WithEvents btnNextDoc As Button
    Friend WithEvents btnDesktopShortcut As Button
    Friend WithEvents btnSendTo As Button
    Friend WithEvents btnEraseSettings As Button
    Friend WithEvents DG_DocumentList As DataGridView
    Friend WithEvents cb_UseFileName As CheckBox
End Class
