Partial Class pForm
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pForm))
        Me.tCtrlSettings2Update_pnlUpdate = New System.Windows.Forms.Panel()
        Me.tCtrlSettings2Update_lblProgression = New System.Windows.Forms.Label()
        Me.tCtrlSettings2Update_lblTime = New System.Windows.Forms.Label()
        Me.LbStatut = New System.Windows.Forms.Label()
        Me.BCWmd5 = New System.ComponentModel.BackgroundWorker()
        Me.BCWgShot = New System.ComponentModel.BackgroundWorker()
        Me.LbLngs = New System.Windows.Forms.Label()
        Me.BCWPacksDL = New System.ComponentModel.BackgroundWorker()
        Me.BCWPacksDLend = New System.ComponentModel.BackgroundWorker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BCWPacksVerifURL = New System.ComponentModel.BackgroundWorker()
        Me.BtnSettings = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.LbAutoClose = New System.Windows.Forms.Label()
        Me.PnMenusBar = New System.Windows.Forms.Panel()
        Me.ImageListTab = New System.Windows.Forms.ImageList(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TimerInstallApps = New System.Windows.Forms.Timer(Me.components)
        Me.BCWLoadXML = New System.ComponentModel.BackgroundWorker()
        Me.TabControl = New IxroDor.LeftTabControl()
        Me.Tab0 = New System.Windows.Forms.TabPage()
        Me.GrpSelect = New IxroDor.FlatGroupBox()
        Me.BtnExclureSiumUpdt = New System.Windows.Forms.Button()
        Me.LabelMajNbr = New System.Windows.Forms.Label()
        Me.TBErrors = New System.Windows.Forms.TextBox()
        Me.BtnSelectAll = New System.Windows.Forms.Button()
        Me.BtnInstallSium = New IxroDor.FlatButton()
        Me.CkSelect = New System.Windows.Forms.CheckedListBox()
        Me.LbMD5_Srv = New System.Windows.Forms.Label()
        Me.LbMd5 = New System.Windows.Forms.Label()
        Me.PbUpdateOK = New System.Windows.Forms.PictureBox()
        Me.PbUpdateKO = New System.Windows.Forms.PictureBox()
        Me.tCtrlSettings2Update_lblUpdate = New System.Windows.Forms.Label()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.FlatGroupBox1 = New IxroDor.FlatGroupBox()
        Me.BtnAddOptPckSium = New IxroDor.FlatButton()
        Me.CkSelectOptional = New System.Windows.Forms.CheckedListBox()
        Me.LbOptional = New System.Windows.Forms.Label()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.GrpGestPack = New IxroDor.FlatGroupBox()
        Me.LbGestPack = New System.Windows.Forms.Label()
        Me.BtnInstallApps = New IxroDor.FlatButton()
        Me.RdWinget = New System.Windows.Forms.RadioButton()
        Me.RdChoco = New System.Windows.Forms.RadioButton()
        Me.ConsoleChocoWinget = New System.Windows.Forms.TextBox()
        Me.LbChocoWingetNbr = New System.Windows.Forms.Label()
        Me.BtnDetails = New System.Windows.Forms.Button()
        Me.CkAutoClose = New IxroDor.FlatToggle()
        Me.InfoBox = New IxroDor.FlatAlertBox()
        Me.ProgressBar = New IxroDor.FlatProgressBar()
        Me.tCtrlSettings2Update_pnlUpdate.SuspendLayout()
        Me.PnMenusBar.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.Tab0.SuspendLayout()
        Me.GrpSelect.SuspendLayout()
        CType(Me.PbUpdateOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbUpdateKO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab1.SuspendLayout()
        Me.FlatGroupBox1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        Me.GrpGestPack.SuspendLayout()
        Me.SuspendLayout()
        '
        'tCtrlSettings2Update_pnlUpdate
        '
        Me.tCtrlSettings2Update_pnlUpdate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tCtrlSettings2Update_pnlUpdate.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.InfoBox)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.ProgressBar)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.tCtrlSettings2Update_lblProgression)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.tCtrlSettings2Update_lblTime)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.LbStatut)
        Me.tCtrlSettings2Update_pnlUpdate.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlSettings2Update_pnlUpdate.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings2Update_pnlUpdate.Location = New System.Drawing.Point(-2, 459)
        Me.tCtrlSettings2Update_pnlUpdate.Name = "tCtrlSettings2Update_pnlUpdate"
        Me.tCtrlSettings2Update_pnlUpdate.Size = New System.Drawing.Size(747, 59)
        Me.tCtrlSettings2Update_pnlUpdate.TabIndex = 102
        '
        'tCtrlSettings2Update_lblProgression
        '
        Me.tCtrlSettings2Update_lblProgression.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlSettings2Update_lblProgression.ForeColor = System.Drawing.Color.Gray
        Me.tCtrlSettings2Update_lblProgression.Location = New System.Drawing.Point(573, 10)
        Me.tCtrlSettings2Update_lblProgression.Name = "tCtrlSettings2Update_lblProgression"
        Me.tCtrlSettings2Update_lblProgression.Size = New System.Drawing.Size(121, 23)
        Me.tCtrlSettings2Update_lblProgression.TabIndex = 59
        Me.tCtrlSettings2Update_lblProgression.Text = "Progression"
        Me.tCtrlSettings2Update_lblProgression.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.tCtrlSettings2Update_lblProgression.Visible = False
        '
        'tCtrlSettings2Update_lblTime
        '
        Me.tCtrlSettings2Update_lblTime.AutoSize = True
        Me.tCtrlSettings2Update_lblTime.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.tCtrlSettings2Update_lblTime.ForeColor = System.Drawing.Color.Gray
        Me.tCtrlSettings2Update_lblTime.Location = New System.Drawing.Point(406, 11)
        Me.tCtrlSettings2Update_lblTime.Name = "tCtrlSettings2Update_lblTime"
        Me.tCtrlSettings2Update_lblTime.Size = New System.Drawing.Size(169, 20)
        Me.tCtrlSettings2Update_lblTime.TabIndex = 56
        Me.tCtrlSettings2Update_lblTime.Text = "Temps restant - 00:00:00"
        Me.tCtrlSettings2Update_lblTime.Visible = False
        '
        'LbStatut
        '
        Me.LbStatut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LbStatut.AutoSize = True
        Me.LbStatut.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbStatut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.LbStatut.Location = New System.Drawing.Point(7, 1)
        Me.LbStatut.Name = "LbStatut"
        Me.LbStatut.Size = New System.Drawing.Size(40, 22)
        Me.LbStatut.TabIndex = 104
        Me.LbStatut.Text = "Statut"
        Me.LbStatut.UseCompatibleTextRendering = True
        Me.LbStatut.Visible = False
        '
        'LbLngs
        '
        Me.LbLngs.AutoSize = True
        Me.LbLngs.Font = New System.Drawing.Font("Segoe UI", 8.0!)
        Me.LbLngs.ForeColor = System.Drawing.Color.Silver
        Me.LbLngs.Location = New System.Drawing.Point(3, 14)
        Me.LbLngs.Name = "LbLngs"
        Me.LbLngs.Size = New System.Drawing.Size(21, 13)
        Me.LbLngs.TabIndex = 109
        Me.LbLngs.Text = "EN"
        Me.LbLngs.Visible = False
        '
        'BCWPacksDL
        '
        Me.BCWPacksDL.WorkerSupportsCancellation = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(193, 33)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 113
        Me.Button1.Text = "Test"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BCWPacksVerifURL
        '
        Me.BCWPacksVerifURL.WorkerSupportsCancellation = True
        '
        'BtnSettings
        '
        Me.BtnSettings.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.BtnSettings.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.BtnSettings.FlatAppearance.BorderSize = 0
        Me.BtnSettings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSettings.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BtnSettings.ForeColor = System.Drawing.Color.White
        Me.BtnSettings.Image = CType(resources.GetObject("BtnSettings.Image"), System.Drawing.Image)
        Me.BtnSettings.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnSettings.Location = New System.Drawing.Point(342, 10)
        Me.BtnSettings.Name = "BtnSettings"
        Me.BtnSettings.Size = New System.Drawing.Size(116, 36)
        Me.BtnSettings.TabIndex = 118
        Me.BtnSettings.Text = "Paramètres"
        Me.BtnSettings.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnSettings.UseVisualStyleBackColor = False
        '
        'BtnRefresh
        '
        Me.BtnRefresh.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.BtnRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.BtnRefresh.FlatAppearance.BorderSize = 0
        Me.BtnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnRefresh.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BtnRefresh.ForeColor = System.Drawing.Color.White
        Me.BtnRefresh.Image = CType(resources.GetObject("BtnRefresh.Image"), System.Drawing.Image)
        Me.BtnRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnRefresh.Location = New System.Drawing.Point(217, 10)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.Size = New System.Drawing.Size(104, 36)
        Me.BtnRefresh.TabIndex = 120
        Me.BtnRefresh.Text = "Actualiser"
        Me.BtnRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnRefresh.UseVisualStyleBackColor = False
        '
        'LbAutoClose
        '
        Me.LbAutoClose.AutoSize = True
        Me.LbAutoClose.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbAutoClose.ForeColor = System.Drawing.Color.Silver
        Me.LbAutoClose.Location = New System.Drawing.Point(69, 10)
        Me.LbAutoClose.Name = "LbAutoClose"
        Me.LbAutoClose.Size = New System.Drawing.Size(138, 26)
        Me.LbAutoClose.TabIndex = 122
        Me.LbAutoClose.Text = "Quitter automatiquement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "après mises à jour"
        '
        'PnMenusBar
        '
        Me.PnMenusBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnMenusBar.Controls.Add(Me.BtnSettings)
        Me.PnMenusBar.Controls.Add(Me.LbLngs)
        Me.PnMenusBar.Controls.Add(Me.BtnRefresh)
        Me.PnMenusBar.Location = New System.Drawing.Point(274, 0)
        Me.PnMenusBar.Name = "PnMenusBar"
        Me.PnMenusBar.Size = New System.Drawing.Size(476, 56)
        Me.PnMenusBar.TabIndex = 124
        '
        'ImageListTab
        '
        Me.ImageListTab.ImageStream = CType(resources.GetObject("ImageListTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListTab.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListTab.Images.SetKeyName(0, "System48.png")
        Me.ImageListTab.Images.SetKeyName(1, "icons8-user-shield-48.png")
        Me.ImageListTab.Images.SetKeyName(2, "icons8-apps-tab-48.png")
        Me.ImageListTab.Images.SetKeyName(3, "explorer.png")
        Me.ImageListTab.Images.SetKeyName(4, "hosts.png")
        Me.ImageListTab.Images.SetKeyName(5, "icons8-plus-48.png")
        Me.ImageListTab.Images.SetKeyName(6, "icons8-windows-11-48.png")
        Me.ImageListTab.Images.SetKeyName(7, "logon.png")
        Me.ImageListTab.Images.SetKeyName(8, "settings.png")
        Me.ImageListTab.Images.SetKeyName(9, "tips-5.png")
        '
        'BCWLoadXML
        '
        Me.BCWLoadXML.WorkerSupportsCancellation = True
        '
        'TabControl
        '
        Me.TabControl.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl.Controls.Add(Me.Tab0)
        Me.TabControl.Controls.Add(Me.Tab1)
        Me.TabControl.Controls.Add(Me.Tab2)
        Me.TabControl.ImageList = Me.ImageListTab
        Me.TabControl.ItemSize = New System.Drawing.Size(44, 136)
        Me.TabControl.Location = New System.Drawing.Point(1, 62)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(744, 400)
        Me.TabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl.TabIndex = 127
        '
        'Tab0
        '
        Me.Tab0.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Tab0.Controls.Add(Me.GrpSelect)
        Me.Tab0.Controls.Add(Me.PbUpdateOK)
        Me.Tab0.Controls.Add(Me.PbUpdateKO)
        Me.Tab0.Controls.Add(Me.tCtrlSettings2Update_lblUpdate)
        Me.Tab0.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab0.ImageIndex = 2
        Me.Tab0.Location = New System.Drawing.Point(140, 4)
        Me.Tab0.Name = "Tab0"
        Me.Tab0.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab0.Size = New System.Drawing.Size(600, 392)
        Me.Tab0.TabIndex = 0
        Me.Tab0.Text = "Softs'Ium"
        '
        'GrpSelect
        '
        Me.GrpSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpSelect.BackColor = System.Drawing.Color.Transparent
        Me.GrpSelect.BaseColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.GrpSelect.Controls.Add(Me.BtnExclureSiumUpdt)
        Me.GrpSelect.Controls.Add(Me.LabelMajNbr)
        Me.GrpSelect.Controls.Add(Me.TBErrors)
        Me.GrpSelect.Controls.Add(Me.BtnSelectAll)
        Me.GrpSelect.Controls.Add(Me.BtnInstallSium)
        Me.GrpSelect.Controls.Add(Me.CkSelect)
        Me.GrpSelect.Controls.Add(Me.LbMD5_Srv)
        Me.GrpSelect.Controls.Add(Me.LbMd5)
        Me.GrpSelect.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GrpSelect.Location = New System.Drawing.Point(2, 1)
        Me.GrpSelect.Name = "GrpSelect"
        Me.GrpSelect.ShowText = True
        Me.GrpSelect.Size = New System.Drawing.Size(597, 390)
        Me.GrpSelect.TabIndex = 108
        '
        'BtnExclureSiumUpdt
        '
        Me.BtnExclureSiumUpdt.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.BtnExclureSiumUpdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnExclureSiumUpdt.Enabled = False
        Me.BtnExclureSiumUpdt.FlatAppearance.BorderSize = 0
        Me.BtnExclureSiumUpdt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExclureSiumUpdt.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.BtnExclureSiumUpdt.ForeColor = System.Drawing.Color.White
        Me.BtnExclureSiumUpdt.Image = CType(resources.GetObject("BtnExclureSiumUpdt.Image"), System.Drawing.Image)
        Me.BtnExclureSiumUpdt.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnExclureSiumUpdt.Location = New System.Drawing.Point(363, 9)
        Me.BtnExclureSiumUpdt.Name = "BtnExclureSiumUpdt"
        Me.BtnExclureSiumUpdt.Size = New System.Drawing.Size(97, 32)
        Me.BtnExclureSiumUpdt.TabIndex = 119
        Me.BtnExclureSiumUpdt.Text = "Exclure"
        Me.BtnExclureSiumUpdt.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.BtnExclureSiumUpdt.UseVisualStyleBackColor = False
        Me.BtnExclureSiumUpdt.Visible = False
        '
        'LabelMajNbr
        '
        Me.LabelMajNbr.AutoSize = True
        Me.LabelMajNbr.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMajNbr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.LabelMajNbr.Location = New System.Drawing.Point(43, 16)
        Me.LabelMajNbr.Name = "LabelMajNbr"
        Me.LabelMajNbr.Size = New System.Drawing.Size(20, 20)
        Me.LabelMajNbr.TabIndex = 114
        Me.LabelMajNbr.Text = "~"
        '
        'TBErrors
        '
        Me.TBErrors.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TBErrors.BackColor = System.Drawing.Color.Black
        Me.TBErrors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBErrors.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBErrors.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TBErrors.Location = New System.Drawing.Point(1, 243)
        Me.TBErrors.Multiline = True
        Me.TBErrors.Name = "TBErrors"
        Me.TBErrors.ReadOnly = True
        Me.TBErrors.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TBErrors.Size = New System.Drawing.Size(593, 129)
        Me.TBErrors.TabIndex = 115
        '
        'BtnSelectAll
        '
        Me.BtnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSelectAll.ForeColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.BtnSelectAll.Image = CType(resources.GetObject("BtnSelectAll.Image"), System.Drawing.Image)
        Me.BtnSelectAll.Location = New System.Drawing.Point(13, 15)
        Me.BtnSelectAll.Name = "BtnSelectAll"
        Me.BtnSelectAll.Size = New System.Drawing.Size(28, 23)
        Me.BtnSelectAll.TabIndex = 114
        Me.BtnSelectAll.UseVisualStyleBackColor = True
        '
        'BtnInstallSium
        '
        Me.BtnInstallSium.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnInstallSium.BackColor = System.Drawing.Color.Transparent
        Me.BtnInstallSium.BaseColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnInstallSium.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnInstallSium.Font = New System.Drawing.Font("Segoe UI", 11.5!)
        Me.BtnInstallSium.Location = New System.Drawing.Point(466, 9)
        Me.BtnInstallSium.Name = "BtnInstallSium"
        Me.BtnInstallSium.Rounded = True
        Me.BtnInstallSium.Size = New System.Drawing.Size(117, 32)
        Me.BtnInstallSium.TabIndex = 105
        Me.BtnInstallSium.Text = "Installer"
        Me.BtnInstallSium.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'CkSelect
        '
        Me.CkSelect.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CkSelect.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CkSelect.CheckOnClick = True
        Me.CkSelect.Font = New System.Drawing.Font("Segoe UI", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CkSelect.ForeColor = System.Drawing.Color.White
        Me.CkSelect.FormattingEnabled = True
        Me.CkSelect.Location = New System.Drawing.Point(19, 44)
        Me.CkSelect.Name = "CkSelect"
        Me.CkSelect.Size = New System.Drawing.Size(570, 325)
        Me.CkSelect.Sorted = True
        Me.CkSelect.TabIndex = 0
        Me.CkSelect.ThreeDCheckBoxes = True
        '
        'LbMD5_Srv
        '
        Me.LbMD5_Srv.AutoSize = True
        Me.LbMD5_Srv.ForeColor = System.Drawing.Color.Gray
        Me.LbMD5_Srv.Location = New System.Drawing.Point(18, 205)
        Me.LbMD5_Srv.Name = "LbMD5_Srv"
        Me.LbMD5_Srv.Size = New System.Drawing.Size(238, 19)
        Me.LbMD5_Srv.TabIndex = 94
        Me.LbMD5_Srv.Text = "ici : Label MD5 Pack SoftsIum (server)"
        Me.LbMD5_Srv.Visible = False
        '
        'LbMd5
        '
        Me.LbMd5.AutoSize = True
        Me.LbMd5.ForeColor = System.Drawing.Color.Gray
        Me.LbMd5.Location = New System.Drawing.Point(18, 221)
        Me.LbMd5.Name = "LbMd5"
        Me.LbMd5.Size = New System.Drawing.Size(189, 19)
        Me.LbMd5.TabIndex = 93
        Me.LbMd5.Text = "ici : Label MD5 Pack SoftsIum"
        Me.LbMd5.Visible = False
        '
        'PbUpdateOK
        '
        Me.PbUpdateOK.Image = CType(resources.GetObject("PbUpdateOK.Image"), System.Drawing.Image)
        Me.PbUpdateOK.Location = New System.Drawing.Point(29, 5)
        Me.PbUpdateOK.Name = "PbUpdateOK"
        Me.PbUpdateOK.Size = New System.Drawing.Size(66, 66)
        Me.PbUpdateOK.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbUpdateOK.TabIndex = 110
        Me.PbUpdateOK.TabStop = False
        '
        'PbUpdateKO
        '
        Me.PbUpdateKO.Image = CType(resources.GetObject("PbUpdateKO.Image"), System.Drawing.Image)
        Me.PbUpdateKO.Location = New System.Drawing.Point(453, 40)
        Me.PbUpdateKO.Name = "PbUpdateKO"
        Me.PbUpdateKO.Size = New System.Drawing.Size(66, 66)
        Me.PbUpdateKO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbUpdateKO.TabIndex = 111
        Me.PbUpdateKO.TabStop = False
        Me.PbUpdateKO.Visible = False
        '
        'tCtrlSettings2Update_lblUpdate
        '
        Me.tCtrlSettings2Update_lblUpdate.BackColor = System.Drawing.Color.Transparent
        Me.tCtrlSettings2Update_lblUpdate.Font = New System.Drawing.Font("Segoe UI Semibold", 12.5!, System.Drawing.FontStyle.Bold)
        Me.tCtrlSettings2Update_lblUpdate.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings2Update_lblUpdate.Location = New System.Drawing.Point(106, 21)
        Me.tCtrlSettings2Update_lblUpdate.Name = "tCtrlSettings2Update_lblUpdate"
        Me.tCtrlSettings2Update_lblUpdate.Size = New System.Drawing.Size(274, 66)
        Me.tCtrlSettings2Update_lblUpdate.TabIndex = 112
        Me.tCtrlSettings2Update_lblUpdate.Text = "Le Pack Softs'Ium est à jour"
        '
        'Tab1
        '
        Me.Tab1.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Tab1.Controls.Add(Me.FlatGroupBox1)
        Me.Tab1.ImageIndex = 5
        Me.Tab1.Location = New System.Drawing.Point(140, 4)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab1.Size = New System.Drawing.Size(600, 392)
        Me.Tab1.TabIndex = 2
        Me.Tab1.Text = "Softs'Ium+"
        '
        'FlatGroupBox1
        '
        Me.FlatGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlatGroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.FlatGroupBox1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.FlatGroupBox1.Controls.Add(Me.BtnAddOptPckSium)
        Me.FlatGroupBox1.Controls.Add(Me.CkSelectOptional)
        Me.FlatGroupBox1.Controls.Add(Me.LbOptional)
        Me.FlatGroupBox1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.FlatGroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.FlatGroupBox1.Name = "FlatGroupBox1"
        Me.FlatGroupBox1.ShowText = True
        Me.FlatGroupBox1.Size = New System.Drawing.Size(597, 390)
        Me.FlatGroupBox1.TabIndex = 109
        '
        'BtnAddOptPckSium
        '
        Me.BtnAddOptPckSium.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAddOptPckSium.BackColor = System.Drawing.Color.Transparent
        Me.BtnAddOptPckSium.BaseColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnAddOptPckSium.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddOptPckSium.Font = New System.Drawing.Font("Segoe UI", 11.5!)
        Me.BtnAddOptPckSium.Location = New System.Drawing.Point(466, 9)
        Me.BtnAddOptPckSium.Name = "BtnAddOptPckSium"
        Me.BtnAddOptPckSium.Rounded = True
        Me.BtnAddOptPckSium.Size = New System.Drawing.Size(117, 32)
        Me.BtnAddOptPckSium.TabIndex = 115
        Me.BtnAddOptPckSium.Text = "Ajouter"
        Me.BtnAddOptPckSium.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'CkSelectOptional
        '
        Me.CkSelectOptional.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CkSelectOptional.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.CkSelectOptional.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CkSelectOptional.CheckOnClick = True
        Me.CkSelectOptional.Font = New System.Drawing.Font("Segoe UI", 12.75!)
        Me.CkSelectOptional.ForeColor = System.Drawing.Color.White
        Me.CkSelectOptional.FormattingEnabled = True
        Me.CkSelectOptional.Location = New System.Drawing.Point(19, 44)
        Me.CkSelectOptional.Name = "CkSelectOptional"
        Me.CkSelectOptional.Size = New System.Drawing.Size(564, 325)
        Me.CkSelectOptional.Sorted = True
        Me.CkSelectOptional.TabIndex = 7
        Me.CkSelectOptional.ThreeDCheckBoxes = True
        '
        'LbOptional
        '
        Me.LbOptional.AutoSize = True
        Me.LbOptional.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbOptional.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.LbOptional.Location = New System.Drawing.Point(22, 16)
        Me.LbOptional.Name = "LbOptional"
        Me.LbOptional.Size = New System.Drawing.Size(143, 20)
        Me.LbOptional.TabIndex = 114
        Me.LbOptional.Text = "Paquets optionnels"
        '
        'Tab2
        '
        Me.Tab2.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.Tab2.Controls.Add(Me.GrpGestPack)
        Me.Tab2.ImageIndex = 6
        Me.Tab2.Location = New System.Drawing.Point(140, 4)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab2.Size = New System.Drawing.Size(600, 392)
        Me.Tab2.TabIndex = 1
        Me.Tab2.Text = "Apps PC"
        '
        'GrpGestPack
        '
        Me.GrpGestPack.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrpGestPack.BackColor = System.Drawing.Color.Transparent
        Me.GrpGestPack.BaseColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.GrpGestPack.Controls.Add(Me.LbGestPack)
        Me.GrpGestPack.Controls.Add(Me.BtnInstallApps)
        Me.GrpGestPack.Controls.Add(Me.RdWinget)
        Me.GrpGestPack.Controls.Add(Me.RdChoco)
        Me.GrpGestPack.Controls.Add(Me.ConsoleChocoWinget)
        Me.GrpGestPack.Controls.Add(Me.LbChocoWingetNbr)
        Me.GrpGestPack.Controls.Add(Me.BtnDetails)
        Me.GrpGestPack.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.GrpGestPack.Location = New System.Drawing.Point(2, 2)
        Me.GrpGestPack.Name = "GrpGestPack"
        Me.GrpGestPack.ShowText = False
        Me.GrpGestPack.Size = New System.Drawing.Size(597, 390)
        Me.GrpGestPack.TabIndex = 127
        '
        'LbGestPack
        '
        Me.LbGestPack.AutoSize = True
        Me.LbGestPack.ForeColor = System.Drawing.Color.White
        Me.LbGestPack.Location = New System.Drawing.Point(9, 16)
        Me.LbGestPack.Name = "LbGestPack"
        Me.LbGestPack.Size = New System.Drawing.Size(120, 19)
        Me.LbGestPack.TabIndex = 139
        Me.LbGestPack.Text = "Gest. de package :"
        '
        'BtnInstallApps
        '
        Me.BtnInstallApps.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnInstallApps.BackColor = System.Drawing.Color.Transparent
        Me.BtnInstallApps.BaseColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(104, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.BtnInstallApps.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnInstallApps.Font = New System.Drawing.Font("Segoe UI", 11.5!)
        Me.BtnInstallApps.Location = New System.Drawing.Point(466, 9)
        Me.BtnInstallApps.Name = "BtnInstallApps"
        Me.BtnInstallApps.Rounded = True
        Me.BtnInstallApps.Size = New System.Drawing.Size(117, 32)
        Me.BtnInstallApps.TabIndex = 138
        Me.BtnInstallApps.Text = "Installer"
        Me.BtnInstallApps.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'RdWinget
        '
        Me.RdWinget.AutoSize = True
        Me.RdWinget.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.RdWinget.ForeColor = System.Drawing.Color.White
        Me.RdWinget.Location = New System.Drawing.Point(255, 16)
        Me.RdWinget.Name = "RdWinget"
        Me.RdWinget.Size = New System.Drawing.Size(76, 24)
        Me.RdWinget.TabIndex = 137
        Me.RdWinget.Text = "WinGet"
        Me.RdWinget.UseVisualStyleBackColor = True
        '
        'RdChoco
        '
        Me.RdChoco.AutoSize = True
        Me.RdChoco.Font = New System.Drawing.Font("Segoe UI", 11.0!)
        Me.RdChoco.ForeColor = System.Drawing.Color.White
        Me.RdChoco.Location = New System.Drawing.Point(137, 16)
        Me.RdChoco.Name = "RdChoco"
        Me.RdChoco.Size = New System.Drawing.Size(101, 24)
        Me.RdChoco.TabIndex = 136
        Me.RdChoco.Text = "Chocolatey"
        Me.RdChoco.UseVisualStyleBackColor = True
        '
        'ConsoleChocoWinget
        '
        Me.ConsoleChocoWinget.AcceptsReturn = True
        Me.ConsoleChocoWinget.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConsoleChocoWinget.BackColor = System.Drawing.Color.FromArgb(CType(CType(42, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.ConsoleChocoWinget.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ConsoleChocoWinget.Font = New System.Drawing.Font("Cascadia Mono", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConsoleChocoWinget.ForeColor = System.Drawing.Color.White
        Me.ConsoleChocoWinget.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.ConsoleChocoWinget.Location = New System.Drawing.Point(13, 119)
        Me.ConsoleChocoWinget.Multiline = True
        Me.ConsoleChocoWinget.Name = "ConsoleChocoWinget"
        Me.ConsoleChocoWinget.ReadOnly = True
        Me.ConsoleChocoWinget.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ConsoleChocoWinget.Size = New System.Drawing.Size(570, 256)
        Me.ConsoleChocoWinget.TabIndex = 125
        Me.ConsoleChocoWinget.Visible = False
        '
        'LbChocoWingetNbr
        '
        Me.LbChocoWingetNbr.AutoSize = True
        Me.LbChocoWingetNbr.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.LbChocoWingetNbr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(176, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.LbChocoWingetNbr.Location = New System.Drawing.Point(16, 49)
        Me.LbChocoWingetNbr.Name = "LbChocoWingetNbr"
        Me.LbChocoWingetNbr.Size = New System.Drawing.Size(20, 20)
        Me.LbChocoWingetNbr.TabIndex = 132
        Me.LbChocoWingetNbr.Text = "~"
        '
        'BtnDetails
        '
        Me.BtnDetails.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.BtnDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnDetails.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(73, Byte), Integer))
        Me.BtnDetails.FlatAppearance.BorderSize = 0
        Me.BtnDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDetails.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.BtnDetails.ForeColor = System.Drawing.Color.White
        Me.BtnDetails.Image = CType(resources.GetObject("BtnDetails.Image"), System.Drawing.Image)
        Me.BtnDetails.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnDetails.Location = New System.Drawing.Point(11, 81)
        Me.BtnDetails.Name = "BtnDetails"
        Me.BtnDetails.Size = New System.Drawing.Size(572, 36)
        Me.BtnDetails.TabIndex = 121
        Me.BtnDetails.Text = "Détails  ▼"
        Me.BtnDetails.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnDetails.UseVisualStyleBackColor = False
        '
        'CkAutoClose
        '
        Me.CkAutoClose.BackColor = System.Drawing.Color.Transparent
        Me.CkAutoClose.Checked = False
        Me.CkAutoClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CkAutoClose.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CkAutoClose.Location = New System.Drawing.Point(8, 10)
        Me.CkAutoClose.Name = "CkAutoClose"
        Me.CkAutoClose.Options = IxroDor.FlatToggle._Options.Style3
        Me.CkAutoClose.Size = New System.Drawing.Size(59, 26)
        Me.CkAutoClose.TabIndex = 123
        Me.CkAutoClose.Text = "FlatToggle1"
        '
        'InfoBox
        '
        Me.InfoBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InfoBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.InfoBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBox.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InfoBox.kind = IxroDor.FlatAlertBox._Kind.Info
        Me.InfoBox.Location = New System.Drawing.Point(0, 21)
        Me.InfoBox.Name = "InfoBox"
        Me.InfoBox.Size = New System.Drawing.Size(751, 42)
        Me.InfoBox.TabIndex = 114
        Me.InfoBox.Text = "Welcome Softs'Ium Update"
        Me.InfoBox.Visible = False
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ProgressBar.DarkerProgress = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ProgressBar.Location = New System.Drawing.Point(3, 30)
        Me.ProgressBar.Maximum = 100
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(121, Byte), Integer), CType(CType(175, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ProgressBar.Size = New System.Drawing.Size(744, 42)
        Me.ProgressBar.TabIndex = 103
        Me.ProgressBar.Text = "Prgbar"
        Me.ProgressBar.Value = 0
        '
        'pForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(745, 517)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.PnMenusBar)
        Me.Controls.Add(Me.CkAutoClose)
        Me.Controls.Add(Me.LbAutoClose)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tCtrlSettings2Update_pnlUpdate)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MinimumSize = New System.Drawing.Size(717, 556)
        Me.Name = "pForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Softs'Ium Update : Installer des mises à jour"
        Me.tCtrlSettings2Update_pnlUpdate.ResumeLayout(False)
        Me.tCtrlSettings2Update_pnlUpdate.PerformLayout()
        Me.PnMenusBar.ResumeLayout(False)
        Me.PnMenusBar.PerformLayout()
        Me.TabControl.ResumeLayout(False)
        Me.Tab0.ResumeLayout(False)
        Me.Tab0.PerformLayout()
        Me.GrpSelect.ResumeLayout(False)
        Me.GrpSelect.PerformLayout()
        CType(Me.PbUpdateOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbUpdateKO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab1.ResumeLayout(False)
        Me.FlatGroupBox1.ResumeLayout(False)
        Me.FlatGroupBox1.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.GrpGestPack.ResumeLayout(False)
        Me.GrpGestPack.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
