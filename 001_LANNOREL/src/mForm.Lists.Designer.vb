Partial Class mForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mForm))
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Controls.Add(Me.tCtrlMain3Fonctions_chkStartOpFeatures)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Controls.Add(Me.tCtrlMain3Fonctions_chkOneDriveOff)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Controls.Add(Me.tCtrlMain3Fonctions_chkCortanaOff)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Location = New System.Drawing.Point(6, 104)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Name = "tCtrlMain3Fonctions_grpFonctionnalites"
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Size = New System.Drawing.Size(296, 101)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.TabIndex = 37
        Me.tCtrlMain3Fonctions_grpFonctionnalites.TabStop = False
        Me.tCtrlMain3Fonctions_grpFonctionnalites.Text = "Fonctionnalités"
        '
        'tCtrlMain3Fonctions_chkStartOpFeatures
        '
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.AutoSize = True
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.Location = New System.Drawing.Point(18, 79)
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.Name = "tCtrlMain3Fonctions_chkStartOpFeatures"
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.Size = New System.Drawing.Size(224, 23)
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.TabIndex = 15
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.Text = "Ouvrir fonctionalités factulatives"
        Me.tCtrlMain3Fonctions_chkStartOpFeatures.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkOneDriveOff
        '
        Me.tCtrlMain3Fonctions_chkOneDriveOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkOneDriveOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkOneDriveOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkOneDriveOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkOneDriveOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkOneDriveOff.Location = New System.Drawing.Point(18, 54)
        Me.tCtrlMain3Fonctions_chkOneDriveOff.Name = "tCtrlMain3Fonctions_chkOneDriveOff"
        Me.tCtrlMain3Fonctions_chkOneDriveOff.Size = New System.Drawing.Size(160, 23)
        Me.tCtrlMain3Fonctions_chkOneDriveOff.TabIndex = 14
        Me.tCtrlMain3Fonctions_chkOneDriveOff.Text = "Désinstaller OneDrive"
        Me.tCtrlMain3Fonctions_chkOneDriveOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkCortanaOff
        '
        Me.tCtrlMain3Fonctions_chkCortanaOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkCortanaOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkCortanaOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkCortanaOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkCortanaOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkCortanaOff.Location = New System.Drawing.Point(18, 28)
        Me.tCtrlMain3Fonctions_chkCortanaOff.Name = "tCtrlMain3Fonctions_chkCortanaOff"
        Me.tCtrlMain3Fonctions_chkCortanaOff.Size = New System.Drawing.Size(144, 23)
        Me.tCtrlMain3Fonctions_chkCortanaOff.TabIndex = 13
        Me.tCtrlMain3Fonctions_chkCortanaOff.Text = "Désactiver Cortana"
        Me.tCtrlMain3Fonctions_chkCortanaOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_grpTweaksSSD
        '
        Me.tCtrlMain3Fonctions_grpTweaksSSD.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Controls.Add(Me.tCtrlMain3Fonctions_pbxInfoSSD)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Controls.Add(Me.tCtrlMain3Fonctions_chkSuperfetchOff)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Controls.Add(Me.tCtrlMain3Fonctions_chkPrefetchOff)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Location = New System.Drawing.Point(6, 14)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Name = "tCtrlMain3Fonctions_grpTweaksSSD"
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Size = New System.Drawing.Size(296, 80)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.TabIndex = 36
        Me.tCtrlMain3Fonctions_grpTweaksSSD.TabStop = False
        Me.tCtrlMain3Fonctions_grpTweaksSSD.Text = "Tweaks SSD"
        '
        'tCtrlMain3Fonctions_pbxInfoSSD
        '
        Me.tCtrlMain3Fonctions_pbxInfoSSD.Image = CType(resources.GetObject("tCtrlMain3Fonctions_pbxInfoSSD.Image"), System.Drawing.Image)
        Me.tCtrlMain3Fonctions_pbxInfoSSD.Location = New System.Drawing.Point(272, 2)
        Me.tCtrlMain3Fonctions_pbxInfoSSD.Name = "tCtrlMain3Fonctions_pbxInfoSSD"
        Me.tCtrlMain3Fonctions_pbxInfoSSD.Size = New System.Drawing.Size(24, 25)
        Me.tCtrlMain3Fonctions_pbxInfoSSD.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.tCtrlMain3Fonctions_pbxInfoSSD.TabIndex = 15
        Me.tCtrlMain3Fonctions_pbxInfoSSD.TabStop = False
        '
        'tCtrlMain3Fonctions_chkSuperfetchOff
        '
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.Location = New System.Drawing.Point(18, 55)
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.Name = "tCtrlMain3Fonctions_chkSuperfetchOff"
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.Size = New System.Drawing.Size(160, 23)
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.TabIndex = 14
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.Text = "Désactiver Superfetch"
        Me.tCtrlMain3Fonctions_chkSuperfetchOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkPrefetchOff
        '
        Me.tCtrlMain3Fonctions_chkPrefetchOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkPrefetchOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkPrefetchOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkPrefetchOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkPrefetchOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkPrefetchOff.Location = New System.Drawing.Point(18, 28)
        Me.tCtrlMain3Fonctions_chkPrefetchOff.Name = "tCtrlMain3Fonctions_chkPrefetchOff"
        Me.tCtrlMain3Fonctions_chkPrefetchOff.Size = New System.Drawing.Size(145, 23)
        Me.tCtrlMain3Fonctions_chkPrefetchOff.TabIndex = 13
        Me.tCtrlMain3Fonctions_chkPrefetchOff.Text = "Désactiver Prefetch"
        Me.tCtrlMain3Fonctions_chkPrefetchOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre
        '
        Me.tCtrlMain4Autre.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4Autre.Controls.Add(Me.tCtrlMain4Autre_grpFirewall)
        Me.tCtrlMain4Autre.Controls.Add(Me.tCtrlMain4Autre_grpDL_Hosts)
        Me.tCtrlMain4Autre.Controls.Add(Me.tCtrlMain4Autre_grpFichierHosts)
        Me.tCtrlMain4Autre.Controls.Add(Me.tCtrlMain4Autre_grpInfosOEM)
        Me.tCtrlMain4Autre.Location = New System.Drawing.Point(94, 2)
        Me.tCtrlMain4Autre.Name = "tCtrlMain4Autre"
        Me.tCtrlMain4Autre.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlMain4Autre.Size = New System.Drawing.Size(608, 395)
        Me.tCtrlMain4Autre.TabIndex = 3
        Me.tCtrlMain4Autre.Text = "Autre"
        '
        'tCtrlMain4Autre_grpFirewall
        '
        Me.tCtrlMain4Autre_grpFirewall.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_btnDeleteFW)
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_btnImportFW)
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_btnExportFW)
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_chklbxFirewall)
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_btnRefreshFW)
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_btnExploreFW)
        Me.tCtrlMain4Autre_grpFirewall.Controls.Add(Me.tCtrlMain4Autre_lblFirewallDescription)
        Me.tCtrlMain4Autre_grpFirewall.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain4Autre_grpFirewall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain4Autre_grpFirewall.Location = New System.Drawing.Point(6, 213)
        Me.tCtrlMain4Autre_grpFirewall.Name = "tCtrlMain4Autre_grpFirewall"
        Me.tCtrlMain4Autre_grpFirewall.Size = New System.Drawing.Size(428, 175)
        Me.tCtrlMain4Autre_grpFirewall.TabIndex = 40
        Me.tCtrlMain4Autre_grpFirewall.TabStop = False
        Me.tCtrlMain4Autre_grpFirewall.Text = "Configuration Pare-feu"
        '
        'tCtrlMain4Autre_btnDeleteFW
        '
        Me.tCtrlMain4Autre_btnDeleteFW.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnDeleteFW.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnDeleteFW.BorderShow = True
        Me.tCtrlMain4Autre_btnDeleteFW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnDeleteFW.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnDeleteFW.Image = CType(resources.GetObject("tCtrlMain4Autre_btnDeleteFW.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnDeleteFW.Location = New System.Drawing.Point(295, 143)
        Me.tCtrlMain4Autre_btnDeleteFW.Name = "tCtrlMain4Autre_btnDeleteFW"
        Me.tCtrlMain4Autre_btnDeleteFW.Size = New System.Drawing.Size(126, 27)
        Me.tCtrlMain4Autre_btnDeleteFW.TabIndex = 10
        Me.tCtrlMain4Autre_btnDeleteFW.Text = "  Supprimer"
        Me.tCtrlMain4Autre_btnDeleteFW.UseVisualStyleBackColor = True
        Me.tCtrlMain4Autre_btnDeleteFW.Visible = False
        '
        'tCtrlMain4Autre_btnImportFW
        '
        Me.tCtrlMain4Autre_btnImportFW.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnImportFW.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnImportFW.BorderShow = True
        Me.tCtrlMain4Autre_btnImportFW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnImportFW.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnImportFW.Image = CType(resources.GetObject("tCtrlMain4Autre_btnImportFW.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnImportFW.Location = New System.Drawing.Point(295, 110)
        Me.tCtrlMain4Autre_btnImportFW.Name = "tCtrlMain4Autre_btnImportFW"
        Me.tCtrlMain4Autre_btnImportFW.Size = New System.Drawing.Size(87, 27)
        Me.tCtrlMain4Autre_btnImportFW.TabIndex = 9
        Me.tCtrlMain4Autre_btnImportFW.Text = "Importer"
        Me.tCtrlMain4Autre_btnImportFW.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_btnExportFW
        '
        Me.tCtrlMain4Autre_btnExportFW.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnExportFW.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnExportFW.BorderShow = True
        Me.tCtrlMain4Autre_btnExportFW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnExportFW.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnExportFW.Image = CType(resources.GetObject("tCtrlMain4Autre_btnExportFW.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnExportFW.Location = New System.Drawing.Point(295, 78)
        Me.tCtrlMain4Autre_btnExportFW.Name = "tCtrlMain4Autre_btnExportFW"
        Me.tCtrlMain4Autre_btnExportFW.Size = New System.Drawing.Size(87, 27)
        Me.tCtrlMain4Autre_btnExportFW.TabIndex = 8
        Me.tCtrlMain4Autre_btnExportFW.Text = "Exporter"
        Me.tCtrlMain4Autre_btnExportFW.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_chklbxFirewall
        '
        Me.tCtrlMain4Autre_chklbxFirewall.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4Autre_chklbxFirewall.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tCtrlMain4Autre_chklbxFirewall.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_chklbxFirewall.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4Autre_chklbxFirewall.FormattingEnabled = True
        Me.tCtrlMain4Autre_chklbxFirewall.Location = New System.Drawing.Point(14, 93)
        Me.tCtrlMain4Autre_chklbxFirewall.Name = "tCtrlMain4Autre_chklbxFirewall"
        Me.tCtrlMain4Autre_chklbxFirewall.Size = New System.Drawing.Size(275, 80)
        Me.tCtrlMain4Autre_chklbxFirewall.TabIndex = 7
        '
        'tCtrlMain4Autre_btnRefreshFW
        '
        Me.tCtrlMain4Autre_btnRefreshFW.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnRefreshFW.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnRefreshFW.BorderShow = True
        Me.tCtrlMain4Autre_btnRefreshFW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnRefreshFW.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnRefreshFW.Image = CType(resources.GetObject("tCtrlMain4Autre_btnRefreshFW.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnRefreshFW.Location = New System.Drawing.Point(393, 110)
        Me.tCtrlMain4Autre_btnRefreshFW.Name = "tCtrlMain4Autre_btnRefreshFW"
        Me.tCtrlMain4Autre_btnRefreshFW.Size = New System.Drawing.Size(29, 27)
        Me.tCtrlMain4Autre_btnRefreshFW.TabIndex = 5
        Me.tCtrlMain4Autre_btnRefreshFW.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_btnExploreFW
        '
        Me.tCtrlMain4Autre_btnExploreFW.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnExploreFW.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnExploreFW.BorderShow = True
        Me.tCtrlMain4Autre_btnExploreFW.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnExploreFW.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnExploreFW.Image = CType(resources.GetObject("tCtrlMain4Autre_btnExploreFW.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnExploreFW.Location = New System.Drawing.Point(392, 77)
        Me.tCtrlMain4Autre_btnExploreFW.Name = "tCtrlMain4Autre_btnExploreFW"
        Me.tCtrlMain4Autre_btnExploreFW.Size = New System.Drawing.Size(29, 27)
        Me.tCtrlMain4Autre_btnExploreFW.TabIndex = 4
        Me.tCtrlMain4Autre_btnExploreFW.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_lblFirewallDescription
        '
        Me.tCtrlMain4Autre_lblFirewallDescription.AutoSize = True
        Me.tCtrlMain4Autre_lblFirewallDescription.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_lblFirewallDescription.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_lblFirewallDescription.Location = New System.Drawing.Point(11, 37)
        Me.tCtrlMain4Autre_lblFirewallDescription.Name = "tCtrlMain4Autre_lblFirewallDescription"
        Me.tCtrlMain4Autre_lblFirewallDescription.Size = New System.Drawing.Size(137, 19)
        Me.tCtrlMain4Autre_lblFirewallDescription.TabIndex = 3
        Me.tCtrlMain4Autre_lblFirewallDescription.Text = "lblFirewallDescription"
        '
        'tCtrlMain4Autre_grpDL_Hosts
        '
        Me.tCtrlMain4Autre_grpDL_Hosts.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tCtrlMain4Autre_grpDL_Hosts.Controls.Add(Me.tCtrlAdzH_lnkINFO)
        Me.tCtrlMain4Autre_grpDL_Hosts.Controls.Add(Me.tCtrlAdzHUpdate_lnkGetUpdate)
        Me.tCtrlMain4Autre_grpDL_Hosts.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlMain4Autre_grpDL_Hosts.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4Autre_grpDL_Hosts.Location = New System.Drawing.Point(465, 304)
        Me.tCtrlMain4Autre_grpDL_Hosts.Name = "tCtrlMain4Autre_grpDL_Hosts"
        Me.tCtrlMain4Autre_grpDL_Hosts.Size = New System.Drawing.Size(136, 85)
        Me.tCtrlMain4Autre_grpDL_Hosts.TabIndex = 39
        Me.tCtrlMain4Autre_grpDL_Hosts.TabStop = False
        Me.tCtrlMain4Autre_grpDL_Hosts.Text = "Ajouter un Hosts"
        Me.tCtrlMain4Autre_grpDL_Hosts.Visible = False
        '
        'tCtrlAdzH_lnkINFO
        '
        Me.tCtrlAdzH_lnkINFO.AutoSize = True
        Me.tCtrlAdzH_lnkINFO.LinkColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlAdzH_lnkINFO.Location = New System.Drawing.Point(17, 53)
        Me.tCtrlAdzH_lnkINFO.Name = "tCtrlAdzH_lnkINFO"
        Me.tCtrlAdzH_lnkINFO.Size = New System.Drawing.Size(75, 17)
        Me.tCtrlAdzH_lnkINFO.TabIndex = 59
        Me.tCtrlAdzH_lnkINFO.TabStop = True
        Me.tCtrlAdzH_lnkINFO.Text = "Information"
        '
        'tCtrlAdzHUpdate_lnkGetUpdate
        '
        Me.tCtrlAdzHUpdate_lnkGetUpdate.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlAdzHUpdate_lnkGetUpdate.AutoSize = True
        Me.tCtrlAdzHUpdate_lnkGetUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tCtrlAdzHUpdate_lnkGetUpdate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlAdzHUpdate_lnkGetUpdate.DisabledLinkColor = System.Drawing.SystemColors.GrayText
        Me.tCtrlAdzHUpdate_lnkGetUpdate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlAdzHUpdate_lnkGetUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.tCtrlAdzHUpdate_lnkGetUpdate.LinkColor = System.Drawing.Color.White
        Me.tCtrlAdzHUpdate_lnkGetUpdate.Location = New System.Drawing.Point(17, 27)
        Me.tCtrlAdzHUpdate_lnkGetUpdate.Name = "tCtrlAdzHUpdate_lnkGetUpdate"
        Me.tCtrlAdzHUpdate_lnkGetUpdate.Size = New System.Drawing.Size(76, 22)
        Me.tCtrlAdzHUpdate_lnkGetUpdate.TabIndex = 58
        Me.tCtrlAdzHUpdate_lnkGetUpdate.TabStop = True
        Me.tCtrlAdzHUpdate_lnkGetUpdate.Text = "AdZHosts"
        Me.tCtrlAdzHUpdate_lnkGetUpdate.VisitedLinkColor = System.Drawing.Color.White
        '
        'tCtrlMain4Autre_grpFichierHosts
        '
        Me.tCtrlMain4Autre_grpFichierHosts.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4Autre_grpFichierHosts.Controls.Add(Me.tCtrlMain4Autre_HF_btn_New)
        Me.tCtrlMain4Autre_grpFichierHosts.Controls.Add(Me.tCtrlMain4Autre_chklbxHosts)
        Me.tCtrlMain4Autre_grpFichierHosts.Controls.Add(Me.tCtrlMain4Autre_chkDNSOff)
        Me.tCtrlMain4Autre_grpFichierHosts.Controls.Add(Me.tCtrlMain4Autre_btnRefresh)
        Me.tCtrlMain4Autre_grpFichierHosts.Controls.Add(Me.tCtrlMain4Autre_btnExplorer)
        Me.tCtrlMain4Autre_grpFichierHosts.Controls.Add(Me.tCtrlMain4Autre_lblHostDescription)
        Me.tCtrlMain4Autre_grpFichierHosts.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain4Autre_grpFichierHosts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain4Autre_grpFichierHosts.Location = New System.Drawing.Point(6, 6)
        Me.tCtrlMain4Autre_grpFichierHosts.Name = "tCtrlMain4Autre_grpFichierHosts"
        Me.tCtrlMain4Autre_grpFichierHosts.Size = New System.Drawing.Size(428, 192)
        Me.tCtrlMain4Autre_grpFichierHosts.TabIndex = 39
        Me.tCtrlMain4Autre_grpFichierHosts.TabStop = False
        Me.tCtrlMain4Autre_grpFichierHosts.Text = "Fichier Hosts"
        '
        'tCtrlMain4Autre_HF_btn_New
        '
        Me.tCtrlMain4Autre_HF_btn_New.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_HF_btn_New.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_HF_btn_New.BorderShow = True
        Me.tCtrlMain4Autre_HF_btn_New.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_HF_btn_New.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_HF_btn_New.Image = CType(resources.GetObject("tCtrlMain4Autre_HF_btn_New.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_HF_btn_New.Location = New System.Drawing.Point(295, 98)
        Me.tCtrlMain4Autre_HF_btn_New.Name = "tCtrlMain4Autre_HF_btn_New"
        Me.tCtrlMain4Autre_HF_btn_New.Size = New System.Drawing.Size(126, 27)
        Me.tCtrlMain4Autre_HF_btn_New.TabIndex = 8
        Me.tCtrlMain4Autre_HF_btn_New.Text = "Ajouter"
        Me.tCtrlMain4Autre_HF_btn_New.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_chklbxHosts
        '
        Me.tCtrlMain4Autre_chklbxHosts.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4Autre_chklbxHosts.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tCtrlMain4Autre_chklbxHosts.CheckOnClick = True
        Me.tCtrlMain4Autre_chklbxHosts.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_chklbxHosts.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4Autre_chklbxHosts.FormattingEnabled = True
        Me.tCtrlMain4Autre_chklbxHosts.Location = New System.Drawing.Point(15, 132)
        Me.tCtrlMain4Autre_chklbxHosts.Name = "tCtrlMain4Autre_chklbxHosts"
        Me.tCtrlMain4Autre_chklbxHosts.Size = New System.Drawing.Size(274, 60)
        Me.tCtrlMain4Autre_chklbxHosts.TabIndex = 7
        '
        'tCtrlMain4Autre_chkDNSOff
        '
        Me.tCtrlMain4Autre_chkDNSOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_chkDNSOff.AutoSize = True
        Me.tCtrlMain4Autre_chkDNSOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_chkDNSOff.Font = New System.Drawing.Font("Segoe UI", 10.25!)
        Me.tCtrlMain4Autre_chkDNSOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlMain4Autre_chkDNSOff.Location = New System.Drawing.Point(14, 100)
        Me.tCtrlMain4Autre_chkDNSOff.Name = "tCtrlMain4Autre_chkDNSOff"
        Me.tCtrlMain4Autre_chkDNSOff.Size = New System.Drawing.Size(220, 23)
        Me.tCtrlMain4Autre_chkDNSOff.TabIndex = 6
        Me.tCtrlMain4Autre_chkDNSOff.Text = "Désactiver le service Client DNS"
        Me.tCtrlMain4Autre_chkDNSOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_btnRefresh
        '
        Me.tCtrlMain4Autre_btnRefresh.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnRefresh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnRefresh.BorderShow = True
        Me.tCtrlMain4Autre_btnRefresh.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnRefresh.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnRefresh.Image = CType(resources.GetObject("tCtrlMain4Autre_btnRefresh.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnRefresh.Location = New System.Drawing.Point(295, 162)
        Me.tCtrlMain4Autre_btnRefresh.Name = "tCtrlMain4Autre_btnRefresh"
        Me.tCtrlMain4Autre_btnRefresh.Size = New System.Drawing.Size(126, 27)
        Me.tCtrlMain4Autre_btnRefresh.TabIndex = 5
        Me.tCtrlMain4Autre_btnRefresh.Text = "Actualiser"
        Me.tCtrlMain4Autre_btnRefresh.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_btnExplorer
        '
        Me.tCtrlMain4Autre_btnExplorer.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_btnExplorer.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_btnExplorer.BorderShow = True
        Me.tCtrlMain4Autre_btnExplorer.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_btnExplorer.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_btnExplorer.Image = CType(resources.GetObject("tCtrlMain4Autre_btnExplorer.Image"), System.Drawing.Image)
        Me.tCtrlMain4Autre_btnExplorer.Location = New System.Drawing.Point(295, 131)
        Me.tCtrlMain4Autre_btnExplorer.Name = "tCtrlMain4Autre_btnExplorer"
        Me.tCtrlMain4Autre_btnExplorer.Size = New System.Drawing.Size(126, 27)
        Me.tCtrlMain4Autre_btnExplorer.TabIndex = 4
        Me.tCtrlMain4Autre_btnExplorer.Text = "Explorer"
        Me.tCtrlMain4Autre_btnExplorer.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_lblHostDescription
        '
        Me.tCtrlMain4Autre_lblHostDescription.AutoSize = True
        Me.tCtrlMain4Autre_lblHostDescription.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_lblHostDescription.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_lblHostDescription.Location = New System.Drawing.Point(11, 31)
        Me.tCtrlMain4Autre_lblHostDescription.Name = "tCtrlMain4Autre_lblHostDescription"
        Me.tCtrlMain4Autre_lblHostDescription.Size = New System.Drawing.Size(121, 19)
        Me.tCtrlMain4Autre_lblHostDescription.TabIndex = 3
        Me.tCtrlMain4Autre_lblHostDescription.Text = "lblHostDescription"
        '
        'tCtrlMain4Autre_grpInfosOEM
        '
        Me.tCtrlMain4Autre_grpInfosOEM.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_tbxSupportURL)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_tbxModel)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_lblModel)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_lblSupportURL)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_lblManufacturer)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_rdbInfosOEMOff)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_tbxManufacturer)
        Me.tCtrlMain4Autre_grpInfosOEM.Controls.Add(Me.tCtrlMain4Autre_rdbInfosOEMOn)
        Me.tCtrlMain4Autre_grpInfosOEM.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain4Autre_grpInfosOEM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain4Autre_grpInfosOEM.Location = New System.Drawing.Point(452, 7)
        Me.tCtrlMain4Autre_grpInfosOEM.Name = "tCtrlMain4Autre_grpInfosOEM"
        Me.tCtrlMain4Autre_grpInfosOEM.Size = New System.Drawing.Size(153, 290)
        Me.tCtrlMain4Autre_grpInfosOEM.TabIndex = 38
        Me.tCtrlMain4Autre_grpInfosOEM.TabStop = False
        Me.tCtrlMain4Autre_grpInfosOEM.Text = "Informations OEM"
        '
        'tCtrlMain4Autre_tbxSupportURL
        '
        Me.tCtrlMain4Autre_tbxSupportURL.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tCtrlMain4Autre_tbxSupportURL.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_tbxSupportURL.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlMain4Autre_tbxSupportURL.Enabled = False
        Me.tCtrlMain4Autre_tbxSupportURL.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_tbxSupportURL.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4Autre_tbxSupportURL.Location = New System.Drawing.Point(12, 257)
        Me.tCtrlMain4Autre_tbxSupportURL.Name = "tCtrlMain4Autre_tbxSupportURL"
        Me.tCtrlMain4Autre_tbxSupportURL.Size = New System.Drawing.Size(136, 25)
        Me.tCtrlMain4Autre_tbxSupportURL.TabIndex = 7
        '
        'tCtrlMain4Autre_tbxModel
        '
        Me.tCtrlMain4Autre_tbxModel.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tCtrlMain4Autre_tbxModel.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_tbxModel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlMain4Autre_tbxModel.Enabled = False
        Me.tCtrlMain4Autre_tbxModel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_tbxModel.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4Autre_tbxModel.Location = New System.Drawing.Point(12, 193)
        Me.tCtrlMain4Autre_tbxModel.Name = "tCtrlMain4Autre_tbxModel"
        Me.tCtrlMain4Autre_tbxModel.Size = New System.Drawing.Size(136, 25)
        Me.tCtrlMain4Autre_tbxModel.TabIndex = 6
        '
        'tCtrlMain4Autre_lblModel
        '
        Me.tCtrlMain4Autre_lblModel.AutoSize = True
        Me.tCtrlMain4Autre_lblModel.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_lblModel.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_lblModel.Location = New System.Drawing.Point(12, 171)
        Me.tCtrlMain4Autre_lblModel.Name = "tCtrlMain4Autre_lblModel"
        Me.tCtrlMain4Autre_lblModel.Size = New System.Drawing.Size(48, 19)
        Me.tCtrlMain4Autre_lblModel.TabIndex = 3
        Me.tCtrlMain4Autre_lblModel.Text = "Model"
        '
        'tCtrlMain4Autre_lblSupportURL
        '
        Me.tCtrlMain4Autre_lblSupportURL.AutoSize = True
        Me.tCtrlMain4Autre_lblSupportURL.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_lblSupportURL.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_lblSupportURL.Location = New System.Drawing.Point(12, 235)
        Me.tCtrlMain4Autre_lblSupportURL.Name = "tCtrlMain4Autre_lblSupportURL"
        Me.tCtrlMain4Autre_lblSupportURL.Size = New System.Drawing.Size(87, 19)
        Me.tCtrlMain4Autre_lblSupportURL.TabIndex = 4
        Me.tCtrlMain4Autre_lblSupportURL.Text = "Support URL"
        '
        'tCtrlMain4Autre_lblManufacturer
        '
        Me.tCtrlMain4Autre_lblManufacturer.AutoSize = True
        Me.tCtrlMain4Autre_lblManufacturer.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_lblManufacturer.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_lblManufacturer.Location = New System.Drawing.Point(12, 108)
        Me.tCtrlMain4Autre_lblManufacturer.Name = "tCtrlMain4Autre_lblManufacturer"
        Me.tCtrlMain4Autre_lblManufacturer.Size = New System.Drawing.Size(92, 19)
        Me.tCtrlMain4Autre_lblManufacturer.TabIndex = 2
        Me.tCtrlMain4Autre_lblManufacturer.Text = "Manufacturer"
        '
        'tCtrlMain4Autre_rdbInfosOEMOff
        '
        Me.tCtrlMain4Autre_rdbInfosOEMOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_rdbInfosOEMOff.AutoSize = True
        Me.tCtrlMain4Autre_rdbInfosOEMOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_rdbInfosOEMOff.Checked = True
        Me.tCtrlMain4Autre_rdbInfosOEMOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_rdbInfosOEMOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_rdbInfosOEMOff.Location = New System.Drawing.Point(9, 72)
        Me.tCtrlMain4Autre_rdbInfosOEMOff.Name = "tCtrlMain4Autre_rdbInfosOEMOff"
        Me.tCtrlMain4Autre_rdbInfosOEMOff.Size = New System.Drawing.Size(90, 23)
        Me.tCtrlMain4Autre_rdbInfosOEMOff.TabIndex = 1
        Me.tCtrlMain4Autre_rdbInfosOEMOff.TabStop = True
        Me.tCtrlMain4Autre_rdbInfosOEMOff.Text = "Désactiver"
        Me.tCtrlMain4Autre_rdbInfosOEMOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain4Autre_tbxManufacturer
        '
        Me.tCtrlMain4Autre_tbxManufacturer.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tCtrlMain4Autre_tbxManufacturer.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_tbxManufacturer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlMain4Autre_tbxManufacturer.Enabled = False
        Me.tCtrlMain4Autre_tbxManufacturer.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_tbxManufacturer.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4Autre_tbxManufacturer.Location = New System.Drawing.Point(12, 130)
        Me.tCtrlMain4Autre_tbxManufacturer.Name = "tCtrlMain4Autre_tbxManufacturer"
        Me.tCtrlMain4Autre_tbxManufacturer.Size = New System.Drawing.Size(136, 25)
        Me.tCtrlMain4Autre_tbxManufacturer.TabIndex = 5
        '
        'tCtrlMain4Autre_rdbInfosOEMOn
        '
        Me.tCtrlMain4Autre_rdbInfosOEMOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4Autre_rdbInfosOEMOn.AutoSize = True
        Me.tCtrlMain4Autre_rdbInfosOEMOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4Autre_rdbInfosOEMOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4Autre_rdbInfosOEMOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4Autre_rdbInfosOEMOn.Location = New System.Drawing.Point(9, 42)
        Me.tCtrlMain4Autre_rdbInfosOEMOn.Name = "tCtrlMain4Autre_rdbInfosOEMOn"
        Me.tCtrlMain4Autre_rdbInfosOEMOn.Size = New System.Drawing.Size(69, 23)
        Me.tCtrlMain4Autre_rdbInfosOEMOn.TabIndex = 0
        Me.tCtrlMain4Autre_rdbInfosOEMOn.Text = "Activer"
        Me.tCtrlMain4Autre_rdbInfosOEMOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain4bChoco
        '
        Me.tCtrlMain4bChoco.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_btnChocoRemove)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_grpAddPck)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_btnChocoSelectAll)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_btnRefresh)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_btnChocosExplore)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_btnSearch)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_tbxSearch)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChoco_chklbxChocos)
        Me.tCtrlMain4bChoco.Controls.Add(Me.tCtrlMain4bChocolatey_chkEnableChoco)
        Me.tCtrlMain4bChoco.Location = New System.Drawing.Point(94, 2)
        Me.tCtrlMain4bChoco.Name = "tCtrlMain4bChoco"
        Me.tCtrlMain4bChoco.Size = New System.Drawing.Size(608, 395)
        Me.tCtrlMain4bChoco.TabIndex = 8
        Me.tCtrlMain4bChoco.Text = "Chocolatey"
        '
        'tCtrlMain4bChoco_btnChocoRemove
        '
        Me.tCtrlMain4bChoco_btnChocoRemove.Enabled = False
        Me.tCtrlMain4bChoco_btnChocoRemove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4bChoco_btnChocoRemove.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlMain4bChoco_btnChocoRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlMain4bChoco_btnChocoRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tCtrlMain4bChoco_btnChocoRemove.Image = CType(resources.GetObject("tCtrlMain4bChoco_btnChocoRemove.Image"), System.Drawing.Image)
        Me.tCtrlMain4bChoco_btnChocoRemove.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlMain4bChoco_btnChocoRemove.Location = New System.Drawing.Point(6, 288)
        Me.tCtrlMain4bChoco_btnChocoRemove.Name = "tCtrlMain4bChoco_btnChocoRemove"
        Me.tCtrlMain4bChoco_btnChocoRemove.Size = New System.Drawing.Size(198, 30)
        Me.tCtrlMain4bChoco_btnChocoRemove.TabIndex = 59
        Me.tCtrlMain4bChoco_btnChocoRemove.Text = "Supprimer le paquet"
        Me.tCtrlMain4bChoco_btnChocoRemove.UseVisualStyleBackColor = True
        '
        'tCtrlMain4bChoco_grpAddPck
        '
        Me.tCtrlMain4bChoco_grpAddPck.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4bChoco_grpAddPck.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain4bChoco_grpAddPck.Controls.Add(Me.tCtrlMain4bChoco_btnHelp)
        Me.tCtrlMain4bChoco_grpAddPck.Controls.Add(Me.tCtrlMain4bChoco_LbCMD)
        Me.tCtrlMain4bChoco_grpAddPck.Controls.Add(Me.tCtrlMain4bChoco_LbName)
        Me.tCtrlMain4bChoco_grpAddPck.Controls.Add(Me.tCtrlMain4bChoco_tbxNamePck)
        Me.tCtrlMain4bChoco_grpAddPck.Controls.Add(Me.tCtrlMain4bChoco_btnNamePckOK)
        Me.tCtrlMain4bChoco_grpAddPck.Controls.Add(Me.tCtrlMain4bChoco_tbxCmdsPck)
        Me.tCtrlMain4bChoco_grpAddPck.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain4bChoco_grpAddPck.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain4bChoco_grpAddPck.Location = New System.Drawing.Point(4, 65)
        Me.tCtrlMain4bChoco_grpAddPck.Name = "tCtrlMain4bChoco_grpAddPck"
        Me.tCtrlMain4bChoco_grpAddPck.Size = New System.Drawing.Size(209, 131)
        Me.tCtrlMain4bChoco_grpAddPck.TabIndex = 58
        Me.tCtrlMain4bChoco_grpAddPck.TabStop = False
        Me.tCtrlMain4bChoco_grpAddPck.Text = "Ajouter un paquet :"
        '
        'tCtrlMain4bChoco_btnHelp
        '
        Me.tCtrlMain4bChoco_btnHelp.AccentColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.tCtrlMain4bChoco_btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tCtrlMain4bChoco_btnHelp.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tCtrlMain4bChoco_btnHelp.BorderShow = True
        Me.tCtrlMain4bChoco_btnHelp.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.tCtrlMain4bChoco_btnHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tCtrlMain4bChoco_btnHelp.Location = New System.Drawing.Point(168, 19)
        Me.tCtrlMain4bChoco_btnHelp.Name = "tCtrlMain4bChoco_btnHelp"
        Me.tCtrlMain4bChoco_btnHelp.Size = New System.Drawing.Size(29, 25)
        Me.tCtrlMain4bChoco_btnHelp.TabIndex = 60
        Me.tCtrlMain4bChoco_btnHelp.Text = "?"
        Me.tCtrlMain4bChoco_btnHelp.UseVisualStyleBackColor = True
        '
        'tCtrlMain4bChoco_LbCMD
        '
        Me.tCtrlMain4bChoco_LbCMD.AutoSize = True
        Me.tCtrlMain4bChoco_LbCMD.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain4bChoco_LbCMD.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4bChoco_LbCMD.Location = New System.Drawing.Point(6, 74)
        Me.tCtrlMain4bChoco_LbCMD.Name = "tCtrlMain4bChoco_LbCMD"
        Me.tCtrlMain4bChoco_LbCMD.Size = New System.Drawing.Size(93, 20)
        Me.tCtrlMain4bChoco_LbCMD.TabIndex = 60
        Me.tCtrlMain4bChoco_LbCMD.Text = "Commande :"
        '
        'tCtrlMain4bChoco_LbName
        '
        Me.tCtrlMain4bChoco_LbName.AutoSize = True
        Me.tCtrlMain4bChoco_LbName.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain4bChoco_LbName.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4bChoco_LbName.Location = New System.Drawing.Point(6, 24)
        Me.tCtrlMain4bChoco_LbName.Name = "tCtrlMain4bChoco_LbName"
        Me.tCtrlMain4bChoco_LbName.Size = New System.Drawing.Size(49, 20)
        Me.tCtrlMain4bChoco_LbName.TabIndex = 59
        Me.tCtrlMain4bChoco_LbName.Text = "Nom :"
        '
        'tCtrlMain4bChoco_tbxNamePck
        '
        Me.tCtrlMain4bChoco_tbxNamePck.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tCtrlMain4bChoco_tbxNamePck.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4bChoco_tbxNamePck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlMain4bChoco_tbxNamePck.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4bChoco_tbxNamePck.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4bChoco_tbxNamePck.Location = New System.Drawing.Point(0, 45)
        Me.tCtrlMain4bChoco_tbxNamePck.Name = "tCtrlMain4bChoco_tbxNamePck"
        Me.tCtrlMain4bChoco_tbxNamePck.Size = New System.Drawing.Size(198, 25)
        Me.tCtrlMain4bChoco_tbxNamePck.TabIndex = 54
        '
        'tCtrlMain4bChoco_btnNamePckOK
        '
        Me.tCtrlMain4bChoco_btnNamePckOK.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4bChoco_btnNamePckOK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4bChoco_btnNamePckOK.BorderShow = True
        Me.tCtrlMain4bChoco_btnNamePckOK.Enabled = False
        Me.tCtrlMain4bChoco_btnNamePckOK.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4bChoco_btnNamePckOK.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4bChoco_btnNamePckOK.Image = CType(resources.GetObject("tCtrlMain4bChoco_btnNamePckOK.Image"), System.Drawing.Image)
        Me.tCtrlMain4bChoco_btnNamePckOK.Location = New System.Drawing.Point(168, 95)
        Me.tCtrlMain4bChoco_btnNamePckOK.Name = "tCtrlMain4bChoco_btnNamePckOK"
        Me.tCtrlMain4bChoco_btnNamePckOK.Size = New System.Drawing.Size(30, 25)
        Me.tCtrlMain4bChoco_btnNamePckOK.TabIndex = 55
        Me.tCtrlMain4bChoco_btnNamePckOK.Text = "Search"
        Me.tCtrlMain4bChoco_btnNamePckOK.UseVisualStyleBackColor = True
        '
        'tCtrlMain4bChoco_tbxCmdsPck
        '
        Me.tCtrlMain4bChoco_tbxCmdsPck.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tCtrlMain4bChoco_tbxCmdsPck.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4bChoco_tbxCmdsPck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlMain4bChoco_tbxCmdsPck.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4bChoco_tbxCmdsPck.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain4bChoco_tbxCmdsPck.Location = New System.Drawing.Point(0, 95)
        Me.tCtrlMain4bChoco_tbxCmdsPck.Name = "tCtrlMain4bChoco_tbxCmdsPck"
        Me.tCtrlMain4bChoco_tbxCmdsPck.Size = New System.Drawing.Size(165, 25)
        Me.tCtrlMain4bChoco_tbxCmdsPck.TabIndex = 56
        '
        'tCtrlMain4bChoco_btnPB_ChocoLinkWeb
        '
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Image = CType(resources.GetObject("tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Image"), System.Drawing.Image)
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Location = New System.Drawing.Point(6, 333)
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Name = "tCtrlMain4bChoco_btnPB_ChocoLinkWeb"
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.Size = New System.Drawing.Size(193, 58)
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.TabIndex = 53
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb.TabStop = False
        '
        'tCtrlMain4bChoco_btnChocoSelectAll
        '
        Me.tCtrlMain4bChoco_btnChocoSelectAll.Enabled = False
        Me.tCtrlMain4bChoco_btnChocoSelectAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4bChoco_btnChocoSelectAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlMain4bChoco_btnChocoSelectAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlMain4bChoco_btnChocoSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tCtrlMain4bChoco_btnChocoSelectAll.Image = CType(resources.GetObject("tCtrlMain4bChoco_btnChocoSelectAll.Image"), System.Drawing.Image)
        Me.tCtrlMain4bChoco_btnChocoSelectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlMain4bChoco_btnChocoSelectAll.Location = New System.Drawing.Point(6, 209)
        Me.tCtrlMain4bChoco_btnChocoSelectAll.Name = "tCtrlMain4bChoco_btnChocoSelectAll"
        Me.tCtrlMain4bChoco_btnChocoSelectAll.Size = New System.Drawing.Size(198, 30)
        Me.tCtrlMain4bChoco_btnChocoSelectAll.TabIndex = 52
        Me.tCtrlMain4bChoco_btnChocoSelectAll.Text = "Sélectionner tout"
        Me.tCtrlMain4bChoco_btnChocoSelectAll.UseVisualStyleBackColor = True
        '
        'tCtrlMain4bChoco_btnRefresh
        '
        Me.tCtrlMain4bChoco_btnRefresh.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain4bChoco_btnRefresh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain4bChoco_btnRefresh.BorderShow = True
        Me.tCtrlMain4bChoco_btnRefresh.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain4bChoco_btnRefresh.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain4bChoco_btnRefresh.Image = CType(resources.GetObject("tCtrlMain4bChoco_btnRefresh.Image"), System.Drawing.Image)
        Me.tCtrlMain4bChoco_btnRefresh.Location = New System.Drawing.Point(177, 249)
        Me.tCtrlMain4bChoco_btnRefresh.Name = "tCtrlMain4bChoco_btnRefresh"
        Me.tCtrlMain4bChoco_btnRefresh.Size = New System.Drawing.Size(27, 30)
    End Sub

End Class
