Partial Class mForm
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mForm))
        Me.tCtrlMain6Win8_lblDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlMain6Win8_lblDescription.Location = New System.Drawing.Point(8, 19)
        Me.tCtrlMain6Win8_lblDescription.Name = "tCtrlMain6Win8_lblDescription"
        Me.tCtrlMain6Win8_lblDescription.Size = New System.Drawing.Size(306, 21)
        Me.tCtrlMain6Win8_lblDescription.TabIndex = 38
        Me.tCtrlMain6Win8_lblDescription.Text = "Sélectionnez les Modern Apps à supprimer"
        Me.tCtrlMain6Win8_lblDescription.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tCtrlMain8W10
        '
        Me.tCtrlMain8W10.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain8W10.Controls.Add(Me.tCtrlMain8W10Apps_AddWebExp)
        Me.tCtrlMain8W10.Controls.Add(Me.LbInfoApps)
        Me.tCtrlMain8W10.Controls.Add(Me.tCtrlMain8_btnSelectAll)
        Me.tCtrlMain8W10.Controls.Add(Me.tCtrlMain8W10_lblDescription)
        Me.tCtrlMain8W10.Controls.Add(Me.tCtrlMain8W10_btnSearch)
        Me.tCtrlMain8W10.Controls.Add(Me.tCtrlMain8W10_tbxSearch)
        Me.tCtrlMain8W10.Controls.Add(Me.tCtrlMain8W10Apps_chklbxMAW10)
        Me.tCtrlMain8W10.Location = New System.Drawing.Point(94, 2)
        Me.tCtrlMain8W10.Name = "tCtrlMain8W10"
        Me.tCtrlMain8W10.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlMain8W10.Size = New System.Drawing.Size(608, 395)
        Me.tCtrlMain8W10.TabIndex = 7
        Me.tCtrlMain8W10.Text = "Apps"
        '
        'tCtrlMain8W10Apps_AddWebExp
        '
        Me.tCtrlMain8W10Apps_AddWebExp.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain8W10Apps_AddWebExp.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain8W10Apps_AddWebExp.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain8W10Apps_AddWebExp.BorderShow = True
        Me.tCtrlMain8W10Apps_AddWebExp.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain8W10Apps_AddWebExp.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain8W10Apps_AddWebExp.Image = CType(resources.GetObject("tCtrlMain8W10Apps_AddWebExp.Image"), System.Drawing.Image)
        Me.tCtrlMain8W10Apps_AddWebExp.Location = New System.Drawing.Point(179, 214)
        Me.tCtrlMain8W10Apps_AddWebExp.Name = "tCtrlMain8W10Apps_AddWebExp"
        Me.tCtrlMain8W10Apps_AddWebExp.Size = New System.Drawing.Size(29, 17)
        Me.tCtrlMain8W10Apps_AddWebExp.TabIndex = 49
        Me.tCtrlMain8W10Apps_AddWebExp.Text = "Search"
        Me.tCtrlMain8W10Apps_AddWebExp.UseVisualStyleBackColor = False
        Me.tCtrlMain8W10Apps_AddWebExp.Visible = False
        '
        'LbInfoApps
        '
        Me.LbInfoApps.AutoSize = True
        Me.LbInfoApps.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbInfoApps.ForeColor = System.Drawing.Color.Gainsboro
        Me.LbInfoApps.Location = New System.Drawing.Point(6, 105)
        Me.LbInfoApps.Name = "LbInfoApps"
        Me.LbInfoApps.Size = New System.Drawing.Size(233, 285)
        Me.LbInfoApps.TabIndex = 48
        Me.LbInfoApps.Text = resources.GetString("LbInfoApps.Text")
        '
        'tCtrlMain8_btnSelectAll
        '
        Me.tCtrlMain8_btnSelectAll.Enabled = False
        Me.tCtrlMain8_btnSelectAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain8_btnSelectAll.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(75, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlMain8_btnSelectAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tCtrlMain8_btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tCtrlMain8_btnSelectAll.Image = CType(resources.GetObject("tCtrlMain8_btnSelectAll.Image"), System.Drawing.Image)
        Me.tCtrlMain8_btnSelectAll.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tCtrlMain8_btnSelectAll.Location = New System.Drawing.Point(10, 57)
        Me.tCtrlMain8_btnSelectAll.Name = "tCtrlMain8_btnSelectAll"
        Me.tCtrlMain8_btnSelectAll.Size = New System.Drawing.Size(198, 30)
        Me.tCtrlMain8_btnSelectAll.TabIndex = 47
        Me.tCtrlMain8_btnSelectAll.Text = "Sélectionner tout"
        Me.tCtrlMain8_btnSelectAll.UseVisualStyleBackColor = True
        '
        'tCtrlMain8W10_lblDescription
        '
        Me.tCtrlMain8W10_lblDescription.AutoSize = True
        Me.tCtrlMain8W10_lblDescription.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain8W10_lblDescription.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain8W10_lblDescription.Location = New System.Drawing.Point(220, 14)
        Me.tCtrlMain8W10_lblDescription.Name = "tCtrlMain8W10_lblDescription"
        Me.tCtrlMain8W10_lblDescription.Size = New System.Drawing.Size(200, 20)
        Me.tCtrlMain8W10_lblDescription.TabIndex = 46
        Me.tCtrlMain8W10_lblDescription.Text = "Aucune Modern App trouvée"
        '
        'tCtrlMain8W10_btnSearch
        '
        Me.tCtrlMain8W10_btnSearch.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain8W10_btnSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain8W10_btnSearch.BorderShow = True
        Me.tCtrlMain8W10_btnSearch.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain8W10_btnSearch.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain8W10_btnSearch.Image = CType(resources.GetObject("tCtrlMain8W10_btnSearch.Image"), System.Drawing.Image)
        Me.tCtrlMain8W10_btnSearch.Location = New System.Drawing.Point(178, 12)
        Me.tCtrlMain8W10_btnSearch.Name = "tCtrlMain8W10_btnSearch"
        Me.tCtrlMain8W10_btnSearch.Size = New System.Drawing.Size(30, 25)
        Me.tCtrlMain8W10_btnSearch.TabIndex = 45
        Me.tCtrlMain8W10_btnSearch.Text = "Search"
        Me.tCtrlMain8W10_btnSearch.UseVisualStyleBackColor = True
        '
        'tCtrlMain8W10_tbxSearch
        '
        Me.tCtrlMain8W10_tbxSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.tCtrlMain8W10_tbxSearch.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain8W10_tbxSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlMain8W10_tbxSearch.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain8W10_tbxSearch.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain8W10_tbxSearch.Location = New System.Drawing.Point(10, 12)
        Me.tCtrlMain8W10_tbxSearch.Name = "tCtrlMain8W10_tbxSearch"
        Me.tCtrlMain8W10_tbxSearch.Size = New System.Drawing.Size(165, 25)
        Me.tCtrlMain8W10_tbxSearch.TabIndex = 6
        '
        'tCtrlMain8W10Apps_chklbxMAW10
        '
        Me.tCtrlMain8W10Apps_chklbxMAW10.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain8W10Apps_chklbxMAW10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tCtrlMain8W10Apps_chklbxMAW10.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.tCtrlMain8W10Apps_chklbxMAW10.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain8W10Apps_chklbxMAW10.FormattingEnabled = True
        Me.tCtrlMain8W10Apps_chklbxMAW10.Location = New System.Drawing.Point(241, 48)
        Me.tCtrlMain8W10Apps_chklbxMAW10.Name = "tCtrlMain8W10Apps_chklbxMAW10"
        Me.tCtrlMain8W10Apps_chklbxMAW10.Size = New System.Drawing.Size(361, 330)
        Me.tCtrlMain8W10Apps_chklbxMAW10.TabIndex = 1
        '
        'mFormTheme_pnlEndInstall
        '
        Me.mFormTheme_pnlEndInstall.Controls.Add(Me.mFormTheme_btnReboot)
        Me.mFormTheme_pnlEndInstall.Controls.Add(Me.mFormTheme_btnShutdown)
        Me.mFormTheme_pnlEndInstall.Controls.Add(Me.mFormTheme_lblQuestion)
        Me.mFormTheme_pnlEndInstall.Controls.Add(Me.mFormTheme_lblSourire)
        Me.mFormTheme_pnlEndInstall.Location = New System.Drawing.Point(6, 368)
        Me.mFormTheme_pnlEndInstall.Name = "mFormTheme_pnlEndInstall"
        Me.mFormTheme_pnlEndInstall.Size = New System.Drawing.Size(736, 44)
        Me.mFormTheme_pnlEndInstall.TabIndex = 32
        Me.mFormTheme_pnlEndInstall.Visible = False
        '
        'mFormTheme_btnReboot
        '
        Me.mFormTheme_btnReboot.AccentColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_btnReboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.mFormTheme_btnReboot.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnReboot.BorderShow = True
        Me.mFormTheme_btnReboot.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.mFormTheme_btnReboot.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnReboot.Location = New System.Drawing.Point(602, 6)
        Me.mFormTheme_btnReboot.Name = "mFormTheme_btnReboot"
        Me.mFormTheme_btnReboot.Size = New System.Drawing.Size(132, 32)
        Me.mFormTheme_btnReboot.TabIndex = 3
        Me.mFormTheme_btnReboot.Text = "Redémarrer"
        Me.mFormTheme_btnReboot.UseVisualStyleBackColor = False
        '
        'mFormTheme_btnShutdown
        '
        Me.mFormTheme_btnShutdown.AccentColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_btnShutdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.mFormTheme_btnShutdown.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnShutdown.BorderShow = True
        Me.mFormTheme_btnShutdown.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.mFormTheme_btnShutdown.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnShutdown.Location = New System.Drawing.Point(464, 6)
        Me.mFormTheme_btnShutdown.Name = "mFormTheme_btnShutdown"
        Me.mFormTheme_btnShutdown.Size = New System.Drawing.Size(132, 32)
        Me.mFormTheme_btnShutdown.TabIndex = 2
        Me.mFormTheme_btnShutdown.Text = "Arrêter"
        Me.mFormTheme_btnShutdown.UseVisualStyleBackColor = False
        '
        'mFormTheme_lblQuestion
        '
        Me.mFormTheme_lblQuestion.AutoSize = True
        Me.mFormTheme_lblQuestion.Font = New System.Drawing.Font("Segoe UI", 16.0!)
        Me.mFormTheme_lblQuestion.Location = New System.Drawing.Point(39, 7)
        Me.mFormTheme_lblQuestion.Name = "mFormTheme_lblQuestion"
        Me.mFormTheme_lblQuestion.Size = New System.Drawing.Size(242, 30)
        Me.mFormTheme_lblQuestion.TabIndex = 1
        Me.mFormTheme_lblQuestion.Text = "Que voulez-vous faire ?"
        Me.mFormTheme_lblQuestion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mFormTheme_lblSourire
        '
        Me.mFormTheme_lblSourire.AutoSize = True
        Me.mFormTheme_lblSourire.Font = New System.Drawing.Font("Calibri", 21.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFormTheme_lblSourire.Location = New System.Drawing.Point(6, 4)
        Me.mFormTheme_lblSourire.Name = "mFormTheme_lblSourire"
        Me.mFormTheme_lblSourire.Size = New System.Drawing.Size(31, 35)
        Me.mFormTheme_lblSourire.TabIndex = 0
        Me.mFormTheme_lblSourire.Text = ":)"
        Me.mFormTheme_lblSourire.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'mFormTheme_btnHelp
        '
        Me.mFormTheme_btnHelp.AccentColor = System.Drawing.Color.FromArgb(CType(CType(63, Byte), Integer), CType(CType(78, Byte), Integer), CType(CType(82, Byte), Integer))
        Me.mFormTheme_btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mFormTheme_btnHelp.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_btnHelp.BorderShow = False
        Me.mFormTheme_btnHelp.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.mFormTheme_btnHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.mFormTheme_btnHelp.Location = New System.Drawing.Point(1364, -1)
        Me.mFormTheme_btnHelp.Name = "mFormTheme_btnHelp"
        Me.mFormTheme_btnHelp.Size = New System.Drawing.Size(34, 28)
        Me.mFormTheme_btnHelp.TabIndex = 37
        Me.mFormTheme_btnHelp.Text = "?"
        Me.mFormTheme_btnHelp.UseVisualStyleBackColor = True
        '
        'mFormTheme_MenuStrip
        '
        Me.mFormTheme_MenuStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.mFormTheme_MenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.mFormTheme_MenuStrip.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_tbarSelections, Me.mFormTheme_tbarTools, Me.mFormTheme_tbarSysprep, Me.mFormTheme_tbarRegedit, Me.mFormTheme_tbarRstrui})
        Me.mFormTheme_MenuStrip.Location = New System.Drawing.Point(-2, 2)
        Me.mFormTheme_MenuStrip.Name = "mFormTheme_MenuStrip"
        Me.mFormTheme_MenuStrip.Size = New System.Drawing.Size(172, 28)
        Me.mFormTheme_MenuStrip.TabIndex = 26
        Me.mFormTheme_MenuStrip.Text = "MenuStrip1"
        '
        'mFormTheme_tbarSelections
        '
        Me.mFormTheme_tbarSelections.BackColor = System.Drawing.Color.LightGray
        Me.mFormTheme_tbarSelections.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_tbarSelectionsDefaut, Me.mFormTheme_tbarSelectionsCustom, Me.tsSeparator, Me.mFormTheme_tbarSelectionsSelectAll, Me.mFormTheme_tbarSelectionsClearAll})
        Me.mFormTheme_tbarSelections.Font = New System.Drawing.Font("Segoe UI Semibold", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFormTheme_tbarSelections.ForeColor = System.Drawing.Color.Black
        Me.mFormTheme_tbarSelections.Image = CType(resources.GetObject("mFormTheme_tbarSelections.Image"), System.Drawing.Image)
        Me.mFormTheme_tbarSelections.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mFormTheme_tbarSelections.Name = "mFormTheme_tbarSelections"
        Me.mFormTheme_tbarSelections.Size = New System.Drawing.Size(105, 24)
        Me.mFormTheme_tbarSelections.Text = "Sélections"
        '
        'mFormTheme_tbarSelectionsDefaut
        '
        Me.mFormTheme_tbarSelectionsDefaut.Name = "mFormTheme_tbarSelectionsDefaut"
        Me.mFormTheme_tbarSelectionsDefaut.Size = New System.Drawing.Size(312, 24)
        Me.mFormTheme_tbarSelectionsDefaut.Text = "Défaut"
        '
        'mFormTheme_tbarSelectionsCustom
        '
        Me.mFormTheme_tbarSelectionsCustom.Name = "mFormTheme_tbarSelectionsCustom"
        Me.mFormTheme_tbarSelectionsCustom.Size = New System.Drawing.Size(312, 24)
        Me.mFormTheme_tbarSelectionsCustom.Text = "Importer sélections personnalisées"
        '
        'tsSeparator
        '
        Me.tsSeparator.Name = "tsSeparator"
        Me.tsSeparator.Size = New System.Drawing.Size(309, 6)
        '
        'mFormTheme_tbarSelectionsSelectAll
        '
        Me.mFormTheme_tbarSelectionsSelectAll.Name = "mFormTheme_tbarSelectionsSelectAll"
        Me.mFormTheme_tbarSelectionsSelectAll.Size = New System.Drawing.Size(312, 24)
        Me.mFormTheme_tbarSelectionsSelectAll.Text = "Sélectionner tout"
        '
        'mFormTheme_tbarSelectionsClearAll
        '
        Me.mFormTheme_tbarSelectionsClearAll.Name = "mFormTheme_tbarSelectionsClearAll"
        Me.mFormTheme_tbarSelectionsClearAll.Size = New System.Drawing.Size(312, 24)
        Me.mFormTheme_tbarSelectionsClearAll.Text = "Effacer tout"
        '
        'mFormTheme_tbarTools
        '
        Me.mFormTheme_tbarTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_tbarToolsMsConfig, Me.mFormTheme_tbarToolsProgrammes, Me.mFormTheme_tbarToolsHBR, Me.mFormTheme_tbarToolsDoubleDriver})
        Me.mFormTheme_tbarTools.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_tbarTools.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_tbarTools.Name = "mFormTheme_tbarTools"
        Me.mFormTheme_tbarTools.Size = New System.Drawing.Size(59, 24)
        Me.mFormTheme_tbarTools.Text = "Outils"
        '
        'mFormTheme_tbarToolsMsConfig
        '
        Me.mFormTheme_tbarToolsMsConfig.Name = "mFormTheme_tbarToolsMsConfig"
        Me.mFormTheme_tbarToolsMsConfig.Size = New System.Drawing.Size(283, 24)
        Me.mFormTheme_tbarToolsMsConfig.Text = "MsConfig"
        '
        'mFormTheme_tbarToolsProgrammes
        '
        Me.mFormTheme_tbarToolsProgrammes.Name = "mFormTheme_tbarToolsProgrammes"
        Me.mFormTheme_tbarToolsProgrammes.Size = New System.Drawing.Size(283, 24)
        Me.mFormTheme_tbarToolsProgrammes.Text = "Programmes et Fonctionnalités"
        '
        'mFormTheme_tbarToolsHBR
        '
        Me.mFormTheme_tbarToolsHBR.Name = "mFormTheme_tbarToolsHBR"
        Me.mFormTheme_tbarToolsHBR.Size = New System.Drawing.Size(283, 24)
        Me.mFormTheme_tbarToolsHBR.Text = "Hekasoft Backup - Restore"
        '
        'mFormTheme_tbarToolsDoubleDriver
        '
        Me.mFormTheme_tbarToolsDoubleDriver.Name = "mFormTheme_tbarToolsDoubleDriver"
        Me.mFormTheme_tbarToolsDoubleDriver.Size = New System.Drawing.Size(283, 24)
        Me.mFormTheme_tbarToolsDoubleDriver.Text = "Double Driver"
        '
        'mFormTheme_tbarSysprep
        '
        Me.mFormTheme_tbarSysprep.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_tbarSysprepEnableAdmin})
        Me.mFormTheme_tbarSysprep.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_tbarSysprep.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_tbarSysprep.Name = "mFormTheme_tbarSysprep"
        Me.mFormTheme_tbarSysprep.Size = New System.Drawing.Size(73, 24)
        Me.mFormTheme_tbarSysprep.Text = "Sysprep"
        Me.mFormTheme_tbarSysprep.Visible = False
        '
        'mFormTheme_tbarSysprepEnableAdmin
        '
        Me.mFormTheme_tbarSysprepEnableAdmin.BackColor = System.Drawing.SystemColors.Control
        Me.mFormTheme_tbarSysprepEnableAdmin.Name = "mFormTheme_tbarSysprepEnableAdmin"
        Me.mFormTheme_tbarSysprepEnableAdmin.Size = New System.Drawing.Size(447, 24)
        Me.mFormTheme_tbarSysprepEnableAdmin.Text = "Activer compte Admin et fermer la session sur le champ"
        '
        'mFormTheme_tbarRegedit
        '
        Me.mFormTheme_tbarRegedit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_tbarRegeditDefaultProfil})
        Me.mFormTheme_tbarRegedit.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_tbarRegedit.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_tbarRegedit.Name = "mFormTheme_tbarRegedit"
        Me.mFormTheme_tbarRegedit.Size = New System.Drawing.Size(75, 24)
        Me.mFormTheme_tbarRegedit.Text = "Registre"
        Me.mFormTheme_tbarRegedit.Visible = False
        '
        'mFormTheme_tbarRegeditDefaultProfil
        '
        Me.mFormTheme_tbarRegeditDefaultProfil.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_tbarRegeditDefaultProfil_Load, Me.mFormTheme_tbarRegeditDefaultProfil_Unload})
        Me.mFormTheme_tbarRegeditDefaultProfil.Name = "mFormTheme_tbarRegeditDefaultProfil"
        Me.mFormTheme_tbarRegeditDefaultProfil.Size = New System.Drawing.Size(186, 24)
        Me.mFormTheme_tbarRegeditDefaultProfil.Text = "Profil par défaut"
        '
        'mFormTheme_tbarRegeditDefaultProfil_Load
        '
        Me.mFormTheme_tbarRegeditDefaultProfil_Load.Name = "mFormTheme_tbarRegeditDefaultProfil_Load"
        Me.mFormTheme_tbarRegeditDefaultProfil_Load.Size = New System.Drawing.Size(147, 24)
        Me.mFormTheme_tbarRegeditDefaultProfil_Load.Text = "Charger"
        '
        'mFormTheme_tbarRegeditDefaultProfil_Unload
        '
        Me.mFormTheme_tbarRegeditDefaultProfil_Unload.Name = "mFormTheme_tbarRegeditDefaultProfil_Unload"
        Me.mFormTheme_tbarRegeditDefaultProfil_Unload.Size = New System.Drawing.Size(147, 24)
        Me.mFormTheme_tbarRegeditDefaultProfil_Unload.Text = "Décharger"
        '
        'mFormTheme_tbarRstrui
        '
        Me.mFormTheme_tbarRstrui.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_tbarRstrui.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_tbarRstrui.Name = "mFormTheme_tbarRstrui"
        Me.mFormTheme_tbarRstrui.Size = New System.Drawing.Size(230, 24)
        Me.mFormTheme_tbarRstrui.Text = "Vérifier la Restauration Système"
        Me.mFormTheme_tbarRstrui.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mFormTheme_tbarRstrui.Visible = False
        '
        'mFormTheme_btnBack
        '
        Me.mFormTheme_btnBack.AccentColor = System.Drawing.Color.Black
        Me.mFormTheme_btnBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnBack.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnBack.ForeColor = System.Drawing.Color.Black
        Me.mFormTheme_btnBack.LeftArrow = True
        Me.mFormTheme_btnBack.Location = New System.Drawing.Point(2, 2)
        Me.mFormTheme_btnBack.Name = "mFormTheme_btnBack"
        Me.mFormTheme_btnBack.RoundBorder = False
        Me.mFormTheme_btnBack.Size = New System.Drawing.Size(28, 28)
        Me.mFormTheme_btnBack.TabIndex = 27
        Me.mFormTheme_btnBack.UseVisualStyleBackColor = False
        Me.mFormTheme_btnBack.Visible = False
        '
        'mFormTheme_pgb
        '
        Me.mFormTheme_pgb.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_pgb.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_pgb.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_pgb.Location = New System.Drawing.Point(6, 412)
        Me.mFormTheme_pgb.Name = "mFormTheme_pgb"
        Me.mFormTheme_pgb.ShowPercent = False
        Me.mFormTheme_pgb.Size = New System.Drawing.Size(738, 12)
        Me.mFormTheme_pgb.TabIndex = 25
        Me.mFormTheme_pgb.Visible = False
        '
        'mFormTheme_StatusStrip
        '
        Me.mFormTheme_StatusStrip.AutoSize = False
        Me.mFormTheme_StatusStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(111, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(118, Byte), Integer))
        Me.mFormTheme_StatusStrip.BackgroundImage = CType(resources.GetObject("mFormTheme_StatusStrip.BackgroundImage"), System.Drawing.Image)
        Me.mFormTheme_StatusStrip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.mFormTheme_StatusStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.mFormTheme_StatusStrip.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.mFormTheme_StatusStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.mFormTheme_StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mFormTheme_ToolStripStatusLabel})
        Me.mFormTheme_StatusStrip.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.mFormTheme_StatusStrip.Location = New System.Drawing.Point(0, 432)
        Me.mFormTheme_StatusStrip.Name = "mFormTheme_StatusStrip"
        Me.mFormTheme_StatusStrip.Size = New System.Drawing.Size(750, 116)
        Me.mFormTheme_StatusStrip.SizingGrip = False
        Me.mFormTheme_StatusStrip.Stretch = False
        Me.mFormTheme_StatusStrip.TabIndex = 20
        Me.mFormTheme_StatusStrip.Text = "StatusStrip1"
        '
        'mFormTheme_ToolStripStatusLabel
        '
        Me.mFormTheme_ToolStripStatusLabel.AutoToolTip = True
        Me.mFormTheme_ToolStripStatusLabel.BackColor = System.Drawing.Color.Transparent
        Me.mFormTheme_ToolStripStatusLabel.BorderStyle = System.Windows.Forms.Border3DStyle.Raised
        Me.mFormTheme_ToolStripStatusLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mFormTheme_ToolStripStatusLabel.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_ToolStripStatusLabel.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_ToolStripStatusLabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mFormTheme_ToolStripStatusLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.mFormTheme_ToolStripStatusLabel.Name = "mFormTheme_ToolStripStatusLabel"
        Me.mFormTheme_ToolStripStatusLabel.Overflow = System.Windows.Forms.ToolStripItemOverflow.Always
        Me.mFormTheme_ToolStripStatusLabel.Size = New System.Drawing.Size(471, 20)
        Me.mFormTheme_ToolStripStatusLabel.Spring = True
        Me.mFormTheme_ToolStripStatusLabel.Text = "Survolez les divers éléments pour avoir accès à une description rapide"
        Me.mFormTheme_ToolStripStatusLabel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mFormTheme_ToolStripStatusLabel.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'mFormTheme_pnlNext
        '
        Me.mFormTheme_pnlNext.Controls.Add(Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL)
        Me.mFormTheme_pnlNext.Controls.Add(Me.mFormTheme_btnInstall)
        Me.mFormTheme_pnlNext.Controls.Add(Me.mFormTheme_grpEndOperations)
        Me.mFormTheme_pnlNext.Controls.Add(Me.mFormTheme_chkCreateRestorePoint)
        Me.mFormTheme_pnlNext.Controls.Add(Me.mFormTheme_lblNext)
        Me.mFormTheme_pnlNext.Location = New System.Drawing.Point(6, 38)
        Me.mFormTheme_pnlNext.Name = "mFormTheme_pnlNext"
        Me.mFormTheme_pnlNext.Size = New System.Drawing.Size(729, 386)
        Me.mFormTheme_pnlNext.TabIndex = 33
        Me.mFormTheme_pnlNext.Visible = False
        '
        'tCtrlSettings4ExpertMode_chkNoLogLANNOREL
        '
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.AutoSize = True
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Location = New System.Drawing.Point(44, 141)
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Name = "tCtrlSettings4ExpertMode_chkNoLogLANNOREL"
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Size = New System.Drawing.Size(196, 23)
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.TabIndex = 7
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Text = "Ne pas conserver le log LANNOREL"
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL.UseVisualStyleBackColor = True
        '
        'mFormTheme_btnInstall
        '
        Me.mFormTheme_btnInstall.AccentColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_btnInstall.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.mFormTheme_btnInstall.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnInstall.BorderShow = True
        Me.mFormTheme_btnInstall.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.mFormTheme_btnInstall.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnInstall.Location = New System.Drawing.Point(464, 323)
        Me.mFormTheme_btnInstall.Name = "mFormTheme_btnInstall"
        Me.mFormTheme_btnInstall.Size = New System.Drawing.Size(219, 37)
        Me.mFormTheme_btnInstall.TabIndex = 47
        Me.mFormTheme_btnInstall.Text = "Terminer l'installation"
        Me.mFormTheme_btnInstall.UseVisualStyleBackColor = False
        '
        'mFormTheme_grpEndOperations
        '
        Me.mFormTheme_grpEndOperations.BorderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.mFormTheme_grpEndOperations.Controls.Add(Me.mFormTheme_rdbShowMessage)
        Me.mFormTheme_grpEndOperations.Controls.Add(Me.mFormTheme_rdbReboot)
        Me.mFormTheme_grpEndOperations.Controls.Add(Me.mFormTheme_rdbShutdown)
        Me.mFormTheme_grpEndOperations.Controls.Add(Me.mFormTheme_chkUACOn)
        Me.mFormTheme_grpEndOperations.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.mFormTheme_grpEndOperations.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mFormTheme_grpEndOperations.Location = New System.Drawing.Point(40, 184)
        Me.mFormTheme_grpEndOperations.Name = "mFormTheme_grpEndOperations"
        Me.mFormTheme_grpEndOperations.Size = New System.Drawing.Size(372, 176)
        Me.mFormTheme_grpEndOperations.TabIndex = 46
        Me.mFormTheme_grpEndOperations.TabStop = False
        Me.mFormTheme_grpEndOperations.Text = "↘ Fin des opérations"
        '
        'mFormTheme_rdbShowMessage
        '
        Me.mFormTheme_rdbShowMessage.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_rdbShowMessage.AutoSize = True
        Me.mFormTheme_rdbShowMessage.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_rdbShowMessage.Checked = True
        Me.mFormTheme_rdbShowMessage.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_rdbShowMessage.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_rdbShowMessage.Location = New System.Drawing.Point(51, 119)
        Me.mFormTheme_rdbShowMessage.Name = "mFormTheme_rdbShowMessage"
        Me.mFormTheme_rdbShowMessage.Size = New System.Drawing.Size(150, 23)
        Me.mFormTheme_rdbShowMessage.TabIndex = 49
        Me.mFormTheme_rdbShowMessage.TabStop = True
        Me.mFormTheme_rdbShowMessage.Text = "Afficher un message"
        Me.mFormTheme_rdbShowMessage.UseVisualStyleBackColor = True
        '
        'mFormTheme_rdbReboot
        '
        Me.mFormTheme_rdbReboot.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_rdbReboot.AutoSize = True
        Me.mFormTheme_rdbReboot.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_rdbReboot.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_rdbReboot.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_rdbReboot.Location = New System.Drawing.Point(51, 90)
        Me.mFormTheme_rdbReboot.Name = "mFormTheme_rdbReboot"
        Me.mFormTheme_rdbReboot.Size = New System.Drawing.Size(286, 23)
        Me.mFormTheme_rdbReboot.TabIndex = 48
        Me.mFormTheme_rdbReboot.Text = "Redémarrer automatiquement l'ordinateur"
        Me.mFormTheme_rdbReboot.UseVisualStyleBackColor = True
        '
        'mFormTheme_rdbShutdown
        '
        Me.mFormTheme_rdbShutdown.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_rdbShutdown.AutoSize = True
        Me.mFormTheme_rdbShutdown.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_rdbShutdown.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_rdbShutdown.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_rdbShutdown.Location = New System.Drawing.Point(51, 61)
        Me.mFormTheme_rdbShutdown.Name = "mFormTheme_rdbShutdown"
        Me.mFormTheme_rdbShutdown.Size = New System.Drawing.Size(258, 23)
        Me.mFormTheme_rdbShutdown.TabIndex = 47
        Me.mFormTheme_rdbShutdown.Text = "Arrêter automatiquement l'ordinateur"
        Me.mFormTheme_rdbShutdown.UseVisualStyleBackColor = True
        '
        'mFormTheme_chkUACOn
        '
        Me.mFormTheme_chkUACOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_chkUACOn.AutoSize = True
        Me.mFormTheme_chkUACOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_chkUACOn.Checked = True
        Me.mFormTheme_chkUACOn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mFormTheme_chkUACOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_chkUACOn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.mFormTheme_chkUACOn.Location = New System.Drawing.Point(28, 32)
        Me.mFormTheme_chkUACOn.Name = "mFormTheme_chkUACOn"
        Me.mFormTheme_chkUACOn.Size = New System.Drawing.Size(121, 23)
        Me.mFormTheme_chkUACOn.TabIndex = 46
        Me.mFormTheme_chkUACOn.Text = "Réactiver l'UAC"
        Me.mFormTheme_chkUACOn.UseVisualStyleBackColor = True
        '
        'mFormTheme_chkCreateRestorePoint
        '
        Me.mFormTheme_chkCreateRestorePoint.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_chkCreateRestorePoint.AutoSize = True
        Me.mFormTheme_chkCreateRestorePoint.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_chkCreateRestorePoint.Checked = True
        Me.mFormTheme_chkCreateRestorePoint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mFormTheme_chkCreateRestorePoint.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_chkCreateRestorePoint.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_chkCreateRestorePoint.Location = New System.Drawing.Point(44, 107)
        Me.mFormTheme_chkCreateRestorePoint.Name = "mFormTheme_chkCreateRestorePoint"
        Me.mFormTheme_chkCreateRestorePoint.Size = New System.Drawing.Size(271, 23)
        Me.mFormTheme_chkCreateRestorePoint.TabIndex = 45
        Me.mFormTheme_chkCreateRestorePoint.Text = "Créer un point de Restauration système"
        Me.mFormTheme_chkCreateRestorePoint.UseVisualStyleBackColor = True
        '
        'mFormTheme_lblNext
        '
        Me.mFormTheme_lblNext.AutoSize = True
        Me.mFormTheme_lblNext.Font = New System.Drawing.Font("Segoe UI", 17.0!)
        Me.mFormTheme_lblNext.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_lblNext.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.mFormTheme_lblNext.Location = New System.Drawing.Point(80, 14)
        Me.mFormTheme_lblNext.Name = "mFormTheme_lblNext"
        Me.mFormTheme_lblNext.Size = New System.Drawing.Size(379, 31)
        Me.mFormTheme_lblNext.TabIndex = 43
        Me.mFormTheme_lblNext.Text = "Vous êtes sur le point d'installer LANNOREL"
        '
        'mFormTheme_pnlLogInstall
        '
        Me.mFormTheme_pnlLogInstall.Controls.Add(Me.mFormTheme_rtbxInstallCMD)
        Me.mFormTheme_pnlLogInstall.Controls.Add(Me.mFormTheme_lbxInstallLog)
        Me.mFormTheme_pnlLogInstall.Location = New System.Drawing.Point(6, 39)
        Me.mFormTheme_pnlLogInstall.Name = "mFormTheme_pnlLogInstall"
        Me.mFormTheme_pnlLogInstall.Size = New System.Drawing.Size(738, 323)
        Me.mFormTheme_pnlLogInstall.TabIndex = 31
        Me.mFormTheme_pnlLogInstall.Visible = False
        '
        'mFormTheme_rtbxInstallCMD
        '
        Me.mFormTheme_rtbxInstallCMD.BackColor = System.Drawing.Color.Black
        Me.mFormTheme_rtbxInstallCMD.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mFormTheme_rtbxInstallCMD.Dock = System.Windows.Forms.DockStyle.Left
        Me.mFormTheme_rtbxInstallCMD.Font = New System.Drawing.Font("Consolas", 11.0!)
        Me.mFormTheme_rtbxInstallCMD.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_rtbxInstallCMD.Location = New System.Drawing.Point(0, 0)
        Me.mFormTheme_rtbxInstallCMD.Name = "mFormTheme_rtbxInstallCMD"
        Me.mFormTheme_rtbxInstallCMD.ReadOnly = True
        Me.mFormTheme_rtbxInstallCMD.Size = New System.Drawing.Size(422, 323)
        Me.mFormTheme_rtbxInstallCMD.TabIndex = 1
        Me.mFormTheme_rtbxInstallCMD.Text = "[Console] Deployment Ium Kit" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'mFormTheme_lbxInstallLog
        '
        Me.mFormTheme_lbxInstallLog.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_lbxInstallLog.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mFormTheme_lbxInstallLog.Dock = System.Windows.Forms.DockStyle.Right
        Me.mFormTheme_lbxInstallLog.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFormTheme_lbxInstallLog.ForeColor = System.Drawing.Color.Azure
        Me.mFormTheme_lbxInstallLog.FormattingEnabled = True
        Me.mFormTheme_lbxInstallLog.ItemHeight = 20
        Me.mFormTheme_lbxInstallLog.Location = New System.Drawing.Point(428, 0)
        Me.mFormTheme_lbxInstallLog.Name = "mFormTheme_lbxInstallLog"
        Me.mFormTheme_lbxInstallLog.ScrollAlwaysVisible = True
        Me.mFormTheme_lbxInstallLog.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.mFormTheme_lbxInstallLog.Size = New System.Drawing.Size(310, 323)
        Me.mFormTheme_lbxInstallLog.TabIndex = 0
        '
        'mFormTheme_btnContinueInstall
        '
        Me.mFormTheme_btnContinueInstall.AccentColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_btnContinueInstall.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnContinueInstall.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_btnContinueInstall.BorderShow = True
        Me.mFormTheme_btnContinueInstall.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.mFormTheme_btnContinueInstall.ForeColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_btnContinueInstall.Location = New System.Drawing.Point(6, 368)
        Me.mFormTheme_btnContinueInstall.Name = "mFormTheme_btnContinueInstall"
        Me.mFormTheme_btnContinueInstall.Size = New System.Drawing.Size(422, 32)
        Me.mFormTheme_btnContinueInstall.TabIndex = 41
        Me.mFormTheme_btnContinueInstall.Text = "Continuer l'installation  ⇲"
        Me.mFormTheme_btnContinueInstall.UseVisualStyleBackColor = False
        Me.mFormTheme_btnContinueInstall.Visible = False
        '
        'mFormTheme_ofdOpenXML
        '
        Me.mFormTheme_ofdOpenXML.Filter = "Config XML (*.XML)|*.XML"
        Me.mFormTheme_ofdOpenXML.Title = "Import settings"
        '
        'mFormTheme_ofdMikit
        '
        Me.mFormTheme_ofdMikit.Filter = "Module Mikit (*.mikit)|*.mikit"
        Me.mFormTheme_ofdMikit.Multiselect = True
        Me.mFormTheme_ofdMikit.Title = "Sélectionner un Module"
        '
        'bgwInstall
        '
        Me.bgwInstall.WorkerReportsProgress = True
        '
        'mForm_ImportFW
        '
        Me.mForm_ImportFW.Filter = "Configuration Firewall App Blocker (*.ini)|*.ini"
        '
        'FW_context_menu
        '
        Me.FW_context_menu.BackColor = System.Drawing.Color.LightGray
        Me.FW_context_menu.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FW_context_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FW_Context_menu_edit, Me.FW_Context_menu_rename, Me.FW_Context_menu_delete})
        Me.FW_context_menu.Name = "FW_context_menu"
        Me.FW_context_menu.Size = New System.Drawing.Size(141, 70)
        '
        'FW_Context_menu_edit
        '
        Me.FW_Context_menu_edit.Name = "FW_Context_menu_edit"
        Me.FW_Context_menu_edit.Size = New System.Drawing.Size(140, 22)
        Me.FW_Context_menu_edit.Text = "Editer"
        '
        'FW_Context_menu_rename
        '
        Me.FW_Context_menu_rename.Name = "FW_Context_menu_rename"
        Me.FW_Context_menu_rename.Size = New System.Drawing.Size(140, 22)
        Me.FW_Context_menu_rename.Text = "Renommer"
        '
        'FW_Context_menu_delete
        '
        Me.FW_Context_menu_delete.Name = "FW_Context_menu_delete"
        Me.FW_Context_menu_delete.Size = New System.Drawing.Size(140, 22)
        Me.FW_Context_menu_delete.Text = "Supprimer"
        '
        'HF_context_menu
        '
        Me.HF_context_menu.BackColor = System.Drawing.Color.LightGray
        Me.HF_context_menu.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HF_context_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HF_Context_menu_edit, Me.HF_Context_menu_rename, Me.HF_Context_menu_delete})
        Me.HF_context_menu.Name = "FW_context_menu"
        Me.HF_context_menu.Size = New System.Drawing.Size(141, 70)
        '
        'HF_Context_menu_edit
        '
        Me.HF_Context_menu_edit.Name = "HF_Context_menu_edit"
        Me.HF_Context_menu_edit.Size = New System.Drawing.Size(140, 22)
        Me.HF_Context_menu_edit.Text = "Editer"
        '
        'HF_Context_menu_rename
        '
        Me.HF_Context_menu_rename.Name = "HF_Context_menu_rename"
        Me.HF_Context_menu_rename.Size = New System.Drawing.Size(140, 22)
        Me.HF_Context_menu_rename.Text = "Renommer"
        '
        'HF_Context_menu_delete
        '
        Me.HF_Context_menu_delete.Name = "HF_Context_menu_delete"
        Me.HF_Context_menu_delete.Size = New System.Drawing.Size(140, 22)
        Me.HF_Context_menu_delete.Text = "Supprimer"
        '
        'mForm
        '
        Me.ClientSize = New System.Drawing.Size(1500, 548)
        Me.Controls.Add(Me.mFormTheme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(256, 28)
        Me.Name = "mForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Deployment Ium Kit"
        Me.mFormTheme.ResumeLayout(False)
        Me.mFormTheme.PerformLayout()
        Me.tCtrlSettings.ResumeLayout(False)
        Me.tCtrlSettings3Warnings.ResumeLayout(False)
        Me.tCtrlSettings3Warnings.PerformLayout()
        Me.tCtrlSettings3Warnings_Pn_Restore.ResumeLayout(False)
        Me.tCtrlSettings3Warnings_Pn_Restore.PerformLayout()
        Me.tCtrlSettings3Warnings_Pn_Mikit.ResumeLayout(False)
        Me.tCtrlSettings3Warnings_Pn_Mikit.PerformLayout()
        Me.tCtrlSettings3Warnings_Pn_NetworkC.ResumeLayout(False)
        Me.tCtrlSettings3Warnings_Pn_NetworkC.PerformLayout()
        Me.tCtrlSettings2Update_pnlUpdate.ResumeLayout(False)
        Me.tCtrlSettings2Update_pnlUpdate.PerformLayout()
        Me.tCtrlSettings2Settings.ResumeLayout(False)
        Me.tCtrlSettings2Settings.PerformLayout()
        Me.tCtrlMain1Settings_grpLog.ResumeLayout(False)
        Me.tCtrlSettings0About.ResumeLayout(False)
        Me.tCtrlSettings0About.PerformLayout()
        CType(Me.tCtrlSettings1About_pbxPayPal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tCtrlSettings1About_pbxGitHub, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tCtrlSettings1About_pbxIKnet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tCtrlSettings1About_pbxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tCtrlMain.ResumeLayout(False)
        Me.tCtrlMain1General.ResumeLayout(False)
        Me.tCtrlMain1General.PerformLayout()
        Me.tCtrlMain1General_grpShortcuts.ResumeLayout(False)
        Me.tCtrlMain1General_grpShortcuts.PerformLayout()
        Me.tCtrlMain1General_grpServices.ResumeLayout(False)
        Me.tCtrlMain1General_grpServices.PerformLayout()
        Me.tCtrlMain1General_grpTweaks.ResumeLayout(False)
        Me.tCtrlMain1General_grpTweaks.PerformLayout()
        CType(Me.Btn_edit_REG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tCtrlMain1General_grpSoftsIum.ResumeLayout(False)
        Me.tCtrlMain1General_grpSoftsIum.PerformLayout()
        CType(Me.tCtrlMain1General_pbxWarning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tCtrlMain2Composants.ResumeLayout(False)
        Me.tCtrlMain2Composants_grpWMC.ResumeLayout(False)
        Me.tCtrlMain2Composants_grpWMC.PerformLayout()
        Me.tCtrlMain2Composants_grpWMP.ResumeLayout(False)
        Me.tCtrlMain2Composants_grpWMP.PerformLayout()
        Me.tCtrlMain2Composants_grpTabletPC.ResumeLayout(False)
        Me.tCtrlMain2Composants_grpTabletPC.PerformLayout()
        Me.tCtrlMain2Composants_grpGames.ResumeLayout(False)
        Me.tCtrlMain2Composants_grpGames.PerformLayout()
        Me.tCtrlMain2Composants_grpGadgets.ResumeLayout(False)
        Me.tCtrlMain2Composants_grpGadgets.PerformLayout()
        Me.tCtrlMain3Fonctions.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpInterface.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpInterface.PerformLayout()
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.PerformLayout()
        Me.tCtrlMain3Fonctions_grpTelemetrie.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpTelemetrie.PerformLayout()
        Me.tCtrlMain3Fonctions_grpSecurite.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpSecurite.PerformLayout()
        Me.tCtrlMain3Fonctions_grpExtensions.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpExtensions.PerformLayout()
        Me.tCtrlMain3Fonctions_grpFonctionnalites.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpFonctionnalites.PerformLayout()
        Me.tCtrlMain3Fonctions_grpTweaksSSD.ResumeLayout(False)
        Me.tCtrlMain3Fonctions_grpTweaksSSD.PerformLayout()
        CType(Me.tCtrlMain3Fonctions_pbxInfoSSD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tCtrlMain4Autre.ResumeLayout(False)
        Me.tCtrlMain4Autre_grpFirewall.ResumeLayout(False)
        Me.tCtrlMain4Autre_grpFirewall.PerformLayout()
        Me.tCtrlMain4Autre_grpDL_Hosts.ResumeLayout(False)
        Me.tCtrlMain4Autre_grpDL_Hosts.PerformLayout()
        Me.tCtrlMain4Autre_grpFichierHosts.ResumeLayout(False)
        Me.tCtrlMain4Autre_grpFichierHosts.PerformLayout()
        Me.tCtrlMain4Autre_grpInfosOEM.ResumeLayout(False)
        Me.tCtrlMain4Autre_grpInfosOEM.PerformLayout()
        Me.tCtrlMain4bChoco.ResumeLayout(False)
        Me.tCtrlMain4bChoco.PerformLayout()
        Me.tCtrlMain4bChoco_grpAddPck.ResumeLayout(False)
        Me.tCtrlMain4bChoco_grpAddPck.PerformLayout()
        CType(Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tCtrlMain5Modules.ResumeLayout(False)
        Me.tCtrlMain5Modules.PerformLayout()
        Me.tCtrlMain6Win8.ResumeLayout(False)
        Me.tCtrlMain6Win8.PerformLayout()
        Me.tCtrlMain8W10.ResumeLayout(False)
        Me.tCtrlMain8W10.PerformLayout()
        Me.mFormTheme_pnlEndInstall.ResumeLayout(False)
        Me.mFormTheme_pnlEndInstall.PerformLayout()
        Me.mFormTheme_MenuStrip.ResumeLayout(False)
        Me.mFormTheme_MenuStrip.PerformLayout()
        Me.mFormTheme_StatusStrip.ResumeLayout(False)
        Me.mFormTheme_StatusStrip.PerformLayout()
        Me.mFormTheme_pnlNext.ResumeLayout(False)
        Me.mFormTheme_pnlNext.PerformLayout()
        Me.mFormTheme_grpEndOperations.ResumeLayout(False)
        Me.mFormTheme_grpEndOperations.PerformLayout()
        Me.mFormTheme_pnlLogInstall.ResumeLayout(False)
        Me.FW_context_menu.ResumeLayout(False)
        Me.HF_context_menu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
