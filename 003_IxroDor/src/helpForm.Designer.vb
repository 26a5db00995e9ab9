<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class helpForm
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(helpForm))
        Label1 = New Label()
        tCtrlSettings1About_lbMonthlyUpd = New Label()
        tCtrlSettings1About_lblLangageOS = New Label()
        tCtrlSettings1About_lblVersionLANNOREL = New Label()
        PictureBox1 = New PictureBox()
        tCtrlSettings1About_pbxPayPal = New PictureBox()
        tCtrlSettings1About_pbxIKnet = New PictureBox()
        tCtrlSettings1About_lblLannorelAbout = New Label()
        tCtrlSettings1About_lblLANNOREL = New Label()
        tCtrlSettings1About_lblAuthor2 = New Label()
        tCtrlSettings1About_lblParticipation = New Label()
        tCtrlSettings1About_lblAuthor1 = New Label()
        tCtrlSettings1About_lblConception = New Label()
        tCtrlSettings1About_lnkSiteInternet = New LinkLabel()
        tCtrlSettings1About_lnkDonate = New LinkLabel()
        GrpAdvancedSett = New FlatGroupBox()
        CkResetVer = New CheckBox()
        LbReset = New Label()
        LbInclure = New Label()
        CkUpdGShot = New CheckBox()
        CkUpdNPP = New CheckBox()
        BtnClose = New ryoSoft_Components.ryoSoftArrowButton()
        tCtrlSettings1About_lnkChange = New LinkLabel()
        CType(PictureBox1, ComponentModel.ISupportInitialize).BeginInit()
        CType(tCtrlSettings1About_pbxPayPal, ComponentModel.ISupportInitialize).BeginInit()
        CType(tCtrlSettings1About_pbxIKnet, ComponentModel.ISupportInitialize).BeginInit()
        GrpAdvancedSett.SuspendLayout()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.BackColor = Color.Transparent
        Label1.Font = New Font("Segoe UI", 12F)
        Label1.ForeColor = Color.White
        Label1.Location = New Point(432, 188)
        Label1.Name = "Label1"
        Label1.Size = New Size(285, 23)
        Label1.TabIndex = 123
        Label1.Text = "user2917"
        Label1.TextAlign = ContentAlignment.MiddleLeft
        Label1.Visible = False
        ' 
        ' tCtrlSettings1About_lbMonthlyUpd
        ' 
        tCtrlSettings1About_lbMonthlyUpd.BackColor = Color.Transparent
        tCtrlSettings1About_lbMonthlyUpd.Font = New Font("Segoe UI", 12F)
        tCtrlSettings1About_lbMonthlyUpd.ForeColor = SystemColors.ActiveCaption
        tCtrlSettings1About_lbMonthlyUpd.Location = New Point(423, 163)
        tCtrlSettings1About_lbMonthlyUpd.Name = "tCtrlSettings1About_lbMonthlyUpd"
        tCtrlSettings1About_lbMonthlyUpd.Size = New Size(285, 23)
        tCtrlSettings1About_lbMonthlyUpd.TabIndex = 122
        tCtrlSettings1About_lbMonthlyUpd.Text = "Mise à jour mensuelle"
        tCtrlSettings1About_lbMonthlyUpd.TextAlign = ContentAlignment.MiddleLeft
        tCtrlSettings1About_lbMonthlyUpd.Visible = False
        ' 
        ' tCtrlSettings1About_lblLangageOS
        ' 
        tCtrlSettings1About_lblLangageOS.Font = New Font("Segoe UI", 10F)
        tCtrlSettings1About_lblLangageOS.ForeColor = Color.White
        tCtrlSettings1About_lblLangageOS.Location = New Point(193, 369)
        tCtrlSettings1About_lblLangageOS.Name = "tCtrlSettings1About_lblLangageOS"
        tCtrlSettings1About_lblLangageOS.Size = New Size(250, 23)
        tCtrlSettings1About_lblLangageOS.TabIndex = 121
        tCtrlSettings1About_lblLangageOS.Text = "LangageOS"
        ' 
        ' tCtrlSettings1About_lblVersionLANNOREL
        ' 
        tCtrlSettings1About_lblVersionLANNOREL.BackColor = Color.Transparent
        tCtrlSettings1About_lblVersionLANNOREL.Font = New Font("Segoe UI", 10F)
        tCtrlSettings1About_lblVersionLANNOREL.ForeColor = Color.White
        tCtrlSettings1About_lblVersionLANNOREL.Location = New Point(193, 343)
        tCtrlSettings1About_lblVersionLANNOREL.Name = "tCtrlSettings1About_lblVersionLANNOREL"
        tCtrlSettings1About_lblVersionLANNOREL.Size = New Size(176, 23)
        tCtrlSettings1About_lblVersionLANNOREL.TabIndex = 120
        tCtrlSettings1About_lblVersionLANNOREL.Text = "Version"
        ' 
        ' PictureBox1
        ' 
        PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), Image)
        PictureBox1.Location = New Point(58, 302)
        PictureBox1.Name = "PictureBox1"
        PictureBox1.Size = New Size(107, 107)
        PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
        PictureBox1.TabIndex = 119
        PictureBox1.TabStop = False
        ' 
        ' tCtrlSettings1About_pbxPayPal
        ' 
        tCtrlSettings1About_pbxPayPal.Image = CType(resources.GetObject("tCtrlSettings1About_pbxPayPal.Image"), Image)
        tCtrlSettings1About_pbxPayPal.Location = New Point(481, 456)
        tCtrlSettings1About_pbxPayPal.Name = "tCtrlSettings1About_pbxPayPal"
        tCtrlSettings1About_pbxPayPal.Size = New Size(35, 35)
        tCtrlSettings1About_pbxPayPal.SizeMode = PictureBoxSizeMode.StretchImage
        tCtrlSettings1About_pbxPayPal.TabIndex = 118
        tCtrlSettings1About_pbxPayPal.TabStop = False
        tCtrlSettings1About_pbxPayPal.Visible = False
        ' 
        ' tCtrlSettings1About_pbxIKnet
        ' 
        tCtrlSettings1About_pbxIKnet.Image = CType(resources.GetObject("tCtrlSettings1About_pbxIKnet.Image"), Image)
        tCtrlSettings1About_pbxIKnet.Location = New Point(591, 456)
        tCtrlSettings1About_pbxIKnet.Name = "tCtrlSettings1About_pbxIKnet"
        tCtrlSettings1About_pbxIKnet.Size = New Size(40, 35)
        tCtrlSettings1About_pbxIKnet.SizeMode = PictureBoxSizeMode.StretchImage
        tCtrlSettings1About_pbxIKnet.TabIndex = 117
        tCtrlSettings1About_pbxIKnet.TabStop = False
        ' 
        ' tCtrlSettings1About_lblLannorelAbout
        ' 
        tCtrlSettings1About_lblLannorelAbout.AutoSize = True
        tCtrlSettings1About_lblLannorelAbout.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tCtrlSettings1About_lblLannorelAbout.ForeColor = Color.White
        tCtrlSettings1About_lblLannorelAbout.Location = New Point(60, 412)
        tCtrlSettings1About_lblLannorelAbout.Name = "tCtrlSettings1About_lblLannorelAbout"
        tCtrlSettings1About_lblLannorelAbout.Size = New Size(12, 20)
        tCtrlSettings1About_lblLannorelAbout.TabIndex = 116
        tCtrlSettings1About_lblLannorelAbout.Text = "."
        ' 
        ' tCtrlSettings1About_lblLANNOREL
        ' 
        tCtrlSettings1About_lblLANNOREL.AutoSize = True
        tCtrlSettings1About_lblLANNOREL.Font = New Font("Segoe UI", 17.75F)
        tCtrlSettings1About_lblLANNOREL.ForeColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        tCtrlSettings1About_lblLANNOREL.Location = New Point(183, 302)
        tCtrlSettings1About_lblLANNOREL.Name = "tCtrlSettings1About_lblLANNOREL"
        tCtrlSettings1About_lblLANNOREL.Size = New Size(198, 32)
        tCtrlSettings1About_lblLANNOREL.TabIndex = 115
        tCtrlSettings1About_lblLANNOREL.Text = "Softs'Ium Update"
        ' 
        ' tCtrlSettings1About_lblAuthor2
        ' 
        tCtrlSettings1About_lblAuthor2.BackColor = Color.Transparent
        tCtrlSettings1About_lblAuthor2.Font = New Font("Segoe UI", 12F)
        tCtrlSettings1About_lblAuthor2.ForeColor = Color.White
        tCtrlSettings1About_lblAuthor2.Location = New Point(432, 133)
        tCtrlSettings1About_lblAuthor2.Name = "tCtrlSettings1About_lblAuthor2"
        tCtrlSettings1About_lblAuthor2.Size = New Size(289, 23)
        tCtrlSettings1About_lblAuthor2.TabIndex = 114
        tCtrlSettings1About_lblAuthor2.Text = "Paul Durand"
        tCtrlSettings1About_lblAuthor2.TextAlign = ContentAlignment.MiddleLeft
        tCtrlSettings1About_lblAuthor2.Visible = False
        ' 
        ' tCtrlSettings1About_lblParticipation
        ' 
        tCtrlSettings1About_lblParticipation.BackColor = Color.Transparent
        tCtrlSettings1About_lblParticipation.Font = New Font("Segoe UI", 12F)
        tCtrlSettings1About_lblParticipation.ForeColor = SystemColors.ActiveCaption
        tCtrlSettings1About_lblParticipation.Location = New Point(423, 110)
        tCtrlSettings1About_lblParticipation.Name = "tCtrlSettings1About_lblParticipation"
        tCtrlSettings1About_lblParticipation.Size = New Size(407, 23)
        tCtrlSettings1About_lblParticipation.TabIndex = 113
        tCtrlSettings1About_lblParticipation.Text = "Participation au développement"
        tCtrlSettings1About_lblParticipation.TextAlign = ContentAlignment.MiddleLeft
        tCtrlSettings1About_lblParticipation.Visible = False
        ' 
        ' tCtrlSettings1About_lblAuthor1
        ' 
        tCtrlSettings1About_lblAuthor1.BackColor = Color.Transparent
        tCtrlSettings1About_lblAuthor1.Font = New Font("Segoe UI", 12F)
        tCtrlSettings1About_lblAuthor1.ForeColor = Color.White
        tCtrlSettings1About_lblAuthor1.Location = New Point(432, 81)
        tCtrlSettings1About_lblAuthor1.Name = "tCtrlSettings1About_lblAuthor1"
        tCtrlSettings1About_lblAuthor1.Size = New Size(285, 23)
        tCtrlSettings1About_lblAuthor1.TabIndex = 112
        tCtrlSettings1About_lblAuthor1.Text = "Luc Martin"
        tCtrlSettings1About_lblAuthor1.TextAlign = ContentAlignment.MiddleLeft
        tCtrlSettings1About_lblAuthor1.Visible = False
        ' 
        ' tCtrlSettings1About_lblConception
        ' 
        tCtrlSettings1About_lblConception.BackColor = Color.Transparent
        tCtrlSettings1About_lblConception.Font = New Font("Segoe UI", 12F)
        tCtrlSettings1About_lblConception.ForeColor = SystemColors.ActiveCaption
        tCtrlSettings1About_lblConception.Location = New Point(423, 56)
        tCtrlSettings1About_lblConception.Name = "tCtrlSettings1About_lblConception"
        tCtrlSettings1About_lblConception.Size = New Size(285, 23)
        tCtrlSettings1About_lblConception.TabIndex = 111
        tCtrlSettings1About_lblConception.Text = "Conception et réalisation"
        tCtrlSettings1About_lblConception.TextAlign = ContentAlignment.MiddleLeft
        tCtrlSettings1About_lblConception.Visible = False
        ' 
        ' tCtrlSettings1About_lnkSiteInternet
        ' 
        tCtrlSettings1About_lnkSiteInternet.AutoSize = True
        tCtrlSettings1About_lnkSiteInternet.Font = New Font("Segoe UI", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        tCtrlSettings1About_lnkSiteInternet.LinkColor = Color.FromArgb(CByte(0), CByte(192), CByte(192))
        tCtrlSettings1About_lnkSiteInternet.Location = New Point(574, 497)
        tCtrlSettings1About_lnkSiteInternet.Name = "tCtrlSettings1About_lnkSiteInternet"
        tCtrlSettings1About_lnkSiteInternet.Size = New Size(76, 20)
        tCtrlSettings1About_lnkSiteInternet.TabIndex = 124
        tCtrlSettings1About_lnkSiteInternet.TabStop = True
        tCtrlSettings1About_lnkSiteInternet.Text = "UtilityHub.example"
        ' 
        ' tCtrlSettings1About_lnkDonate
        ' 
        tCtrlSettings1About_lnkDonate.AutoSize = True
        tCtrlSettings1About_lnkDonate.Location = New Point(464, 504)
        tCtrlSettings1About_lnkDonate.Name = "tCtrlSettings1About_lnkDonate"
        tCtrlSettings1About_lnkDonate.Size = New Size(59, 13)
        tCtrlSettings1About_lnkDonate.TabIndex = 125
        tCtrlSettings1About_lnkDonate.TabStop = True
        tCtrlSettings1About_lnkDonate.Text = "LinkLabel1"
        tCtrlSettings1About_lnkDonate.Visible = False
        ' 
        ' GrpAdvancedSett
        ' 
        GrpAdvancedSett.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        GrpAdvancedSett.BackColor = Color.Transparent
        GrpAdvancedSett.BaseColor = Color.FromArgb(CByte(42), CByte(42), CByte(50))
        GrpAdvancedSett.Controls.Add(CkResetVer)
        GrpAdvancedSett.Controls.Add(LbReset)
        GrpAdvancedSett.Controls.Add(LbInclure)
        GrpAdvancedSett.Controls.Add(CkUpdGShot)
        GrpAdvancedSett.Controls.Add(CkUpdNPP)
        GrpAdvancedSett.Font = New Font("Segoe UI", 10F)
        GrpAdvancedSett.Location = New Point(57, 12)
        GrpAdvancedSett.Name = "GrpAdvancedSett"
        GrpAdvancedSett.ShowText = True
        GrpAdvancedSett.Size = New Size(633, 277)
        GrpAdvancedSett.TabIndex = 127
        GrpAdvancedSett.Text = "Paramètres avancés"
        ' 
        ' CkResetVer
        ' 
        CkResetVer.AutoSize = True
        CkResetVer.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(128))
        CkResetVer.Location = New Point(41, 196)
        CkResetVer.Name = "CkResetVer"
        CkResetVer.Size = New Size(505, 42)
        CkResetVer.TabIndex = 5
        CkResetVer.Text = "Réinitialiser les paramètres de Softs'Ium Update, CCleaner, HwInfo et Open++" & vbCrLf & "Les apps de Softs'Ium seront proposées à la réinstallation."
        CkResetVer.UseVisualStyleBackColor = True
        ' 
        ' LbReset
        ' 
        LbReset.AutoSize = True
        LbReset.ForeColor = Color.FromArgb(CByte(255), CByte(128), CByte(128))
        LbReset.Location = New Point(19, 163)
        LbReset.Name = "LbReset"
        LbReset.Size = New Size(84, 19)
        LbReset.TabIndex = 4
        LbReset.Text = "Réinitialiser :"
        ' 
        ' LbInclure
        ' 
        LbInclure.AutoSize = True
        LbInclure.ForeColor = Color.White
        LbInclure.Location = New Point(19, 35)
        LbInclure.Name = "LbInclure"
        LbInclure.Size = New Size(91, 19)
        LbInclure.TabIndex = 2
        LbInclure.Text = "Inclure aussi :"
        ' 
        ' CkUpdGShot
        ' 
        CkUpdGShot.AutoSize = True
        CkUpdGShot.ForeColor = Color.White
        CkUpdGShot.Location = New Point(41, 99)
        CkUpdGShot.Name = "CkUpdGShot"
        CkUpdGShot.Size = New Size(151, 23)
        CkUpdGShot.TabIndex = 1
        CkUpdGShot.Text = "Greenshot (+ betas)"
        CkUpdGShot.UseVisualStyleBackColor = True
        ' 
        ' CkUpdNPP
        ' 
        CkUpdNPP.AutoSize = True
        CkUpdNPP.ForeColor = Color.White
        CkUpdNPP.Location = New Point(41, 69)
        CkUpdNPP.Name = "CkUpdNPP"
        CkUpdNPP.Size = New Size(135, 23)
        CkUpdNPP.TabIndex = 0
        CkUpdNPP.Text = "Notepad++ (x86)"
        CkUpdNPP.UseVisualStyleBackColor = True
        ' 
        ' BtnClose
        ' 
        BtnClose.AccentColor = Color.FromArgb(CByte(0), CByte(104), CByte(192))
        BtnClose.BackColorOver = Color.FromArgb(CByte(50), CByte(0), CByte(0), CByte(0))
        BtnClose.BorderColor = Color.FromArgb(CByte(100), CByte(100), CByte(100))
        BtnClose.ForeColor = Color.White
        BtnClose.LeftArrow = True
        BtnClose.Location = New Point(12, 10)
        BtnClose.Name = "BtnClose"
        BtnClose.RoundBorder = True
        BtnClose.Size = New Size(39, 39)
        BtnClose.TabIndex = 126
        BtnClose.UseVisualStyleBackColor = True
        ' 
        ' tCtrlSettings1About_lnkChange
        ' 
        tCtrlSettings1About_lnkChange.AutoSize = True
        tCtrlSettings1About_lnkChange.Font = New Font("Segoe UI", 11F)
        tCtrlSettings1About_lnkChange.LinkColor = Color.FromArgb(CByte(0), CByte(192), CByte(192))
        tCtrlSettings1About_lnkChange.Location = New Point(569, 342)
        tCtrlSettings1About_lnkChange.Name = "tCtrlSettings1About_lnkChange"
        tCtrlSettings1About_lnkChange.Size = New Size(81, 20)
        tCtrlSettings1About_lnkChange.TabIndex = 128
        tCtrlSettings1About_lnkChange.TabStop = True
        tCtrlSettings1About_lnkChange.Text = "Changelog"
        ' 
        ' helpForm
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.FromArgb(CByte(25), CByte(25), CByte(25))
        ClientSize = New Size(698, 526)
        ControlBox = False
        Controls.Add(tCtrlSettings1About_lnkChange)
        Controls.Add(GrpAdvancedSett)
        Controls.Add(BtnClose)
        Controls.Add(tCtrlSettings1About_lnkDonate)
        Controls.Add(tCtrlSettings1About_lnkSiteInternet)
        Controls.Add(Label1)
        Controls.Add(tCtrlSettings1About_lbMonthlyUpd)
        Controls.Add(tCtrlSettings1About_lblLangageOS)
        Controls.Add(tCtrlSettings1About_lblVersionLANNOREL)
        Controls.Add(PictureBox1)
        Controls.Add(tCtrlSettings1About_pbxPayPal)
        Controls.Add(tCtrlSettings1About_pbxIKnet)
        Controls.Add(tCtrlSettings1About_lblLannorelAbout)
        Controls.Add(tCtrlSettings1About_lblLANNOREL)
        Controls.Add(tCtrlSettings1About_lblAuthor2)
        Controls.Add(tCtrlSettings1About_lblParticipation)
        Controls.Add(tCtrlSettings1About_lblAuthor1)
        Controls.Add(tCtrlSettings1About_lblConception)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "helpForm"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Softs'Ium Update"
        CType(PictureBox1, ComponentModel.ISupportInitialize).EndInit()
        CType(tCtrlSettings1About_pbxPayPal, ComponentModel.ISupportInitialize).EndInit()
        CType(tCtrlSettings1About_pbxIKnet, ComponentModel.ISupportInitialize).EndInit()
        GrpAdvancedSett.ResumeLayout(False)
        GrpAdvancedSett.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lbMonthlyUpd As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblLangageOS As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblVersionLANNOREL As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tCtrlSettings1About_pbxPayPal As System.Windows.Forms.PictureBox
    Friend WithEvents tCtrlSettings1About_pbxIKnet As System.Windows.Forms.PictureBox
    Friend WithEvents tCtrlSettings1About_lblLannorelAbout As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblLANNOREL As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblAuthor2 As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblParticipation As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblAuthor1 As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lblConception As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lnkSiteInternet As System.Windows.Forms.LinkLabel
    Friend WithEvents tCtrlSettings1About_lnkDonate As System.Windows.Forms.LinkLabel
    Friend WithEvents BtnClose As ryoSoft_Components.ryoSoftArrowButton
    Friend WithEvents GrpAdvancedSett As FlatGroupBox
    Friend WithEvents LbInclure As System.Windows.Forms.Label
    Friend WithEvents CkUpdGShot As System.Windows.Forms.CheckBox
    Friend WithEvents CkUpdNPP As System.Windows.Forms.CheckBox
    Friend WithEvents CkResetVer As System.Windows.Forms.CheckBox
    Friend WithEvents LbReset As System.Windows.Forms.Label
    Friend WithEvents tCtrlSettings1About_lnkChange As LinkLabel
End Class
