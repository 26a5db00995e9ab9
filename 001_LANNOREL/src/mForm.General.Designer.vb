Partial Class mForm
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mForm))
        Me.Btn_edit_REG.TabIndex = 15
        Me.Btn_edit_REG.TabStop = False
        '
        'tCtrlMain1General_chkCustomReg
        '
        Me.tCtrlMain1General_chkCustomReg.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkCustomReg.AutoSize = True
        Me.tCtrlMain1General_chkCustomReg.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkCustomReg.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkCustomReg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlMain1General_chkCustomReg.Location = New System.Drawing.Point(18, 67)
        Me.tCtrlMain1General_chkCustomReg.Name = "tCtrlMain1General_chkCustomReg"
        Me.tCtrlMain1General_chkCustomReg.Size = New System.Drawing.Size(105, 23)
        Me.tCtrlMain1General_chkCustomReg.TabIndex = 14
        Me.tCtrlMain1General_chkCustomReg.Text = "Custom REG"
        Me.tCtrlMain1General_chkCustomReg.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_chkTweaksIum
        '
        Me.tCtrlMain1General_chkTweaksIum.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkTweaksIum.AutoSize = True
        Me.tCtrlMain1General_chkTweaksIum.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkTweaksIum.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkTweaksIum.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkTweaksIum.Location = New System.Drawing.Point(18, 38)
        Me.tCtrlMain1General_chkTweaksIum.Name = "tCtrlMain1General_chkTweaksIum"
        Me.tCtrlMain1General_chkTweaksIum.Size = New System.Drawing.Size(97, 23)
        Me.tCtrlMain1General_chkTweaksIum.TabIndex = 13
        Me.tCtrlMain1General_chkTweaksIum.Text = "Tweaks LANNOREL"
        Me.tCtrlMain1General_chkTweaksIum.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_grpSoftsIum
        '
        Me.tCtrlMain1General_grpSoftsIum.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain1General_grpSoftsIum.Controls.Add(Me.tCtrlMain1General_chkNPP)
        Me.tCtrlMain1General_grpSoftsIum.Controls.Add(Me.tCtrlMain1General_chkICC)
        Me.tCtrlMain1General_grpSoftsIum.Controls.Add(Me.tCtrlMain1General_chkOpenPlusPlus)
        Me.tCtrlMain1General_grpSoftsIum.Controls.Add(Me.tCtrlMain1General_chkSoftsIum)
        Me.tCtrlMain1General_grpSoftsIum.Controls.Add(Me.tCtrlMain1General_pbxWarning)
        Me.tCtrlMain1General_grpSoftsIum.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain1General_grpSoftsIum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain1General_grpSoftsIum.Location = New System.Drawing.Point(10, 71)
        Me.tCtrlMain1General_grpSoftsIum.Name = "tCtrlMain1General_grpSoftsIum"
        Me.tCtrlMain1General_grpSoftsIum.Size = New System.Drawing.Size(307, 158)
        Me.tCtrlMain1General_grpSoftsIum.TabIndex = 34
        Me.tCtrlMain1General_grpSoftsIum.TabStop = False
        Me.tCtrlMain1General_grpSoftsIum.Text = "Softs'Dorrovex"
        '
        'tCtrlMain1General_chkNPP
        '
        Me.tCtrlMain1General_chkNPP.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkNPP.AutoSize = True
        Me.tCtrlMain1General_chkNPP.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkNPP.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkNPP.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkNPP.Location = New System.Drawing.Point(18, 107)
        Me.tCtrlMain1General_chkNPP.Name = "tCtrlMain1General_chkNPP"
        Me.tCtrlMain1General_chkNPP.Size = New System.Drawing.Size(153, 23)
        Me.tCtrlMain1General_chkNPP.TabIndex = 16
        Me.tCtrlMain1General_chkNPP.Text = "Installer Notepad++"
        Me.tCtrlMain1General_chkNPP.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_chkICC
        '
        Me.tCtrlMain1General_chkICC.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkICC.AutoSize = True
        Me.tCtrlMain1General_chkICC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkICC.Enabled = False
        Me.tCtrlMain1General_chkICC.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkICC.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkICC.Location = New System.Drawing.Point(35, 85)
        Me.tCtrlMain1General_chkICC.Name = "tCtrlMain1General_chkICC"
        Me.tCtrlMain1General_chkICC.Size = New System.Drawing.Size(192, 23)
        Me.tCtrlMain1General_chkICC.TabIndex = 15
        Me.tCtrlMain1General_chkICC.Text = "Activer lum Control Center"
        Me.tCtrlMain1General_chkICC.UseVisualStyleBackColor = True
        Me.tCtrlMain1General_chkICC.Visible = False
        '
        'tCtrlMain1General_chkOpenPlusPlus
        '
        Me.tCtrlMain1General_chkOpenPlusPlus.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkOpenPlusPlus.AutoSize = True
        Me.tCtrlMain1General_chkOpenPlusPlus.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkOpenPlusPlus.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkOpenPlusPlus.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkOpenPlusPlus.Location = New System.Drawing.Point(35, 65)
        Me.tCtrlMain1General_chkOpenPlusPlus.Name = "tCtrlMain1General_chkOpenPlusPlus"
        Me.tCtrlMain1General_chkOpenPlusPlus.Size = New System.Drawing.Size(248, 23)
        Me.tCtrlMain1General_chkOpenPlusPlus.TabIndex = 14
        Me.tCtrlMain1General_chkOpenPlusPlus.Text = "Activer l'extension du Shell Open++"
        Me.tCtrlMain1General_chkOpenPlusPlus.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_chkSoftsIum
        '
        Me.tCtrlMain1General_chkSoftsIum.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain1General_chkSoftsIum.AutoSize = True
        Me.tCtrlMain1General_chkSoftsIum.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain1General_chkSoftsIum.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain1General_chkSoftsIum.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain1General_chkSoftsIum.Location = New System.Drawing.Point(18, 38)
        Me.tCtrlMain1General_chkSoftsIum.Name = "tCtrlMain1General_chkSoftsIum"
        Me.tCtrlMain1General_chkSoftsIum.Size = New System.Drawing.Size(230, 23)
        Me.tCtrlMain1General_chkSoftsIum.TabIndex = 13
        Me.tCtrlMain1General_chkSoftsIum.Text = "Utilitaires portables + WITweaker"
        Me.tCtrlMain1General_chkSoftsIum.UseVisualStyleBackColor = True
        '
        'tCtrlMain1General_pbxWarning
        '
        Me.tCtrlMain1General_pbxWarning.Image = CType(resources.GetObject("tCtrlMain1General_pbxWarning.Image"), System.Drawing.Image)
        Me.tCtrlMain1General_pbxWarning.Location = New System.Drawing.Point(277, 0)
        Me.tCtrlMain1General_pbxWarning.Name = "tCtrlMain1General_pbxWarning"
        Me.tCtrlMain1General_pbxWarning.Size = New System.Drawing.Size(24, 25)
        Me.tCtrlMain1General_pbxWarning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.tCtrlMain1General_pbxWarning.TabIndex = 12
        Me.tCtrlMain1General_pbxWarning.TabStop = False
        Me.tCtrlMain1General_pbxWarning.Visible = False
        '
        'tCtrlMain1General_lblHome
        '
        Me.tCtrlMain1General_lblHome.AutoSize = True
        Me.tCtrlMain1General_lblHome.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlMain1General_lblHome.ForeColor = System.Drawing.Color.White
        Me.tCtrlMain1General_lblHome.Location = New System.Drawing.Point(100, 3)
        Me.tCtrlMain1General_lblHome.Name = "tCtrlMain1General_lblHome"
        Me.tCtrlMain1General_lblHome.Size = New System.Drawing.Size(402, 30)
        Me.tCtrlMain1General_lblHome.TabIndex = 33
        Me.tCtrlMain1General_lblHome.Text = "Cochez les composants des divers onglets"

        '
        'tCtrlMain2Composants
        '
        Me.tCtrlMain2Composants.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain2Composants.Controls.Add(Me.tCtrlMain2Composants_grpWMC)
        Me.tCtrlMain2Composants.Controls.Add(Me.tCtrlMain2Composants_grpWMP)
        Me.tCtrlMain2Composants.Controls.Add(Me.tCtrlMain2Composants_grpTabletPC)
        Me.tCtrlMain2Composants.Controls.Add(Me.tCtrlMain2Composants_grpGames)
        Me.tCtrlMain2Composants.Controls.Add(Me.tCtrlMain2Composants_grpGadgets)
        Me.tCtrlMain2Composants.Location = New System.Drawing.Point(94, 2)
        Me.tCtrlMain2Composants.Name = "tCtrlMain2Composants"
        Me.tCtrlMain2Composants.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlMain2Composants.Size = New System.Drawing.Size(608, 395)
        Me.tCtrlMain2Composants.TabIndex = 1
        Me.tCtrlMain2Composants.Tag = ""
        Me.tCtrlMain2Composants.Text = "Composants"
        '
        'tCtrlMain2Composants_grpWMC
        '
        Me.tCtrlMain2Composants_grpWMC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.tCtrlMain2Composants_grpWMC.Controls.Add(Me.tCtrlMain2Composants_chkWMCOff)
        Me.tCtrlMain2Composants_grpWMC.Controls.Add(Me.tCtrlMain2Composants_chkWMCOn)
        Me.tCtrlMain2Composants_grpWMC.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain2Composants_grpWMC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain2Composants_grpWMC.Location = New System.Drawing.Point(9, 110)
        Me.tCtrlMain2Composants_grpWMC.Name = "tCtrlMain2Composants_grpWMC"
        Me.tCtrlMain2Composants_grpWMC.Size = New System.Drawing.Size(204, 80)
        Me.tCtrlMain2Composants_grpWMC.TabIndex = 39
        Me.tCtrlMain2Composants_grpWMC.TabStop = False
        Me.tCtrlMain2Composants_grpWMC.Text = "Windows Media Center"
        '
        'tCtrlMain2Composants_chkWMCOff
        '
        Me.tCtrlMain2Composants_chkWMCOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMCOff.AutoSize = True
        Me.tCtrlMain2Composants_chkWMCOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMCOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkWMCOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkWMCOff.Location = New System.Drawing.Point(18, 46)
        Me.tCtrlMain2Composants_chkWMCOff.Name = "tCtrlMain2Composants_chkWMCOff"
        Me.tCtrlMain2Composants_chkWMCOff.Size = New System.Drawing.Size(91, 23)
        Me.tCtrlMain2Composants_chkWMCOff.TabIndex = 43
        Me.tCtrlMain2Composants_chkWMCOff.Text = "Désactiver"
        Me.tCtrlMain2Composants_chkWMCOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_chkWMCOn
        '
        Me.tCtrlMain2Composants_chkWMCOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMCOn.AutoSize = True
        Me.tCtrlMain2Composants_chkWMCOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMCOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkWMCOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkWMCOn.Location = New System.Drawing.Point(18, 23)
        Me.tCtrlMain2Composants_chkWMCOn.Name = "tCtrlMain2Composants_chkWMCOn"
        Me.tCtrlMain2Composants_chkWMCOn.Size = New System.Drawing.Size(70, 23)
        Me.tCtrlMain2Composants_chkWMCOn.TabIndex = 42
        Me.tCtrlMain2Composants_chkWMCOn.Text = "Activer"
        Me.tCtrlMain2Composants_chkWMCOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_grpWMP
        '
        Me.tCtrlMain2Composants_grpWMP.BorderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.tCtrlMain2Composants_grpWMP.Controls.Add(Me.tCtrlMain2Composants_chkWMPOff)
        Me.tCtrlMain2Composants_grpWMP.Controls.Add(Me.tCtrlMain2Composants_chkWMPOn)
        Me.tCtrlMain2Composants_grpWMP.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain2Composants_grpWMP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain2Composants_grpWMP.Location = New System.Drawing.Point(245, 110)
        Me.tCtrlMain2Composants_grpWMP.Name = "tCtrlMain2Composants_grpWMP"
        Me.tCtrlMain2Composants_grpWMP.Size = New System.Drawing.Size(204, 80)
        Me.tCtrlMain2Composants_grpWMP.TabIndex = 39
        Me.tCtrlMain2Composants_grpWMP.TabStop = False
        Me.tCtrlMain2Composants_grpWMP.Text = "Windows Media Player"
        '
        'tCtrlMain2Composants_chkWMPOff
        '
        Me.tCtrlMain2Composants_chkWMPOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMPOff.AutoSize = True
        Me.tCtrlMain2Composants_chkWMPOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMPOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkWMPOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkWMPOff.Location = New System.Drawing.Point(18, 46)
        Me.tCtrlMain2Composants_chkWMPOff.Name = "tCtrlMain2Composants_chkWMPOff"
        Me.tCtrlMain2Composants_chkWMPOff.Size = New System.Drawing.Size(91, 23)
        Me.tCtrlMain2Composants_chkWMPOff.TabIndex = 43
        Me.tCtrlMain2Composants_chkWMPOff.Text = "Désactiver"
        Me.tCtrlMain2Composants_chkWMPOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_chkWMPOn
        '
        Me.tCtrlMain2Composants_chkWMPOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMPOn.AutoSize = True
        Me.tCtrlMain2Composants_chkWMPOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkWMPOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkWMPOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkWMPOn.Location = New System.Drawing.Point(18, 23)
        Me.tCtrlMain2Composants_chkWMPOn.Name = "tCtrlMain2Composants_chkWMPOn"
        Me.tCtrlMain2Composants_chkWMPOn.Size = New System.Drawing.Size(70, 23)
        Me.tCtrlMain2Composants_chkWMPOn.TabIndex = 42
        Me.tCtrlMain2Composants_chkWMPOn.Text = "Activer"
        Me.tCtrlMain2Composants_chkWMPOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_grpTabletPC
        '
        Me.tCtrlMain2Composants_grpTabletPC.BorderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.tCtrlMain2Composants_grpTabletPC.Controls.Add(Me.tCtrlMain2Composants_chkTabletPCOff)
        Me.tCtrlMain2Composants_grpTabletPC.Controls.Add(Me.tCtrlMain2Composants_chkTabletPCOn)
        Me.tCtrlMain2Composants_grpTabletPC.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain2Composants_grpTabletPC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain2Composants_grpTabletPC.Location = New System.Drawing.Point(11, 204)
        Me.tCtrlMain2Composants_grpTabletPC.Name = "tCtrlMain2Composants_grpTabletPC"
        Me.tCtrlMain2Composants_grpTabletPC.Size = New System.Drawing.Size(202, 80)
        Me.tCtrlMain2Composants_grpTabletPC.TabIndex = 38
        Me.tCtrlMain2Composants_grpTabletPC.TabStop = False
        Me.tCtrlMain2Composants_grpTabletPC.Text = "Tablet PC"
        '
        'tCtrlMain2Composants_chkTabletPCOff
        '
        Me.tCtrlMain2Composants_chkTabletPCOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkTabletPCOff.AutoSize = True
        Me.tCtrlMain2Composants_chkTabletPCOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkTabletPCOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkTabletPCOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkTabletPCOff.Location = New System.Drawing.Point(18, 46)
        Me.tCtrlMain2Composants_chkTabletPCOff.Name = "tCtrlMain2Composants_chkTabletPCOff"
        Me.tCtrlMain2Composants_chkTabletPCOff.Size = New System.Drawing.Size(91, 23)
        Me.tCtrlMain2Composants_chkTabletPCOff.TabIndex = 43
        Me.tCtrlMain2Composants_chkTabletPCOff.Text = "Désactiver"
        Me.tCtrlMain2Composants_chkTabletPCOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_chkTabletPCOn
        '
        Me.tCtrlMain2Composants_chkTabletPCOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkTabletPCOn.AutoSize = True
        Me.tCtrlMain2Composants_chkTabletPCOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkTabletPCOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkTabletPCOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkTabletPCOn.Location = New System.Drawing.Point(18, 23)
        Me.tCtrlMain2Composants_chkTabletPCOn.Name = "tCtrlMain2Composants_chkTabletPCOn"
        Me.tCtrlMain2Composants_chkTabletPCOn.Size = New System.Drawing.Size(70, 23)
        Me.tCtrlMain2Composants_chkTabletPCOn.TabIndex = 42
        Me.tCtrlMain2Composants_chkTabletPCOn.Text = "Activer"
        Me.tCtrlMain2Composants_chkTabletPCOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_grpGames
        '
        Me.tCtrlMain2Composants_grpGames.BorderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.tCtrlMain2Composants_grpGames.Controls.Add(Me.tCtrlMain2Composants_chkGamesOff)
        Me.tCtrlMain2Composants_grpGames.Controls.Add(Me.tCtrlMain2Composants_chkGamesOn)
        Me.tCtrlMain2Composants_grpGames.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain2Composants_grpGames.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain2Composants_grpGames.Location = New System.Drawing.Point(245, 9)
        Me.tCtrlMain2Composants_grpGames.Name = "tCtrlMain2Composants_grpGames"
        Me.tCtrlMain2Composants_grpGames.Size = New System.Drawing.Size(204, 80)
        Me.tCtrlMain2Composants_grpGames.TabIndex = 38
        Me.tCtrlMain2Composants_grpGames.TabStop = False
        Me.tCtrlMain2Composants_grpGames.Text = "Jeux Windows"
        '
        'tCtrlMain2Composants_chkGamesOff
        '
        Me.tCtrlMain2Composants_chkGamesOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkGamesOff.AutoSize = True
        Me.tCtrlMain2Composants_chkGamesOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkGamesOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkGamesOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkGamesOff.Location = New System.Drawing.Point(18, 46)
        Me.tCtrlMain2Composants_chkGamesOff.Name = "tCtrlMain2Composants_chkGamesOff"
        Me.tCtrlMain2Composants_chkGamesOff.Size = New System.Drawing.Size(91, 23)
        Me.tCtrlMain2Composants_chkGamesOff.TabIndex = 43
        Me.tCtrlMain2Composants_chkGamesOff.Text = "Désactiver"
        Me.tCtrlMain2Composants_chkGamesOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_chkGamesOn
        '
        Me.tCtrlMain2Composants_chkGamesOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkGamesOn.AutoSize = True
        Me.tCtrlMain2Composants_chkGamesOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkGamesOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkGamesOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkGamesOn.Location = New System.Drawing.Point(18, 23)
        Me.tCtrlMain2Composants_chkGamesOn.Name = "tCtrlMain2Composants_chkGamesOn"
        Me.tCtrlMain2Composants_chkGamesOn.Size = New System.Drawing.Size(70, 23)
        Me.tCtrlMain2Composants_chkGamesOn.TabIndex = 42
        Me.tCtrlMain2Composants_chkGamesOn.Text = "Activer"
        Me.tCtrlMain2Composants_chkGamesOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_grpGadgets
        '
        Me.tCtrlMain2Composants_grpGadgets.BorderColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.tCtrlMain2Composants_grpGadgets.Controls.Add(Me.tCtrlMain2Composants_chkGadgetsOff)
        Me.tCtrlMain2Composants_grpGadgets.Controls.Add(Me.tCtrlMain2Composants_chkGadgetsOn)
        Me.tCtrlMain2Composants_grpGadgets.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain2Composants_grpGadgets.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain2Composants_grpGadgets.Location = New System.Drawing.Point(9, 9)
        Me.tCtrlMain2Composants_grpGadgets.Name = "tCtrlMain2Composants_grpGadgets"
        Me.tCtrlMain2Composants_grpGadgets.Size = New System.Drawing.Size(204, 80)
        Me.tCtrlMain2Composants_grpGadgets.TabIndex = 37
        Me.tCtrlMain2Composants_grpGadgets.TabStop = False
        Me.tCtrlMain2Composants_grpGadgets.Text = "Gadgets de bureau"
        '
        'tCtrlMain2Composants_chkGadgetsOff
        '
        Me.tCtrlMain2Composants_chkGadgetsOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkGadgetsOff.AutoSize = True
        Me.tCtrlMain2Composants_chkGadgetsOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkGadgetsOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkGadgetsOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkGadgetsOff.Location = New System.Drawing.Point(18, 46)
        Me.tCtrlMain2Composants_chkGadgetsOff.Name = "tCtrlMain2Composants_chkGadgetsOff"
        Me.tCtrlMain2Composants_chkGadgetsOff.Size = New System.Drawing.Size(91, 23)
        Me.tCtrlMain2Composants_chkGadgetsOff.TabIndex = 41
        Me.tCtrlMain2Composants_chkGadgetsOff.Text = "Désactiver"
        Me.tCtrlMain2Composants_chkGadgetsOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain2Composants_chkGadgetsOn
        '
        Me.tCtrlMain2Composants_chkGadgetsOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain2Composants_chkGadgetsOn.AutoSize = True
        Me.tCtrlMain2Composants_chkGadgetsOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain2Composants_chkGadgetsOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain2Composants_chkGadgetsOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain2Composants_chkGadgetsOn.Location = New System.Drawing.Point(18, 23)
        Me.tCtrlMain2Composants_chkGadgetsOn.Name = "tCtrlMain2Composants_chkGadgetsOn"
        Me.tCtrlMain2Composants_chkGadgetsOn.Size = New System.Drawing.Size(70, 23)
        Me.tCtrlMain2Composants_chkGadgetsOn.TabIndex = 40
        Me.tCtrlMain2Composants_chkGadgetsOn.Text = "Activer"
        Me.tCtrlMain2Composants_chkGadgetsOn.UseVisualStyleBackColor = True

        '
        'tCtrlMain3Fonctions
        '
        Me.tCtrlMain3Fonctions.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpInterface)
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpTelemetrieOther)
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpTelemetrie)
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpSecurite)
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpExtensions)
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpFonctionnalites)
        Me.tCtrlMain3Fonctions.Controls.Add(Me.tCtrlMain3Fonctions_grpTweaksSSD)
        Me.tCtrlMain3Fonctions.Location = New System.Drawing.Point(94, 2)
        Me.tCtrlMain3Fonctions.Name = "tCtrlMain3Fonctions"
        Me.tCtrlMain3Fonctions.Padding = New System.Windows.Forms.Padding(3)
        Me.tCtrlMain3Fonctions.Size = New System.Drawing.Size(608, 395)
        Me.tCtrlMain3Fonctions.TabIndex = 2
        Me.tCtrlMain3Fonctions.Text = "Fonctions"
        '
        'tCtrlMain3Fonctions_grpInterface
        '
        Me.tCtrlMain3Fonctions_grpInterface.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpInterface.Controls.Add(Me.tCtrlMain3Fonctions_chkSTM11)
        Me.tCtrlMain3Fonctions_grpInterface.Controls.Add(Me.tCtrlMain3Fonctions_chkDesktopThemes)
        Me.tCtrlMain3Fonctions_grpInterface.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpInterface.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpInterface.Location = New System.Drawing.Point(9, 282)
        Me.tCtrlMain3Fonctions_grpInterface.Name = "tCtrlMain3Fonctions_grpInterface"
        Me.tCtrlMain3Fonctions_grpInterface.Size = New System.Drawing.Size(300, 100)
        Me.tCtrlMain3Fonctions_grpInterface.TabIndex = 38
        Me.tCtrlMain3Fonctions_grpInterface.TabStop = False
        Me.tCtrlMain3Fonctions_grpInterface.Text = "Interface"
        '
        'tCtrlMain3Fonctions_chkSTM11
        '
        Me.tCtrlMain3Fonctions_chkSTM11.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkSTM11.AutoSize = True
        Me.tCtrlMain3Fonctions_chkSTM11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkSTM11.Enabled = False
        Me.tCtrlMain3Fonctions_chkSTM11.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkSTM11.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkSTM11.Location = New System.Drawing.Point(15, 57)
        Me.tCtrlMain3Fonctions_chkSTM11.Name = "tCtrlMain3Fonctions_chkSTM11"
        Me.tCtrlMain3Fonctions_chkSTM11.Size = New System.Drawing.Size(210, 42)
        Me.tCtrlMain3Fonctions_chkSTM11.TabIndex = 41
        Me.tCtrlMain3Fonctions_chkSTM11.Text = "Menu démarrer W11 : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Retirer liens vers applis tierces"
        Me.tCtrlMain3Fonctions_chkSTM11.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkDesktopThemes
        '
        Me.tCtrlMain3Fonctions_chkDesktopThemes.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkDesktopThemes.AutoSize = True
        Me.tCtrlMain3Fonctions_chkDesktopThemes.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkDesktopThemes.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkDesktopThemes.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkDesktopThemes.Location = New System.Drawing.Point(15, 28)
        Me.tCtrlMain3Fonctions_chkDesktopThemes.Name = "tCtrlMain3Fonctions_chkDesktopThemes"
        Me.tCtrlMain3Fonctions_chkDesktopThemes.Size = New System.Drawing.Size(135, 23)
        Me.tCtrlMain3Fonctions_chkDesktopThemes.TabIndex = 13
        Me.tCtrlMain3Fonctions_chkDesktopThemes.Text = "Thème de bureau"
        Me.tCtrlMain3Fonctions_chkDesktopThemes.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_grpTelemetrieOther
        '
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Controls.Add(Me.tCtrlMain3Fonctions_chkTelemOffice)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Controls.Add(Me.tCtrlMain3Fonctions_chkTelemNvidia)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Controls.Add(Me.tCtrlMain3Fonctions_chkBrowserChoiceOff)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Location = New System.Drawing.Point(308, 260)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Name = "tCtrlMain3Fonctions_grpTelemetrieOther"
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Size = New System.Drawing.Size(292, 130)
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.TabIndex = 40
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.TabStop = False
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.Text = "Télémétrie autre"
        '
        'tCtrlMain3Fonctions_chkTelemOffice
        '
        Me.tCtrlMain3Fonctions_chkTelemOffice.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkTelemOffice.AutoSize = True
        Me.tCtrlMain3Fonctions_chkTelemOffice.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkTelemOffice.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkTelemOffice.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkTelemOffice.Location = New System.Drawing.Point(16, 55)
        Me.tCtrlMain3Fonctions_chkTelemOffice.Name = "tCtrlMain3Fonctions_chkTelemOffice"
        Me.tCtrlMain3Fonctions_chkTelemOffice.Size = New System.Drawing.Size(195, 23)
        Me.tCtrlMain3Fonctions_chkTelemOffice.TabIndex = 16
        Me.tCtrlMain3Fonctions_chkTelemOffice.Text = "Désactiver télémétrie Office"
        Me.tCtrlMain3Fonctions_chkTelemOffice.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkTelemNvidia
        '
        Me.tCtrlMain3Fonctions_chkTelemNvidia.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkTelemNvidia.AutoSize = True
        Me.tCtrlMain3Fonctions_chkTelemNvidia.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkTelemNvidia.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkTelemNvidia.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkTelemNvidia.Location = New System.Drawing.Point(16, 25)
        Me.tCtrlMain3Fonctions_chkTelemNvidia.Name = "tCtrlMain3Fonctions_chkTelemNvidia"
        Me.tCtrlMain3Fonctions_chkTelemNvidia.Size = New System.Drawing.Size(198, 23)
        Me.tCtrlMain3Fonctions_chkTelemNvidia.TabIndex = 15
        Me.tCtrlMain3Fonctions_chkTelemNvidia.Text = "Désactiver télémétrie nVidia"
        Me.tCtrlMain3Fonctions_chkTelemNvidia.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkBrowserChoiceOff
        '
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Enabled = False
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Location = New System.Drawing.Point(16, 94)
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Name = "tCtrlMain3Fonctions_chkBrowserChoiceOff"
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Size = New System.Drawing.Size(244, 23)
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.TabIndex = 14
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Tag = ""
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Text = "Ne pas afficher Choix de navigateur"
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.UseVisualStyleBackColor = True
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff.Visible = False
        '
        'tCtrlMain3Fonctions_grpTelemetrie
        '
        Me.tCtrlMain3Fonctions_grpTelemetrie.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpTelemetrie.Controls.Add(Me.tCtrlMain3Fonctions_chkBackgApps)
        Me.tCtrlMain3Fonctions_grpTelemetrie.Controls.Add(Me.tCtrlMain3Fonctions_chkConfidOff)
        Me.tCtrlMain3Fonctions_grpTelemetrie.Controls.Add(Me.tCtrlMain3Fonctions_chkDiagnosticOff)
        Me.tCtrlMain3Fonctions_grpTelemetrie.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpTelemetrie.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpTelemetrie.Location = New System.Drawing.Point(308, 143)
        Me.tCtrlMain3Fonctions_grpTelemetrie.Name = "tCtrlMain3Fonctions_grpTelemetrie"
        Me.tCtrlMain3Fonctions_grpTelemetrie.Size = New System.Drawing.Size(292, 161)
        Me.tCtrlMain3Fonctions_grpTelemetrie.TabIndex = 39
        Me.tCtrlMain3Fonctions_grpTelemetrie.TabStop = False
        Me.tCtrlMain3Fonctions_grpTelemetrie.Text = "Confidentialité"
        '
        'tCtrlMain3Fonctions_chkBackgApps
        '
        Me.tCtrlMain3Fonctions_chkBackgApps.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkBackgApps.AutoSize = True
        Me.tCtrlMain3Fonctions_chkBackgApps.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkBackgApps.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkBackgApps.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkBackgApps.Location = New System.Drawing.Point(16, 74)
        Me.tCtrlMain3Fonctions_chkBackgApps.Name = "tCtrlMain3Fonctions_chkBackgApps"
        Me.tCtrlMain3Fonctions_chkBackgApps.Size = New System.Drawing.Size(238, 23)
        Me.tCtrlMain3Fonctions_chkBackgApps.TabIndex = 17
        Me.tCtrlMain3Fonctions_chkBackgApps.Text = "Désactiver les apps en arrière-plan"
        Me.tCtrlMain3Fonctions_chkBackgApps.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkConfidOff
        '
        Me.tCtrlMain3Fonctions_chkConfidOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkConfidOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkConfidOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkConfidOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkConfidOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkConfidOff.Location = New System.Drawing.Point(16, 51)
        Me.tCtrlMain3Fonctions_chkConfidOff.Name = "tCtrlMain3Fonctions_chkConfidOff"
        Me.tCtrlMain3Fonctions_chkConfidOff.Size = New System.Drawing.Size(282, 23)
        Me.tCtrlMain3Fonctions_chkConfidOff.TabIndex = 16
        Me.tCtrlMain3Fonctions_chkConfidOff.Text = "Paramètres confidentialités recommandés"
        Me.tCtrlMain3Fonctions_chkConfidOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkDiagnosticOff
        '
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.Location = New System.Drawing.Point(16, 28)
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.Name = "tCtrlMain3Fonctions_chkDiagnosticOff"
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.Size = New System.Drawing.Size(234, 23)
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.TabIndex = 15
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.Text = "Désactiver le Suivi des diagnostics"
        Me.tCtrlMain3Fonctions_chkDiagnosticOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_grpSecurite
        '
        Me.tCtrlMain3Fonctions_grpSecurite.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpSecurite.Controls.Add(Me.tCtrlMain3Fonctions_chkEnableScPowerShell)
        Me.tCtrlMain3Fonctions_grpSecurite.Controls.Add(Me.tCtrlMain3Fonctions_chkStripMyRightsOn)
        Me.tCtrlMain3Fonctions_grpSecurite.Controls.Add(Me.tCtrlMain3Fonctions_chkWinDefOff)
        Me.tCtrlMain3Fonctions_grpSecurite.Controls.Add(Me.tCtrlMain3Fonctions_chkActionCenterOff)
        Me.tCtrlMain3Fonctions_grpSecurite.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpSecurite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpSecurite.Location = New System.Drawing.Point(308, 11)
        Me.tCtrlMain3Fonctions_grpSecurite.Name = "tCtrlMain3Fonctions_grpSecurite"
        Me.tCtrlMain3Fonctions_grpSecurite.Size = New System.Drawing.Size(292, 121)
        Me.tCtrlMain3Fonctions_grpSecurite.TabIndex = 38
        Me.tCtrlMain3Fonctions_grpSecurite.TabStop = False
        Me.tCtrlMain3Fonctions_grpSecurite.Text = "Sécurité"
        '
        'tCtrlMain3Fonctions_chkEnableScPowerShell
        '
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.AutoSize = True
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.Location = New System.Drawing.Point(18, 92)
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.Name = "tCtrlMain3Fonctions_chkEnableScPowerShell"
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.Size = New System.Drawing.Size(196, 23)
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.TabIndex = 16
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.Text = "Autoriser scripts PowerShell"
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkStripMyRightsOn
        '
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.AutoSize = True
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.Location = New System.Drawing.Point(18, 23)
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.Name = "tCtrlMain3Fonctions_chkStripMyRightsOn"
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.Size = New System.Drawing.Size(163, 23)
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.TabIndex = 15
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.Text = "Ajouter StripMyRights"
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkWinDefOff
        '
        Me.tCtrlMain3Fonctions_chkWinDefOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkWinDefOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkWinDefOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkWinDefOff.Enabled = False
        Me.tCtrlMain3Fonctions_chkWinDefOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkWinDefOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkWinDefOff.Location = New System.Drawing.Point(18, 69)
        Me.tCtrlMain3Fonctions_chkWinDefOff.Name = "tCtrlMain3Fonctions_chkWinDefOff"
        Me.tCtrlMain3Fonctions_chkWinDefOff.Size = New System.Drawing.Size(211, 23)
        Me.tCtrlMain3Fonctions_chkWinDefOff.TabIndex = 14
        Me.tCtrlMain3Fonctions_chkWinDefOff.Text = "Désactiver Windows Defender"
        Me.tCtrlMain3Fonctions_chkWinDefOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_chkActionCenterOff
        '
        Me.tCtrlMain3Fonctions_chkActionCenterOff.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkActionCenterOff.AutoSize = True
        Me.tCtrlMain3Fonctions_chkActionCenterOff.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkActionCenterOff.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkActionCenterOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkActionCenterOff.Location = New System.Drawing.Point(18, 46)
        Me.tCtrlMain3Fonctions_chkActionCenterOff.Name = "tCtrlMain3Fonctions_chkActionCenterOff"
        Me.tCtrlMain3Fonctions_chkActionCenterOff.Size = New System.Drawing.Size(251, 23)
        Me.tCtrlMain3Fonctions_chkActionCenterOff.TabIndex = 13
        Me.tCtrlMain3Fonctions_chkActionCenterOff.Text = "Désactiver le Centre de maintenance"
        Me.tCtrlMain3Fonctions_chkActionCenterOff.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_grpExtensions
        '
        Me.tCtrlMain3Fonctions_grpExtensions.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpExtensions.Controls.Add(Me.tCtrlMain3Fonctions_chkVisionneuseOn)
        Me.tCtrlMain3Fonctions_grpExtensions.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlMain3Fonctions_grpExtensions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlMain3Fonctions_grpExtensions.Location = New System.Drawing.Point(6, 219)
        Me.tCtrlMain3Fonctions_grpExtensions.Name = "tCtrlMain3Fonctions_grpExtensions"
        Me.tCtrlMain3Fonctions_grpExtensions.Size = New System.Drawing.Size(296, 58)
        Me.tCtrlMain3Fonctions_grpExtensions.TabIndex = 38
        Me.tCtrlMain3Fonctions_grpExtensions.TabStop = False
        Me.tCtrlMain3Fonctions_grpExtensions.Text = "Extensions par défaut"
        '
        'tCtrlMain3Fonctions_chkVisionneuseOn
        '
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.AutoSize = True
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.Location = New System.Drawing.Point(18, 26)
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.Name = "tCtrlMain3Fonctions_chkVisionneuseOn"
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.Size = New System.Drawing.Size(282, 23)
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.TabIndex = 13
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.Text = "Images : Visionneuse de photos Windows"
        Me.tCtrlMain3Fonctions_chkVisionneuseOn.UseVisualStyleBackColor = True
        '
        'tCtrlMain3Fonctions_grpFonctionnalites
        '
        Me.tCtrlMain3Fonctions_grpFonctionnalites.BorderColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
    End Sub

End Class
