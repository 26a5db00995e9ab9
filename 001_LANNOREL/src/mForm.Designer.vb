Partial Class mForm
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mForm))
        Me.tCtrlSettings2Update_lblUpdate.TabIndex = 50
        Me.tCtrlSettings2Update_lblUpdate.Text = "Mise à jour disponible, cliquez sur mettre à jour"
        Me.tCtrlSettings2Update_lblUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tCtrlSettings2Settings
        '
        Me.tCtrlSettings2Settings.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlMain1Settings_grpLog)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_btnHelpSysp)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblAdmin)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_btnDisableAdmin)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_btnEnableAdmin)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblCustomSelectR)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblCustomSelect)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblEnableCustomSelectR)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblEnableCustomSelect)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblDefSelectionR)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblDefSelection)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblLangForceR)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblLangForce)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblSettingsXML)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_cbxLang)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblLang)
        Me.tCtrlSettings2Settings.Controls.Add(Me.tCtrlSettings4Settings_lblDescription)
        Me.tCtrlSettings2Settings.Location = New System.Drawing.Point(2, 30)
        Me.tCtrlSettings2Settings.Name = "tCtrlSettings2Settings"
        Me.tCtrlSettings2Settings.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlSettings2Settings.Size = New System.Drawing.Size(749, 481)
        Me.tCtrlSettings2Settings.TabIndex = 3
        Me.tCtrlSettings2Settings.Text = "Paramètres"
        '
        'tCtrlMain1Settings_grpLog
        '
        Me.tCtrlMain1Settings_grpLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1Settings_grpLog.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1Settings_grpLog.Controls.Add(Me.tCtrlSettings4Settings_btnRmLogs)
        Me.tCtrlMain1Settings_grpLog.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain1Settings_grpLog.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain1Settings_grpLog.Location = New System.Drawing.Point(367, 53)
        Me.tCtrlMain1Settings_grpLog.Name = "tCtrlMain1Settings_grpLog"
        Me.tCtrlMain1Settings_grpLog.Size = New System.Drawing.Size(263, 139)
        Me.tCtrlMain1Settings_grpLog.TabIndex = 93
        Me.tCtrlMain1Settings_grpLog.TabStop = False
        Me.tCtrlMain1Settings_grpLog.Text = "Logs LANNOREL"
        '
        'tCtrlSettings4Settings_btnRmLogs
        '
        Me.tCtrlSettings4Settings_btnRmLogs.Enabled = False
        Me.tCtrlSettings4Settings_btnRmLogs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings4Settings_btnRmLogs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlSettings4Settings_btnRmLogs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlSettings4Settings_btnRmLogs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tCtrlSettings4Settings_btnRmLogs.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings4Settings_btnRmLogs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlSettings4Settings_btnRmLogs.Location = New System.Drawing.Point(18, 30)
        Me.tCtrlSettings4Settings_btnRmLogs.Name = "tCtrlSettings4Settings_btnRmLogs"
        Me.tCtrlSettings4Settings_btnRmLogs.Size = New System.Drawing.Size(212, 31)
        Me.tCtrlSettings4Settings_btnRmLogs.TabIndex = 94
        Me.tCtrlSettings4Settings_btnRmLogs.TabStop = False
        Me.tCtrlSettings4Settings_btnRmLogs.Text = "Supprimer tous les Logs"
        Me.tCtrlSettings4Settings_btnRmLogs.UseVisualStyleBackColor = True
        '
        'tCtrlSettings4Settings_btnHelpSysp
        '
        Me.tCtrlSettings4Settings_btnHelpSysp.AccentColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.tCtrlSettings4Settings_btnHelpSysp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tCtrlSettings4Settings_btnHelpSysp.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings4Settings_btnHelpSysp.BorderShow = False
        Me.tCtrlSettings4Settings_btnHelpSysp.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.tCtrlSettings4Settings_btnHelpSysp.ForeColor = System.Drawing.Color.Plum
        Me.tCtrlSettings4Settings_btnHelpSysp.Location = New System.Drawing.Point(244, 135)
        Me.tCtrlSettings4Settings_btnHelpSysp.Name = "tCtrlSettings4Settings_btnHelpSysp"
        Me.tCtrlSettings4Settings_btnHelpSysp.Size = New System.Drawing.Size(34, 28)
        Me.tCtrlSettings4Settings_btnHelpSysp.TabIndex = 92
        Me.tCtrlSettings4Settings_btnHelpSysp.Text = "?"
        Me.tCtrlSettings4Settings_btnHelpSysp.UseVisualStyleBackColor = True
        '
        'tCtrlSettings4Settings_lblAdmin
        '
        Me.tCtrlSettings4Settings_lblAdmin.AutoSize = True
        Me.tCtrlSettings4Settings_lblAdmin.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlSettings4Settings_lblAdmin.ForeColor = System.Drawing.Color.Plum
        Me.tCtrlSettings4Settings_lblAdmin.Location = New System.Drawing.Point(32, 142)
        Me.tCtrlSettings4Settings_lblAdmin.Name = "tCtrlSettings4Settings_lblAdmin"
        Me.tCtrlSettings4Settings_lblAdmin.Size = New System.Drawing.Size(198, 20)
        Me.tCtrlSettings4Settings_lblAdmin.TabIndex = 91
        Me.tCtrlSettings4Settings_lblAdmin.Text = "Admin account (for Sysprep)"
        '
        'tCtrlSettings4Settings_btnDisableAdmin
        '
        Me.tCtrlSettings4Settings_btnDisableAdmin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings4Settings_btnDisableAdmin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlSettings4Settings_btnDisableAdmin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlSettings4Settings_btnDisableAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tCtrlSettings4Settings_btnDisableAdmin.ForeColor = System.Drawing.Color.Plum
        Me.tCtrlSettings4Settings_btnDisableAdmin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlSettings4Settings_btnDisableAdmin.Location = New System.Drawing.Point(42, 236)
        Me.tCtrlSettings4Settings_btnDisableAdmin.Name = "tCtrlSettings4Settings_btnDisableAdmin"
        Me.tCtrlSettings4Settings_btnDisableAdmin.Size = New System.Drawing.Size(236, 37)
        Me.tCtrlSettings4Settings_btnDisableAdmin.TabIndex = 42
        Me.tCtrlSettings4Settings_btnDisableAdmin.TabStop = False
        Me.tCtrlSettings4Settings_btnDisableAdmin.Text = "Désactiver compte Admin"
        Me.tCtrlSettings4Settings_btnDisableAdmin.UseVisualStyleBackColor = True
        '
        'tCtrlSettings4Settings_btnEnableAdmin
        '
        Me.tCtrlSettings4Settings_btnEnableAdmin.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings4Settings_btnEnableAdmin.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlSettings4Settings_btnEnableAdmin.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlSettings4Settings_btnEnableAdmin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tCtrlSettings4Settings_btnEnableAdmin.ForeColor = System.Drawing.Color.Plum
        Me.tCtrlSettings4Settings_btnEnableAdmin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlSettings4Settings_btnEnableAdmin.Location = New System.Drawing.Point(42, 174)
        Me.tCtrlSettings4Settings_btnEnableAdmin.Name = "tCtrlSettings4Settings_btnEnableAdmin"
        Me.tCtrlSettings4Settings_btnEnableAdmin.Size = New System.Drawing.Size(236, 55)
        Me.tCtrlSettings4Settings_btnEnableAdmin.TabIndex = 41
        Me.tCtrlSettings4Settings_btnEnableAdmin.TabStop = False
        Me.tCtrlSettings4Settings_btnEnableAdmin.Text = "Activer compte Admin et fermer la session"
        Me.tCtrlSettings4Settings_btnEnableAdmin.UseVisualStyleBackColor = True
        '
        'tCtrlSettings4Settings_lblCustomSelectR
        '
        Me.tCtrlSettings4Settings_lblCustomSelectR.AutoSize = True
        Me.tCtrlSettings4Settings_lblCustomSelectR.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings4Settings_lblCustomSelectR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlSettings4Settings_lblCustomSelectR.Location = New System.Drawing.Point(135, 380)
        Me.tCtrlSettings4Settings_lblCustomSelectR.Name = "tCtrlSettings4Settings_lblCustomSelectR"
        Me.tCtrlSettings4Settings_lblCustomSelectR.Size = New System.Drawing.Size(18, 19)
        Me.tCtrlSettings4Settings_lblCustomSelectR.TabIndex = 90
        Me.tCtrlSettings4Settings_lblCustomSelectR.Text = "..."
        Me.tCtrlSettings4Settings_lblCustomSelectR.Visible = False
        '
        'tCtrlSettings4Settings_lblCustomSelect
        '
        Me.tCtrlSettings4Settings_lblCustomSelect.AutoSize = True
        Me.tCtrlSettings4Settings_lblCustomSelect.Location = New System.Drawing.Point(38, 381)
        Me.tCtrlSettings4Settings_lblCustomSelect.Name = "tCtrlSettings4Settings_lblCustomSelect"
        Me.tCtrlSettings4Settings_lblCustomSelect.Size = New System.Drawing.Size(99, 19)
        Me.tCtrlSettings4Settings_lblCustomSelect.TabIndex = 89
        Me.tCtrlSettings4Settings_lblCustomSelect.Text = "Custom Select:"
        Me.tCtrlSettings4Settings_lblCustomSelect.Visible = False
        '
        'tCtrlSettings4Settings_lblEnableCustomSelectR
        '
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.AutoSize = True
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.Location = New System.Drawing.Point(178, 403)
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.Name = "tCtrlSettings4Settings_lblEnableCustomSelectR"
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.Size = New System.Drawing.Size(18, 19)
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.TabIndex = 88
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.Text = "..."
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR.Visible = False
        '
        'tCtrlSettings4Settings_lblEnableCustomSelect
        '
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.AutoSize = True
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.Location = New System.Drawing.Point(38, 403)
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.Name = "tCtrlSettings4Settings_lblEnableCustomSelect"
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.Size = New System.Drawing.Size(140, 19)
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.TabIndex = 87
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.Text = "Enable custom Select:"
        Me.tCtrlSettings4Settings_lblEnableCustomSelect.Visible = False
        '
        'tCtrlSettings4Settings_lblDefSelectionR
        '
        Me.tCtrlSettings4Settings_lblDefSelectionR.AutoSize = True
        Me.tCtrlSettings4Settings_lblDefSelectionR.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings4Settings_lblDefSelectionR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlSettings4Settings_lblDefSelectionR.Location = New System.Drawing.Point(125, 359)
        Me.tCtrlSettings4Settings_lblDefSelectionR.Name = "tCtrlSettings4Settings_lblDefSelectionR"
        Me.tCtrlSettings4Settings_lblDefSelectionR.Size = New System.Drawing.Size(18, 19)
        Me.tCtrlSettings4Settings_lblDefSelectionR.TabIndex = 86
        Me.tCtrlSettings4Settings_lblDefSelectionR.Text = "..."
        '
        'tCtrlSettings4Settings_lblDefSelection
        '
        Me.tCtrlSettings4Settings_lblDefSelection.AutoSize = True
        Me.tCtrlSettings4Settings_lblDefSelection.Location = New System.Drawing.Point(38, 359)
        Me.tCtrlSettings4Settings_lblDefSelection.Name = "tCtrlSettings4Settings_lblDefSelection"
        Me.tCtrlSettings4Settings_lblDefSelection.Size = New System.Drawing.Size(91, 19)
        Me.tCtrlSettings4Settings_lblDefSelection.TabIndex = 85
        Me.tCtrlSettings4Settings_lblDefSelection.Text = "Def Selection:"
        '
        'tCtrlSettings4Settings_lblLangForceR
        '
        Me.tCtrlSettings4Settings_lblLangForceR.AutoSize = True
        Me.tCtrlSettings4Settings_lblLangForceR.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings4Settings_lblLangForceR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlSettings4Settings_lblLangForceR.Location = New System.Drawing.Point(113, 336)
        Me.tCtrlSettings4Settings_lblLangForceR.Name = "tCtrlSettings4Settings_lblLangForceR"
        Me.tCtrlSettings4Settings_lblLangForceR.Size = New System.Drawing.Size(18, 19)
        Me.tCtrlSettings4Settings_lblLangForceR.TabIndex = 84
        Me.tCtrlSettings4Settings_lblLangForceR.Text = "..."
        '
        'tCtrlSettings4Settings_lblLangForce
        '
        Me.tCtrlSettings4Settings_lblLangForce.AutoSize = True
        Me.tCtrlSettings4Settings_lblLangForce.Location = New System.Drawing.Point(38, 336)
        Me.tCtrlSettings4Settings_lblLangForce.Name = "tCtrlSettings4Settings_lblLangForce"
        Me.tCtrlSettings4Settings_lblLangForce.Size = New System.Drawing.Size(79, 19)
        Me.tCtrlSettings4Settings_lblLangForce.TabIndex = 83
        Me.tCtrlSettings4Settings_lblLangForce.Text = "Lang Force:"
        '
        'tCtrlSettings4Settings_lblSettingsXML
        '
        Me.tCtrlSettings4Settings_lblSettingsXML.AutoSize = True
        Me.tCtrlSettings4Settings_lblSettingsXML.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlSettings4Settings_lblSettingsXML.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlSettings4Settings_lblSettingsXML.Location = New System.Drawing.Point(32, 309)
        Me.tCtrlSettings4Settings_lblSettingsXML.Name = "tCtrlSettings4Settings_lblSettingsXML"
        Me.tCtrlSettings4Settings_lblSettingsXML.Size = New System.Drawing.Size(182, 20)
        Me.tCtrlSettings4Settings_lblSettingsXML.TabIndex = 79
        Me.tCtrlSettings4Settings_lblSettingsXML.Text = "Configuration settings.xml"
        '
        'tCtrlSettings4Settings_cbxLang
        '
        Me.tCtrlSettings4Settings_cbxLang.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings4Settings_cbxLang.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.tCtrlSettings4Settings_cbxLang.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings4Settings_cbxLang.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.tCtrlSettings4Settings_cbxLang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tCtrlSettings4Settings_cbxLang.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings4Settings_cbxLang.FormattingEnabled = True
        Me.tCtrlSettings4Settings_cbxLang.Items.AddRange(New Object() {"Français", "English"})
        Me.tCtrlSettings4Settings_cbxLang.Location = New System.Drawing.Point(42, 88)
        Me.tCtrlSettings4Settings_cbxLang.Name = "tCtrlSettings4Settings_cbxLang"
        Me.tCtrlSettings4Settings_cbxLang.Size = New System.Drawing.Size(236, 26)
        Me.tCtrlSettings4Settings_cbxLang.TabIndex = 78
        '
        'tCtrlSettings4Settings_lblLang
        '
        Me.tCtrlSettings4Settings_lblLang.AutoSize = True
        Me.tCtrlSettings4Settings_lblLang.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlSettings4Settings_lblLang.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlSettings4Settings_lblLang.Location = New System.Drawing.Point(32, 53)
        Me.tCtrlSettings4Settings_lblLang.Name = "tCtrlSettings4Settings_lblLang"
        Me.tCtrlSettings4Settings_lblLang.Size = New System.Drawing.Size(74, 20)
        Me.tCtrlSettings4Settings_lblLang.TabIndex = 77
        Me.tCtrlSettings4Settings_lblLang.Text = "Language"
        '
        'tCtrlSettings4Settings_lblDescription
        '
        Me.tCtrlSettings4Settings_lblDescription.AutoSize = True
        Me.tCtrlSettings4Settings_lblDescription.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings4Settings_lblDescription.Location = New System.Drawing.Point(68, 15)
        Me.tCtrlSettings4Settings_lblDescription.Name = "tCtrlSettings4Settings_lblDescription"
        Me.tCtrlSettings4Settings_lblDescription.Size = New System.Drawing.Size(437, 19)
        Me.tCtrlSettings4Settings_lblDescription.TabIndex = 76
        Me.tCtrlSettings4Settings_lblDescription.Text = "This tab is visible only if you have enabled Expert Mode in settings.xml"
        Me.tCtrlSettings4Settings_lblDescription.Visible = False
        '
        'tCtrlSettings0About
        '
        Me.tCtrlSettings0About.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_pbxPayPal)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_pbxGitHub)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_pbxIKnet)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lnkGitHub)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblLannorelAbout)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblLANNOREL)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblTraducteur)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblTraduction)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblAuthor2)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblParticipation)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblAuthor1)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblConception)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lnkDonate)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lnkSiteInternet)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblLangageOS)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblVersionLANNOREL)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_pbxLogo)
        Me.tCtrlSettings0About.Controls.Add(Me.tCtrlSettings1About_lblVersionOS)
        Me.tCtrlSettings0About.Location = New System.Drawing.Point(2, 30)
        Me.tCtrlSettings0About.Name = "tCtrlSettings0About"
        Me.tCtrlSettings0About.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlSettings0About.Size = New System.Drawing.Size(749, 481)
        Me.tCtrlSettings0About.TabIndex = 0
        Me.tCtrlSettings0About.Text = "À propos"
        '
        'tCtrlSettings1About_pbxPayPal
        '
        Me.tCtrlSettings1About_pbxPayPal.Image = CType(resources.GetObject("tCtrlSettings1About_pbxPayPal.Image"), System.Drawing.Image)
        Me.tCtrlSettings1About_pbxPayPal.Location = New System.Drawing.Point(665, 399)
        Me.tCtrlSettings1About_pbxPayPal.Name = "tCtrlSettings1About_pbxPayPal"
        Me.tCtrlSettings1About_pbxPayPal.Size = New System.Drawing.Size(35, 35)
        Me.tCtrlSettings1About_pbxPayPal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tCtrlSettings1About_pbxPayPal.TabIndex = 92
        Me.tCtrlSettings1About_pbxPayPal.TabStop = False
        '
        'tCtrlSettings1About_pbxGitHub
        '
        Me.tCtrlSettings1About_pbxGitHub.Image = CType(resources.GetObject("tCtrlSettings1About_pbxGitHub.Image"), System.Drawing.Image)
        Me.tCtrlSettings1About_pbxGitHub.Location = New System.Drawing.Point(373, 399)
        Me.tCtrlSettings1About_pbxGitHub.Name = "tCtrlSettings1About_pbxGitHub"
        Me.tCtrlSettings1About_pbxGitHub.Size = New System.Drawing.Size(35, 35)
        Me.tCtrlSettings1About_pbxGitHub.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tCtrlSettings1About_pbxGitHub.TabIndex = 91
        Me.tCtrlSettings1About_pbxGitHub.TabStop = False
        '
        'tCtrlSettings1About_pbxIKnet
        '
        Me.tCtrlSettings1About_pbxIKnet.Image = CType(resources.GetObject("tCtrlSettings1About_pbxIKnet.Image"), System.Drawing.Image)
        Me.tCtrlSettings1About_pbxIKnet.Location = New System.Drawing.Point(38, 399)
        Me.tCtrlSettings1About_pbxIKnet.Name = "tCtrlSettings1About_pbxIKnet"
        Me.tCtrlSettings1About_pbxIKnet.Size = New System.Drawing.Size(40, 35)
        Me.tCtrlSettings1About_pbxIKnet.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tCtrlSettings1About_pbxIKnet.TabIndex = 90
        Me.tCtrlSettings1About_pbxIKnet.TabStop = False
        '
        'tCtrlSettings1About_lnkGitHub
        '
        Me.tCtrlSettings1About_lnkGitHub.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings1About_lnkGitHub.AutoSize = True
        Me.tCtrlSettings1About_lnkGitHub.DisabledLinkColor = System.Drawing.SystemColors.GrayText
        Me.tCtrlSettings1About_lnkGitHub.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lnkGitHub.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.tCtrlSettings1About_lnkGitHub.LinkColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lnkGitHub.Location = New System.Drawing.Point(364, 437)
        Me.tCtrlSettings1About_lnkGitHub.Name = "tCtrlSettings1About_lnkGitHub"
        Me.tCtrlSettings1About_lnkGitHub.Size = New System.Drawing.Size(59, 21)
        Me.tCtrlSettings1About_lnkGitHub.TabIndex = 89
        Me.tCtrlSettings1About_lnkGitHub.TabStop = True
        Me.tCtrlSettings1About_lnkGitHub.Text = "GitHub"
        Me.tCtrlSettings1About_lnkGitHub.VisitedLinkColor = System.Drawing.Color.White
        '
        'tCtrlSettings1About_lblLannorelAbout
        '
        Me.tCtrlSettings1About_lblLannorelAbout.AutoSize = True
        Me.tCtrlSettings1About_lblLannorelAbout.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlSettings1About_lblLannorelAbout.Location = New System.Drawing.Point(25, 205)
        Me.tCtrlSettings1About_lblLannorelAbout.Name = "tCtrlSettings1About_lblLannorelAbout"
        Me.tCtrlSettings1About_lblLannorelAbout.Size = New System.Drawing.Size(173, 20)
        Me.tCtrlSettings1About_lblLannorelAbout.TabIndex = 88
        Me.tCtrlSettings1About_lblLannorelAbout.Text = "About LANNOREL text descriptif"
        '
        'tCtrlSettings1About_lblLANNOREL
        '
        Me.tCtrlSettings1About_lblLANNOREL.AutoSize = True
        Me.tCtrlSettings1About_lblLANNOREL.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlSettings1About_lblLANNOREL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tCtrlSettings1About_lblLANNOREL.Location = New System.Drawing.Point(223, 34)
        Me.tCtrlSettings1About_lblLANNOREL.Name = "tCtrlSettings1About_lblLANNOREL"
        Me.tCtrlSettings1About_lblLANNOREL.Size = New System.Drawing.Size(229, 32)
        Me.tCtrlSettings1About_lblLANNOREL.TabIndex = 87
        Me.tCtrlSettings1About_lblLANNOREL.Text = "Deployment Ium Kit"
        '
        'tCtrlSettings1About_lblTraducteur
        '
        Me.tCtrlSettings1About_lblTraducteur.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblTraducteur.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblTraducteur.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lblTraducteur.Location = New System.Drawing.Point(608, 153)
        Me.tCtrlSettings1About_lblTraducteur.Name = "tCtrlSettings1About_lblTraducteur"
        Me.tCtrlSettings1About_lblTraducteur.Size = New System.Drawing.Size(104, 23)
        Me.tCtrlSettings1About_lblTraducteur.TabIndex = 86
        Me.tCtrlSettings1About_lblTraducteur.Text = "Traducteur"
        Me.tCtrlSettings1About_lblTraducteur.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tCtrlSettings1About_lblTraducteur.Visible = False
        '
        'tCtrlSettings1About_lblTraduction
        '
        Me.tCtrlSettings1About_lblTraduction.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblTraduction.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblTraduction.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings1About_lblTraduction.Location = New System.Drawing.Point(608, 130)
        Me.tCtrlSettings1About_lblTraduction.Name = "tCtrlSettings1About_lblTraduction"
        Me.tCtrlSettings1About_lblTraduction.Size = New System.Drawing.Size(104, 23)
        Me.tCtrlSettings1About_lblTraduction.TabIndex = 85
        Me.tCtrlSettings1About_lblTraduction.Text = "Traduction"
        Me.tCtrlSettings1About_lblTraduction.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.tCtrlSettings1About_lblTraduction.Visible = False
        '
        'tCtrlSettings1About_lblAuthor2
        '
        Me.tCtrlSettings1About_lblAuthor2.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblAuthor2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblAuthor2.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lblAuthor2.Location = New System.Drawing.Point(34, 353)
        Me.tCtrlSettings1About_lblAuthor2.Name = "tCtrlSettings1About_lblAuthor2"
        Me.tCtrlSettings1About_lblAuthor2.Size = New System.Drawing.Size(289, 23)
        Me.tCtrlSettings1About_lblAuthor2.TabIndex = 84
        Me.tCtrlSettings1About_lblAuthor2.Text = "Sam Bernard"
        Me.tCtrlSettings1About_lblAuthor2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tCtrlSettings1About_lblParticipation
        '
        Me.tCtrlSettings1About_lblParticipation.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblParticipation.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblParticipation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlSettings1About_lblParticipation.Location = New System.Drawing.Point(25, 328)
        Me.tCtrlSettings1About_lblParticipation.Name = "tCtrlSettings1About_lblParticipation"
        Me.tCtrlSettings1About_lblParticipation.Size = New System.Drawing.Size(407, 23)
        Me.tCtrlSettings1About_lblParticipation.TabIndex = 83
        Me.tCtrlSettings1About_lblParticipation.Text = "Participation au développement et thème"
        Me.tCtrlSettings1About_lblParticipation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tCtrlSettings1About_lblAuthor1
        '
        Me.tCtrlSettings1About_lblAuthor1.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblAuthor1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblAuthor1.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lblAuthor1.Location = New System.Drawing.Point(34, 299)
        Me.tCtrlSettings1About_lblAuthor1.Name = "tCtrlSettings1About_lblAuthor1"
        Me.tCtrlSettings1About_lblAuthor1.Size = New System.Drawing.Size(285, 23)
        Me.tCtrlSettings1About_lblAuthor1.TabIndex = 82
        Me.tCtrlSettings1About_lblAuthor1.Text = "Alex Martin"
        Me.tCtrlSettings1About_lblAuthor1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tCtrlSettings1About_lblConception
        '
        Me.tCtrlSettings1About_lblConception.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblConception.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblConception.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlSettings1About_lblConception.Location = New System.Drawing.Point(25, 274)
        Me.tCtrlSettings1About_lblConception.Name = "tCtrlSettings1About_lblConception"
        Me.tCtrlSettings1About_lblConception.Size = New System.Drawing.Size(285, 23)
        Me.tCtrlSettings1About_lblConception.TabIndex = 81
        Me.tCtrlSettings1About_lblConception.Text = "Conception et réalisation"
        Me.tCtrlSettings1About_lblConception.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tCtrlSettings1About_lnkDonate
        '
        Me.tCtrlSettings1About_lnkDonate.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings1About_lnkDonate.AutoSize = True
        Me.tCtrlSettings1About_lnkDonate.DisabledLinkColor = System.Drawing.SystemColors.GrayText
        Me.tCtrlSettings1About_lnkDonate.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lnkDonate.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.tCtrlSettings1About_lnkDonate.LinkColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lnkDonate.Location = New System.Drawing.Point(632, 437)
        Me.tCtrlSettings1About_lnkDonate.Name = "tCtrlSettings1About_lnkDonate"
        Me.tCtrlSettings1About_lnkDonate.Size = New System.Drawing.Size(96, 21)
        Me.tCtrlSettings1About_lnkDonate.TabIndex = 80
        Me.tCtrlSettings1About_lnkDonate.TabStop = True
        Me.tCtrlSettings1About_lnkDonate.Text = "Faire un don"
        Me.tCtrlSettings1About_lnkDonate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlSettings1About_lnkDonate.VisitedLinkColor = System.Drawing.Color.White
        '
        'tCtrlSettings1About_lnkSiteInternet
        '
        Me.tCtrlSettings1About_lnkSiteInternet.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings1About_lnkSiteInternet.AutoSize = True
        Me.tCtrlSettings1About_lnkSiteInternet.DisabledLinkColor = System.Drawing.SystemColors.GrayText
        Me.tCtrlSettings1About_lnkSiteInternet.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lnkSiteInternet.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.tCtrlSettings1About_lnkSiteInternet.LinkColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lnkSiteInternet.Location = New System.Drawing.Point(21, 437)
        Me.tCtrlSettings1About_lnkSiteInternet.Name = "tCtrlSettings1About_lnkSiteInternet"
        Me.tCtrlSettings1About_lnkSiteInternet.Size = New System.Drawing.Size(80, 21)
        Me.tCtrlSettings1About_lnkSiteInternet.TabIndex = 79
        Me.tCtrlSettings1About_lnkSiteInternet.TabStop = True
        Me.tCtrlSettings1About_lnkSiteInternet.Text = "project-site.example"
        Me.tCtrlSettings1About_lnkSiteInternet.VisitedLinkColor = System.Drawing.Color.White
        '
        'tCtrlSettings1About_lblLangageOS
        '
        Me.tCtrlSettings1About_lblLangageOS.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblLangageOS.Location = New System.Drawing.Point(225, 153)
        Me.tCtrlSettings1About_lblLangageOS.Name = "tCtrlSettings1About_lblLangageOS"
        Me.tCtrlSettings1About_lblLangageOS.Size = New System.Drawing.Size(285, 23)
        Me.tCtrlSettings1About_lblLangageOS.TabIndex = 78
        Me.tCtrlSettings1About_lblLangageOS.Text = "LangageOS"
        '
        'tCtrlSettings1About_lblVersionLANNOREL
        '
        Me.tCtrlSettings1About_lblVersionLANNOREL.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblVersionLANNOREL.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblVersionLANNOREL.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lblVersionLANNOREL.Location = New System.Drawing.Point(225, 89)
        Me.tCtrlSettings1About_lblVersionLANNOREL.Name = "tCtrlSettings1About_lblVersionLANNOREL"
        Me.tCtrlSettings1About_lblVersionLANNOREL.Size = New System.Drawing.Size(285, 23)
        Me.tCtrlSettings1About_lblVersionLANNOREL.TabIndex = 76
        Me.tCtrlSettings1About_lblVersionLANNOREL.Text = "VersionLANNOREL"
        '
        'tCtrlSettings1About_pbxLogo
        '
        Me.tCtrlSettings1About_pbxLogo.Image = CType(resources.GetObject("tCtrlSettings1About_pbxLogo.Image"), System.Drawing.Image)
        Me.tCtrlSettings1About_pbxLogo.Location = New System.Drawing.Point(25, 22)
        Me.tCtrlSettings1About_pbxLogo.Name = "tCtrlSettings1About_pbxLogo"
        Me.tCtrlSettings1About_pbxLogo.Size = New System.Drawing.Size(184, 176)
        Me.tCtrlSettings1About_pbxLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.tCtrlSettings1About_pbxLogo.TabIndex = 73
        Me.tCtrlSettings1About_pbxLogo.TabStop = False
        '
        'tCtrlSettings1About_lblVersionOS
        '
        Me.tCtrlSettings1About_lblVersionOS.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings1About_lblVersionOS.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.tCtrlSettings1About_lblVersionOS.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings1About_lblVersionOS.Location = New System.Drawing.Point(225, 121)
        Me.tCtrlSettings1About_lblVersionOS.Name = "tCtrlSettings1About_lblVersionOS"
        Me.tCtrlSettings1About_lblVersionOS.Size = New System.Drawing.Size(285, 23)
        Me.tCtrlSettings1About_lblVersionOS.TabIndex = 72
        Me.tCtrlSettings1About_lblVersionOS.Text = "VersionOS"
        Me.tCtrlSettings1About_lblVersionOS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mFormTheme_btnNext
        '
        Me.mFormTheme_btnNext.AccentColor = System.Drawing.Color.Black
        Me.mFormTheme_btnNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.mFormTheme_btnNext.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnNext.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFormTheme_btnNext.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnNext.LeftArrow = False
        Me.mFormTheme_btnNext.Location = New System.Drawing.Point(704, 383)
        Me.mFormTheme_btnNext.Name = "mFormTheme_btnNext"
        Me.mFormTheme_btnNext.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.mFormTheme_btnNext.RoundBorder = False
        Me.mFormTheme_btnNext.Size = New System.Drawing.Size(45, 45)
        Me.mFormTheme_btnNext.TabIndex = 24
        Me.mFormTheme_btnNext.UseVisualStyleBackColor = False
        '
        'tCtrlMain
        '
        Me.tCtrlMain.AccentColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain.Alignment = ryoSoft_Components.ryoSoftTabControl.TabAlignment.Left
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain1General)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain2Composants)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain3Fonctions)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain4Autre)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain4bChoco)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain5Modules)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain6Win8)
        Me.tCtrlMain.Controls.Add(Me.tCtrlMain8W10)
        Me.tCtrlMain.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain.HeaderSeparator = False
        Me.tCtrlMain.HotTrack = True
        Me.tCtrlMain.ItemSize = New System.Drawing.Size(48, 90)
        Me.tCtrlMain.Location = New System.Drawing.Point(6, 33)
        Me.tCtrlMain.Name = "tCtrlMain"
        Me.tCtrlMain.SelectedIndex = 0
        Me.tCtrlMain.Size = New System.Drawing.Size(703, 398)
        Me.tCtrlMain.TabIndex = 19
        '
        'tCtrlMain1General
        '
        Me.tCtrlMain1General.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1General.Controls.Add(Me.tCtrlMain1General_grpShortcuts)
        Me.tCtrlMain1General.Controls.Add(Me.tCtrlMain1General_grpServices)
        Me.tCtrlMain1General.Controls.Add(Me.tCtrlMain1General_grpTweaks)
        Me.tCtrlMain1General.Controls.Add(Me.tCtrlMain1General_grpSoftsIum)
        Me.tCtrlMain1General.Controls.Add(Me.tCtrlMain1General_lblHome)
        Me.tCtrlMain1General.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain1General.Location = New System.Drawing.Point(94, 2)
        Me.tCtrlMain1General.Name = "tCtrlMain1General"
        Me.tCtrlMain1General.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlMain1General.Size = New System.Drawing.Size(608, 395)
        Me.tCtrlMain1General.TabIndex = 0
        Me.tCtrlMain1General.Tag = ""
        Me.tCtrlMain1General.Text = "Général"
        '
        'tCtrlMain1General_grpShortcuts
        '
        Me.tCtrlMain1General_grpShortcuts.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1General_grpShortcuts.Controls.Add(Me.tCtrlMain1General_chkControlPanel)
        Me.tCtrlMain1General_grpShortcuts.Controls.Add(Me.tCtrlMain1General_chkPowerMenu)
        Me.tCtrlMain1General_grpShortcuts.Controls.Add(Me.tCtrlMain1General_chkTakeOwnerShip)
        Me.tCtrlMain1General_grpShortcuts.Controls.Add(Me.tCtrlMain1General_chkThisPCContextMenu)
        Me.tCtrlMain1General_grpShortcuts.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain1General_grpShortcuts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain1General_grpShortcuts.Location = New System.Drawing.Point(334, 241)
        Me.tCtrlMain1General_grpShortcuts.Name = "tCtrlMain1General_grpShortcuts"
        Me.tCtrlMain1General_grpShortcuts.Size = New System.Drawing.Size(262, 141)
        Me.tCtrlMain1General_grpShortcuts.TabIndex = 37
        Me.tCtrlMain1General_grpShortcuts.TabStop = False
        Me.tCtrlMain1General_grpShortcuts.Text = "Raccourcis"
        '
        'tCtrlMain1General_chkControlPanel
        '
        Me.tCtrlMain1General_chkControlPanel.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkControlPanel.AutoSize = True
        Me.tCtrlMain1General_chkControlPanel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkControlPanel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkControlPanel.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkControlPanel.Location = New System.Drawing.Point(18, 84)
        Me.tCtrlMain1General_chkControlPanel.Name = "tCtrlMain1General_chkControlPanel"
        Me.tCtrlMain1General_chkControlPanel.Size = New System.Drawing.Size(223, 23)
        Me.tCtrlMain1General_chkControlPanel.TabIndex = 15
        Me.tCtrlMain1General_chkControlPanel.Text = "Items Panneau de configuration"
        Me.tCtrlMain1General_chkControlPanel.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_chkPowerMenu
        '
        Me.tCtrlMain1General_chkPowerMenu.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkPowerMenu.AutoSize = True
        Me.tCtrlMain1General_chkPowerMenu.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkPowerMenu.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkPowerMenu.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkPowerMenu.Location = New System.Drawing.Point(18, 109)
        Me.tCtrlMain1General_chkPowerMenu.Name = "tCtrlMain1General_chkPowerMenu"
        Me.tCtrlMain1General_chkPowerMenu.Size = New System.Drawing.Size(160, 23)
        Me.tCtrlMain1General_chkPowerMenu.TabIndex = 16
        Me.tCtrlMain1General_chkPowerMenu.Text = "Power Menu (bureau)"
        Me.tCtrlMain1General_chkPowerMenu.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_chkTakeOwnerShip
        '
        Me.tCtrlMain1General_chkTakeOwnerShip.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkTakeOwnerShip.AutoSize = True
        Me.tCtrlMain1General_chkTakeOwnerShip.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkTakeOwnerShip.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkTakeOwnerShip.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkTakeOwnerShip.Location = New System.Drawing.Point(18, 59)
        Me.tCtrlMain1General_chkTakeOwnerShip.Name = "tCtrlMain1General_chkTakeOwnerShip"
        Me.tCtrlMain1General_chkTakeOwnerShip.Size = New System.Drawing.Size(144, 23)
        Me.tCtrlMain1General_chkTakeOwnerShip.TabIndex = 14
        Me.tCtrlMain1General_chkTakeOwnerShip.Text = "Prendre le contrôle"
        Me.tCtrlMain1General_chkTakeOwnerShip.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_chkThisPCContextMenu
        '
        Me.tCtrlMain1General_chkThisPCContextMenu.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkThisPCContextMenu.AutoSize = True
        Me.tCtrlMain1General_chkThisPCContextMenu.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkThisPCContextMenu.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkThisPCContextMenu.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkThisPCContextMenu.Location = New System.Drawing.Point(18, 34)
        Me.tCtrlMain1General_chkThisPCContextMenu.Name = "tCtrlMain1General_chkThisPCContextMenu"
        Me.tCtrlMain1General_chkThisPCContextMenu.Size = New System.Drawing.Size(103, 23)
        Me.tCtrlMain1General_chkThisPCContextMenu.TabIndex = 13
        Me.tCtrlMain1General_chkThisPCContextMenu.Text = "Items Ce PC"
        Me.tCtrlMain1General_chkThisPCContextMenu.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_grpServices
        '
        Me.tCtrlMain1General_grpServices.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1General_grpServices.Controls.Add(Me.tCtrlMain1General_rdbServicesMaximum)
        Me.tCtrlMain1General_grpServices.Controls.Add(Me.tCtrlMain1General_rdbServicesPrudence)
        Me.tCtrlMain1General_grpServices.Controls.Add(Me.tCtrlMain1General_rdbServicesMinimum)
        Me.tCtrlMain1General_grpServices.Controls.Add(Me.tCtrlMain1General_rdbServicesNone)
        Me.tCtrlMain1General_grpServices.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain1General_grpServices.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain1General_grpServices.Location = New System.Drawing.Point(334, 71)
        Me.tCtrlMain1General_grpServices.Name = "tCtrlMain1General_grpServices"
        Me.tCtrlMain1General_grpServices.Size = New System.Drawing.Size(263, 158)
        Me.tCtrlMain1General_grpServices.TabIndex = 36
        Me.tCtrlMain1General_grpServices.TabStop = False
        Me.tCtrlMain1General_grpServices.Text = "Services Windows"
        '
        'tCtrlMain1General_rdbServicesMaximum
        '
        Me.tCtrlMain1General_rdbServicesMaximum.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesMaximum.AutoSize = True
        Me.tCtrlMain1General_rdbServicesMaximum.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesMaximum.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_rdbServicesMaximum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesMaximum.Location = New System.Drawing.Point(18, 113)
        Me.tCtrlMain1General_rdbServicesMaximum.Name = "tCtrlMain1General_rdbServicesMaximum"
        Me.tCtrlMain1General_rdbServicesMaximum.Size = New System.Drawing.Size(192, 23)
        Me.tCtrlMain1General_rdbServicesMaximum.TabIndex = 3
        Me.tCtrlMain1General_rdbServicesMaximum.Text = "Désactivation Maximum /!\"
        Me.tCtrlMain1General_rdbServicesMaximum.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_rdbServicesPrudence
        '
        Me.tCtrlMain1General_rdbServicesPrudence.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesPrudence.AutoSize = True
        Me.tCtrlMain1General_rdbServicesPrudence.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesPrudence.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_rdbServicesPrudence.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_rdbServicesPrudence.Location = New System.Drawing.Point(18, 88)
        Me.tCtrlMain1General_rdbServicesPrudence.Name = "tCtrlMain1General_rdbServicesPrudence"
        Me.tCtrlMain1General_rdbServicesPrudence.Size = New System.Drawing.Size(170, 23)
        Me.tCtrlMain1General_rdbServicesPrudence.TabIndex = 2
        Me.tCtrlMain1General_rdbServicesPrudence.Text = "Désactivation Prudence"
        Me.tCtrlMain1General_rdbServicesPrudence.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_rdbServicesMinimum
        '
        Me.tCtrlMain1General_rdbServicesMinimum.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesMinimum.AutoSize = True
        Me.tCtrlMain1General_rdbServicesMinimum.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesMinimum.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_rdbServicesMinimum.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_rdbServicesMinimum.Location = New System.Drawing.Point(18, 63)
        Me.tCtrlMain1General_rdbServicesMinimum.Name = "tCtrlMain1General_rdbServicesMinimum"
        Me.tCtrlMain1General_rdbServicesMinimum.Size = New System.Drawing.Size(172, 23)
        Me.tCtrlMain1General_rdbServicesMinimum.TabIndex = 1
        Me.tCtrlMain1General_rdbServicesMinimum.Text = "Désactivation Minimum"
        Me.tCtrlMain1General_rdbServicesMinimum.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_rdbServicesNone
        '
        Me.tCtrlMain1General_rdbServicesNone.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesNone.AutoSize = True
        Me.tCtrlMain1General_rdbServicesNone.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_rdbServicesNone.Checked = True
        Me.tCtrlMain1General_rdbServicesNone.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_rdbServicesNone.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_rdbServicesNone.Location = New System.Drawing.Point(18, 38)
        Me.tCtrlMain1General_rdbServicesNone.Name = "tCtrlMain1General_rdbServicesNone"
        Me.tCtrlMain1General_rdbServicesNone.Size = New System.Drawing.Size(136, 23)
        Me.tCtrlMain1General_rdbServicesNone.TabIndex = 0
        Me.tCtrlMain1General_rdbServicesNone.TabStop = True
        Me.tCtrlMain1General_rdbServicesNone.Text = "Ne rien désactiver"
        Me.tCtrlMain1General_rdbServicesNone.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_grpTweaks
        '
        Me.tCtrlMain1General_grpTweaks.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1General_grpTweaks.Controls.Add(Me.Button1)
        Me.tCtrlMain1General_grpTweaks.Controls.Add(Me.Btn_edit_REG)
        Me.tCtrlMain1General_grpTweaks.Controls.Add(Me.tCtrlMain1General_chkCustomReg)
        Me.tCtrlMain1General_grpTweaks.Controls.Add(Me.tCtrlMain1General_chkTweaksIum)
        Me.tCtrlMain1General_grpTweaks.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain1General_grpTweaks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain1General_grpTweaks.Location = New System.Drawing.Point(10, 242)
        Me.tCtrlMain1General_grpTweaks.Name = "tCtrlMain1General_grpTweaks"
        Me.tCtrlMain1General_grpTweaks.Size = New System.Drawing.Size(307, 139)
        Me.tCtrlMain1General_grpTweaks.TabIndex = 35
        Me.tCtrlMain1General_grpTweaks.TabStop = False
        Me.tCtrlMain1General_grpTweaks.Text = "Tweaks"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(197, 35)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Btn_edit_REG
        '
        Me.Btn_edit_REG.Image = CType(resources.GetObject("Btn_edit_REG.Image"), System.Drawing.Image)
        Me.Btn_edit_REG.Location = New System.Drawing.Point(115, 70)
        Me.Btn_edit_REG.Name = "Btn_edit_REG"
        Me.Btn_edit_REG.Size = New System.Drawing.Size(15, 13)
        Me.Btn_edit_REG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    End Sub
End Class
