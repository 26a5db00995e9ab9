/*
 * Builds the form's controls in code rather than in a designer layout. T sets a control's text and
 * size, Pic sizes a picture box, Box stacks controls vertically inside a container and sizes it to
 * fit, and Page flows boxes into columns on a tab page. InitializeComponent creates everything
 * through these helpers, adds the pages to LeftTabControl1, then names controls by reflection.
 * Dispose releases the components container.
 */
using System.Reflection;

namespace WIT
{
    public partial class Form1
    {
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                components?.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Sets a control's text; without a width the control sizes itself to it.
        /// </summary>
        private static Control T(Control c, string text, int width = 0, int height = 0)
        {
            c.Text = text;
            if (width == 0)
                c.AutoSize = true;
            else
            {
                c.AutoSize = false;
                // A height of 0 keeps the control's current height, so T(x, "", 240) changes only
                // the width.
                c.Size = new Size(width, height == 0 ? c.Height : height);
            }
            return c;
        }

        /// <summary>
        /// A blank placeholder picture; a launcher gets a frame and the hand cursor.
        /// </summary>
        private static Control Pic(PictureBox p, bool launcher = true)
        {
            p.Size = new Size(16, 16);
            if (launcher)
            {
                p.Size = new Size(32, 32);
                p.BorderStyle = BorderStyle.FixedSingle;
                p.Cursor = Cursors.Hand;
            }
            return p;
        }

        /// <summary>
        /// Puts the controls one under the other in the box, below its caption if it has one, and
        /// sizes the box to them.
        /// </summary>
        private static Control Box(Control box, string text, params Control[] controls)
        {
            box.Text = text;
            if (box is FlatGroupBox flat)
                flat.BackColor = flat.BaseColor;
            // Content starts at y 24 below a group box caption, otherwise at 4. The width starts
            // at 160 or at the caption's width plus 24, whichever is larger.
            int y = box is GroupBox && text != "" ? 24 : 4, width = Math.Max(160, TextRenderer.MeasureText(text, box.Font).Width + 24);
            foreach (Control c in controls)
            {
                // Nested Box calls are evaluated before the outer call, so inner boxes arrive
                // already sized.
                Size size = c.AutoSize ? c.PreferredSize : c.Size;
                c.Bounds = new Rectangle(new Point(8, y), size);
                box.Controls.Add(c);
                y += size.Height + 4;
                width = Math.Max(width, size.Width + 16);
            }
            // For example, two 20-pixel controls in a captioned box give y = 24 + 24 + 24 = 72, so
            // the box is 76 high.
            box.Size = new Size(width, y + 4);
            return box;
        }

        /// <summary>
        /// Puts the boxes in columns down the page.
        /// </summary>
        private static void Page(TabPage page, string text, params Control[] boxes)
        {
            page.Text = text;
            int x = 6, y = 6, column = 0;
            foreach (Control box in boxes)
            {
                // A box that would pass 545 starts a new column, shifted right by the widest box
                // so far plus 6. The first box of a column never wraps, even when it is taller
                // than 545.
                if (y > 6 && y + box.Height > 545)
                {
                    x += column + 6;
                    y = 6;
                    column = 0;
                }
                box.Location = new Point(x, y);
                page.Controls.Add(box);
                y += box.Height + 6;
                column = Math.Max(column, box.Width);
            }
        }

        private void InitializeComponent()
        {
            components = new Container();
            ToolTip1 = new ToolTip(components);
            NotifyIcon1 = new NotifyIcon(components) { Icon = Icon, Text = "WITweaker", Visible = true };
            Timer1 = new Timer(components);
            TimerKeyboard = new Timer(components) { Interval = 1000 };
            ImageListTab = new ImageList(components);
            BackgroundWorkerUpdateWIT = new BackgroundWorker();
            BackgroundWorkerBlinkingTimer = new BackgroundWorker();
            BKW_RestoreRibbon = new BackgroundWorker();
            BKW_EnableWU = new BackgroundWorker();
            BkwDriveListU = new BackgroundWorker();
            BKW_CleanWUp = new BackgroundWorker();
            BkwSaveWIT = new BackgroundWorker();
            mForm_ImportHost = new OpenFileDialog();
            mForm_ExportHost = new SaveFileDialog();
            OpenFileDialog1 = new OpenFileDialog();
            SaveFileDialog1 = new SaveFileDialog();
            FolderBrowserDialogDrvExp = new FolderBrowserDialog();
            SuspendLayout();

            Panel2 = new Panel { Dock = DockStyle.Top, Height = 44 };
            Panel2.Controls.Add(Pic(PictureBox1 = new PictureBox(), false));
            PictureBox1.Location = new Point(6, 6);
            Panel2.Controls.Add(Pic(PictureBox2 = new PictureBox(), false));
            PictureBox2.Location = new Point(44, 6);
            Panel2.Controls.Add(T(LbLngs = new Label(), ""));
            LbLngs.Location = new Point(90, 14);
            Panel2.Controls.Add(T(LinkIumKitnet = new LinkLabel(), "www.selrelia.example"));
            LinkIumKitnet.Location = new Point(130, 14);
            Panel2.Controls.Add(Pic(tCtrlSettings1About_pbxIKnet = new PictureBox(), false));
            tCtrlSettings1About_pbxIKnet.Location = new Point(320, 6);
            Panel2.Controls.Add(MBBtnUpdate = new Button { Text = "Mise à jour", Location = new Point(362, 4), Size = new Size(176, 36) });
            Panel2.Controls.Add(MBBtnOpt = new Button { Text = "Paramètres", Location = new Point(544, 4), Size = new Size(120, 36) });

            StatusStrip1 = new StatusStrip();
            StatusStrip1.Items.Add(ToolStripStatusLabel = new ToolStripStatusLabel("Survolez les divers éléments pour avoir accès à une description rapide."));

            FlatGroupBox1 = new FlatGroupBox { Dock = DockStyle.Bottom, Height = 58, ShowText = false };
            FlatGroupBox1.Controls.Add(Box(GrpStatusBar = new FlatGroupBox { Visible = false, ShowText = false, Location = new Point(6, 4) }, "",
                Pic(GrpStatusBarPbSuccess = new PictureBox(), false),
                T(GrpStatusBarTxt = new Label(), "Opération terminée avec succès.")));
            FlatGroupBox1.Controls.Add(Box(GrpStatusBarWait = new FlatGroupBox { Visible = false, ShowText = false, Location = new Point(260, 4) }, "",
                Pic(PictureBox5 = new PictureBox(), false),
                T(GrpStatusBarWaitTxt = new Label(), "Veuillez patienter...")));
            FlatGroupBox1.Controls.Add(T(BtnOk = new FlatButton { Location = new Point(900, 12) }, "> Enregistrer les paramètres", 260, 36));

            // Controls that no code reads or handles stay off the form.
            CkChangeDesk = new CheckBox(); CkDriveUDeskDef = new CheckBox(); CmbDriveUDesk = new ComboBox();
            CheckBox2 = new CheckBox(); CheckBox4 = new CheckBox(); Button1 = new Button(); Button2 = new Button();
            GroupBox3 = new FlatGroupBox(); LbMouseCloseThreshold = new Label(); tbar3 = new TrackBar(); LbTouchCloseThreshold = new Label(); tbar4 = new TrackBar();
            Label7 = new Label(); Label8 = new Label(); Label9 = new Label(); Label11 = new Label(); Label12 = new Label(); Label13 = new Label();

            Page(TabErgo = new TabPage(), "Ergonomie",
                Box(GrpExplorer = new FlatGroupBox(), "Explorateur",
                    Pic(PictureBox11 = new PictureBox(), false),
                    T(Ckfilesyst = new CheckBox(), "Afficher fichiers systèmes"),
                    T(CkFDCach = new CheckBox(), "Afficher fichiers/dossiers cachés"),
                    T(CkExten = new CheckBox(), "Afficher extensions des fichiers"),
                    T(CkArrow = new CheckBox(), "Activer flèches raccourcis"),
                    T(CkMinPict = new CheckBox(), "Afficher les miniatures"),
                    T(CkGallery = new CheckBox(), "Afficher la Galerie"),
                    T(CkTooltip = new CheckBox(), "Activer infobulles"),
                    T(Label_ExplorerRapid = new Label(), "Ouvrir l'explorateur sur :"),
                    T(RB_RapidAccess = new RadioButton(), "Accès rapide"),
                    T(RB_This_PC = new RadioButton(), "Ce PC"),
                    Pic(BtnExplOpt = new PictureBox())),
                Box(GrpContextMenu = new FlatGroupBox(), "Menu contextuel",
                    Pic(PictureBox6 = new PictureBox(), false),
                    T(CkSendTo = new CheckBox(), "Activer 'Envoyer vers'"),
                    T(CkCMShare = new CheckBox(), "Activer 'Partager'"),
                    T(CkCMCompat = new CheckBox(), "Activer 'Résoudre problème de compatibilité'"),
                    T(CkCMRestore = new CheckBox(), "Activer 'Versions précédentes'"),
                    T(CkCMWinTerminal = new CheckBox(), "Activer 'Windows Terminal'"),
                    T(CkCopy = new CheckBox(), "Activer 'Copier dans un dossier'"),
                    T(CkMove = new CheckBox(), "Activer 'Déplacer vers un dossier'"),
                    T(CkOldContextMenu = new CheckBox(), "Ancien menu contextuel"),
                    T(CkOpenPlusWTcmd = new CheckBox(), "Terminal menu contextuel Open++")),
                Box(GrpCMDesktop = new FlatGroupBox(), "Menu contextuel du bureau",
                    T(CkPowerM = new CheckBox(), "Raccourcis Power Menu (bureau)"),
                    T(CkPowerMUEFI = new CheckBox(), "Avec option UEFI (Power Menu)"),
                    T(CkAMD = new CheckBox { Enabled = false }, "AMD"),
                    T(CkNvidia = new CheckBox { Enabled = false }, "NVIDIA"),
                    T(CkINTEL = new CheckBox { Enabled = false }, "Intel")),
                Box(GrpBTaskBar = new FlatGroupBox(), "Barre des tâches et recherche",
                    T(CkBtnClign = new CheckBox(), "Désactiver le clignotement des boutons de la barre des tâches"),
                    T(CkPrevWin = new CheckBox(), "Désactiver aperçu fenêtre (dans la barre des tâches)"),
                    T(ChkB_old_volume_w10 = new CheckBox(), "Ancien contrôle volume audio"),
                    T(CkHighlight = new CheckBox(), "Afficher les temps forts de la recherche"),
                    T(CkWebSearchSugg = new CheckBox(), "Activer recherche Bing et suggestions"),
                    T(CkStartTracks = new CheckBox(), "Améliorer résultats et suivi des lancements")),
                Box(GrpShellTimeCtx = new FlatGroupBox(), "Délais d'affichage des menus",
                    T(LblFast = new Label(), "Rapide"),
                    T(TbMSDelay = new TrackBar { Maximum = 4000, TickFrequency = 200, SmallChange = 10, LargeChange = 100 }, "", 240),
                    T(LblSlow = new Label(), "Lent"),
                    T(LbTbMSDelay = new Label(), "400"),
                    T(LbDef3 = new Label { Cursor = Cursors.Hand }, "Par défaut")),
                Box(GrpVarious = new FlatGroupBox(), "Divers",
                    T(CkNumLock = new CheckBox(), "Activer automatiquement le pavé numérique au démarrage"),
                    T(CkWebcam = new CheckBox(), "Afficher une notification Caméra On/Off"),
                    T(CkBRDesktop = new CheckBox(), "Afficher la version de Windows sur le bureau"),
                    T(CkSC = new CheckBox(), "Supprimer le suffixe '- Raccourci'"),
                    T(TxtFolderAppW8 = new TextBox(), "", 260),
                    T(BtnApl_EmAppW8 = new Button(), "Appliquer l'emplacement des applications")));

            Page(TabLogon = new TabPage(), "Session",
                Box(GrpALogon = new FlatGroupBox(), "Autologon",
                    Pic(PictureBox13 = new PictureBox(), false),
                    T(LbALName = new Label(), "Nom d'utilisateur :"),
                    T(TxtBName = new TextBox(), "", 220),
                    T(LbAlPwrd = new Label(), "Mot de passe :"),
                    T(TxtBPWRD = new TextBox { PasswordChar = '●' }, "", 220),
                    T(BtnAUPswVisible = new Button(), "Afficher"),
                    T(BtnAUPswInvisible = new Button { Visible = false }, "Masquer"),
                    T(BtnAlApply = new FlatButton { Enabled = false }, "Appliquer", 140, 30),
                    T(BtnDelAL = new Button(), "Supprimer autologon")),
                Box(GrpLogon = new FlatGroupBox(), "Écran de connexion",
                    T(CkDLockscreen = new CheckBox(), "Désactiver l'écran de verrouillage"),
                    T(CkDBLogonLoginImage = new CheckBox(), "Désactiver l'image d'arrière-plan de connexion"),
                    T(RD_User_Lockscreen = new RadioButton(), "Écran de verrouillage de l'utilisateur"),
                    T(RD_LANNOREL_Lockscreen = new RadioButton(), "Écran de verrouillage LANNOREL"),
                    T(LbLannorelNo = new Label(), "LANNOREL non détecté"),
                    Pic(BtnLogon = new PictureBox())),
                Box(GrpLogon2 = new FlatGroupBox(), "Ouverture de session",
                    T(CkLcSEnterUser = new CheckBox(), "Saisir le nom d'utilisateur à la connexion"),
                    T(CkDetailLog = new CheckBox(), "Messages d'état détaillés")),
                Box(GrpLogonPswExp = new FlatGroupBox(), "Expiration des mots de passe",
                    T(RD_PswNeverExp = new RadioButton(), "N'expire jamais"),
                    T(RD_PswYesExp = new RadioButton(), "Expire")),
                Box(GrpEnrWin = new FlatGroupBox(), "Propriétaire enregistré",
                    T(LbUser = new Label(), "Propriétaire :"),
                    T(TxtNameEnr = new TextBox(), "", 220),
                    T(LbOrgani = new Label(), "Organisation :"),
                    T(TxtOrg = new TextBox(), "", 220),
                    T(BtnNameEnreg = new FlatButton(), "Modifier le propriétaire enregistré", 240, 30)));

            Page(TabSecurity = new TabPage(), "Sécurité",
                Box(GrpWSC = new FlatGroupBox(), "Windows SmartScreen",
                    T(LbSmart0 = new Label(), "0 : Désactivé"),
                    T(LbSmart1 = new Label(), "1 : Avertir"),
                    T(LbSmart2 = new Label(), "2 : Approbation administrateur"),
                    T(TBarSmart = new TrackBar { Maximum = 2 }, "", 200),
                    T(LbSmart = new Label(), "")),
                Box(GrpBBootloader = new FlatGroupBox(), "Menu de démarrage",
                    T(RD_ClassicB = new RadioButton(), "Classique (Legacy)"),
                    T(RD_ModernB = new RadioButton(), "Moderne (Standard)")),
                Box(g = new FlatGroupBox(), "UAC et LAN Manager",
                    T(CkUAC = new CheckBox(), "Désactiver l'UAC"),
                    T(CkUACmApp = new CheckBox(), "Autoriser ouverture Modern App"),
                    Pic(BtnOpenUAC = new PictureBox()),
                    T(LbDescLSA = new Label(), "Authentification LAN Manager"),
                    T(NumLSA = new NumericUpDown { Maximum = 5 }, "", 60),
                    T(LbLSA = new Label(), "")),
                Box(GrpWDefender = new FlatGroupBox(), "Windows Defender",
                    Pic(PictureBox18 = new PictureBox(), false),
                    T(CkWD = new CheckBox(), "Désactiver Windows Defender"),
                    T(Ckb_STgroup_WDefender = new CheckBox(), "Masquer l'icône Windows Defender"),
                    Pic(BtnOpenWD = new PictureBox())),
                Box(GrpFW = new FlatGroupBox(), "Pare-feu",
                    T(BtnFW = new FlatButton(), "Pare-feu", 200, 30),
                    Pic(BtnOpenFW = new PictureBox())),
                Box(GrpSecurityTools = new FlatGroupBox(), "Outils de sécurité",
                    T(BtnAdwDL = new FlatButton(), "AdwCleaner", 240, 30),
                    T(BtnMRT = new FlatButton(), "Outil de suppression des logiciels malveillants", 320, 30),
                    T(BtnConfid = new FlatButton(), "Confidentialité", 240, 30),
                    T(BtnVerifSign = new FlatButton(), "Vérification des signatures", 240, 30),
                    Box(PnRemoteDesktop = new Panel(), "",
                        Pic(PictureBox3 = new PictureBox(), false),
                        T(LbRemoteDesktop = new Label(), "Connexion Bureau à distance"),
                        Pic(BtnRemoteControl = new PictureBox()))));

            Page(TabWindows = new TabPage(), "Windows",
                Box(Grp_W10_WU = new FlatGroupBox(), "Windows Update",
                    T(Label1 = new Label(), "Mode :"),
                    T(CkWUDef = new RadioButton(), "Par défaut"),
                    T(CkWUman = new RadioButton(), "Mode manuel"),
                    T(CkWUdisable = new RadioButton(), "Mode désactivé"),
                    T(CkDisableWUDrivers = new CheckBox(), "Ne pas autoriser le téléchargement de pilotes"),
                    T(CkDisableUpdateMStore = new CheckBox(), "Désactiver mise à jour Microsoft Store"),
                    Pic(BtnOpenWUpdate = new PictureBox())),
                Box(GrpPrivacy = new FlatGroupBox(), "Confidentialité",
                    T(Ck_DisableTelemetry = new CheckBox(), "Données de diagnostic et d'informations (Telemetry)"),
                    T(CK_Telemetry = new CheckBox(), "Désactiver les tâches de télémétrie"),
                    T(Ck_DisableTelemetryFW = new CheckBox(), "Bloquer la télémétrie dans le pare-feu"),
                    T(CkWCFeatures = new CheckBox(), "Désactiver Windows Consumer Features"),
                    Pic(BtnOpenPrivacy = new PictureBox())),
                Box(GrB_composant = new FlatGroupBox(), "Composants",
                    T(Ck_OneDrive = new CheckBox(), "Activer OneDrive"),
                    T(Ck_Cortana = new CheckBox(), "Activer Cortana"),
                    T(Ck_Widgets = new CheckBox(), "Activer Widgets"),
                    T(CkEdge = new CheckBox(), "Activer MS Edge"),
                    T(CkEdgeNotDefault = new CheckBox(), "Ne plus imposer MS Edge"),
                    Pic(BtnEdgeNotDefault = new PictureBox())),
                Box(GrpServ = new FlatGroupBox(), "Services",
                    T(LbWinServ = new Label(), "Services Windows :"),
                    T(CkSysMain = new CheckBox(), "SysMain (Superfetch)"),
                    T(CkWSearch = new CheckBox(), "Windows Search"),
                    T(CkDefrag = new CheckBox(), "Défragmentation"),
                    T(CkWupdateServ = new CheckBox(), "Windows Update"),
                    T(CkStartServ = new CheckBox(), "Démarrage rapide des services"),
                    T(LblWinServPriv = new Label(), "Services et confidentialité :"),
                    T(CkDiagTrack = new CheckBox(), "DiagTrack (télémétrie)"),
                    T(CkCdpUserSV = new CheckBox(), "CDPUserSvc (plateforme des appareils connectés)"),
                    T(LbOtherServ = new Label(), "Autres services :"),
                    T(CkBjrServ = new CheckBox(), "Bonjour"),
                    T(CkShareWMP = new CheckBox(), "Partage réseau du Lecteur Windows Media"),
                    T(CkDnsServ = new CheckBox(), "Client DNS"),
                    Pic(BtnOpenServices = new PictureBox())));

            Page(TabOther = new TabPage(), "Autres",
                Box(GrpOpti = new FlatGroupBox(), "Optimisations",
                    T(CkKMem = new CheckBox(), "Conserver le noyau en mémoire"),
                    T(CkSwap = new CheckBox(), "Purger le Swap à chaque arrêt"),
                    T(CkNTFS = new CheckBox(), "Ne pas actualiser lors de l'accès"),
                    T(CkSpeedBoot = new CheckBox(), "Activer le démarrage rapide"),
                    T(CkBSOD = new CheckBox(), "Afficher les détails des écrans bleus")),
                Box(GrpPrefSupf = new FlatGroupBox(), "Prefetch / Superfetch",
                    T(LbPS0 = new Label(), "0 : Désactivé"),
                    T(LbPS1 = new Label(), "1 : Applications"),
                    T(LbPS2 = new Label(), "2 : Démarrage"),
                    T(LbPS3 = new Label(), "3 : Applications et démarrage"),
                    T(Label30 = new Label(), "Prefetch :"),
                    T(NumPrefetch = new NumericUpDown { Maximum = 3 }, "", 60),
                    T(LbPrefetch = new Label(), ""),
                    T(PrgBarPrefetch = new ProgressBar { Maximum = 3 }, "", 200, 10),
                    T(Label32 = new Label(), "Superfetch :"),
                    T(NumSuperfetch = new NumericUpDown { Maximum = 3 }, "", 60),
                    T(BtnClearPref = new FlatButton(), "Vider le dossier 'Prefetch'", 220, 30)),
                Box(GrpNwk = new FlatGroupBox(), "Réseau",
                    T(CkQos = new CheckBox(), "Désactiver la réservation de bande passante QoS"),
                    T(BtnNetworkWin = new FlatButton(), "État du réseau", 220, 30),
                    T(BtnNetworkClassic = new FlatButton(), "Connexions réseau", 220, 30)),
                Box(GrpUserFolder = new FlatGroupBox(), "Dossiers utilisateurs",
                    Pic(PictureBox14 = new PictureBox(), false),
                    T(UserFolderInfo = new Label(), "Emplacement des dossiers de l'utilisateur"),
                    T(BtnApplDriveU = new FlatButton(), "Appliquer", 140, 30),
                    Box(GrpListBUsbD = new FlatGroupBox(), "Changer le lecteur de tous les dossiers",
                        T(LbDriveU = new Label(), "Lecteur :"),
                        T(ListBUsbDisks = new ListBox(), "", 220, 60),
                        Pic(BtnRefreshDisk = new PictureBox())),
                    Box(GrpListManD = new FlatGroupBox(), "Changer chaque dossier",
                        T(LbDriveUDefault = new Label(), "Par défaut :"),
                        T(CkDriveUDocDef = new CheckBox(), "Documents"),
                        T(CmbDriveUDoc = new ComboBox(), "", 220),
                        T(CkDriveUImgDef = new CheckBox(), "Images"),
                        T(CmbDriveUImg = new ComboBox(), "", 220),
                        T(CkDriveUMusicDef = new CheckBox(), "Musique"),
                        T(CmbDriveUMusic = new ComboBox(), "", 220),
                        T(CkDriveUDlDef = new CheckBox(), "Téléchargements"),
                        T(CmbDriveUDl = new ComboBox(), "", 220),
                        T(CkDriveUVidDef = new CheckBox(), "Vidéos"),
                        T(CmbDriveUVid = new ComboBox(), "", 220))));

            Page(TabFunctions = new TabPage(), "Fonctions",
                Box(GrpSettClean = new FlatGroupBox(), "Nettoyage",
                    T(BtnTemp = new FlatButton(), "Nettoyer dossier %Temp%", 260, 30),
                    T(BtnCleanWU = new FlatButton(), "Nettoyer Windows Update", 260, 30),
                    T(LbWUSizeFull = new Label(), "Taille du dossier Windows Update (octets) :"),
                    T(LbSizeWU = new Label(), ""),
                    T(BtnSPrint = new FlatButton(), "Nettoyer Spouleur d'impression", 260, 30),
                    Pic(BtnClean = new PictureBox())),
                Box(GrpTools = new FlatGroupBox(), "Outils",
                    T(BtnProtecF = new FlatButton(), "Protection des fichiers (SFC /ScanNow)", 260, 30),
                    T(BtnGpupdate = new FlatButton(), "Mettre à jour les stratégies (gpupdate)", 260, 30),
                    T(BtnRShell = new Button(), "Fermer l'explorateur"),
                    Pic(BtnTools = new PictureBox()),
                    Pic(BtnDevmgmt = new PictureBox()),
                    Pic(BtnMsConfig = new PictureBox())),
                Box(GrpDrivers = new FlatGroupBox(), "Pilotes",
                    T(BtnExpDrivers = new FlatButton(), "Sauvegarder les pilotes", 260, 30)),
                Box(GrpBlockKeyMouse = new FlatGroupBox(), "Bloquer clavier et souris",
                    T(LbBlockTimeKeyBoard = new Label(), "Durée (secondes) :"),
                    T(NumericBlockKeyMouse = new NumericUpDown { Minimum = 1, Maximum = 120, Value = 10 }, "", 60),
                    T(BtnBlockKeyMousse = new FlatButton(), "Bloquer", 140, 30),
                    T(LbChrono = new Label(), "")),
                Box(GrpDNS = new FlatGroupBox(), "DNS",
                    T(LbDNSInfo = new Label(), "Serveurs DNS :"),
                    T(LnkDlDnsJumper = new LinkLabel(), "Télécharger DNS Jumper"),
                    Box(PnDNS = new Panel(), "",
                        T(RdBtnDNSCF = new RadioButton(), "Cloudflare"),
                        T(RdBtnDNSFDN = new RadioButton(), "FDN"),
                        T(RdBtnDNSCFFamily = new RadioButton(), "Cloudflare Sécurité et Famille"),
                        T(RdBtnDNSOther = new RadioButton(), "Autre"),
                        T(CkDNSipV6 = new CheckBox(), "IPv6"),
                        T(BtnOkDNS = new FlatButton(), "Appliquer", 140, 30),
                        T(BtnDefDNS = new FlatButton(), "Par défaut", 140, 30),
                        Pic(BtnOpenDNSJ = new PictureBox())),
                    T(LbDNS = new RichTextBox { ReadOnly = true, Cursor = Cursors.Hand }, "", 260, 90)));

            Page(TabSettWin = new TabPage(), "Paramètres Windows",
                Box(GrpSettLinks = new FlatGroupBox(), "Paramètres",
                    T(BtnBootApps = new FlatButton(), "Applications au démarrage", 260, 30),
                    T(BtnFctUWP = new FlatButton(), "Fonctionnalités facultatives", 260, 30),
                    T(BtnFct = new FlatButton(), "Fonctionnalités Windows", 260, 30),
                    Pic(BtnCustom = new PictureBox()),
                    Pic(BtnLink = new PictureBox()),
                    Pic(PictureBox7 = new PictureBox(), false),
                    Pic(PictureBox8 = new PictureBox(), false),
                    Pic(PictureBox9 = new PictureBox(), false),
                    Pic(PictureBox10 = new PictureBox(), false),
                    Pic(PictureBox12 = new PictureBox(), false)));

            Page(TabHosts = new TabPage(), "Hosts",
                Box(GrpHosts = new FlatGroupBox(), "Fichier hosts",
                    T(LbHostTitle = new Label(), "Fichier hosts de Windows"),
                    T(LblHostDes = new Label(), "Une ligne par site : adresse IP suivie du nom du site."),
                    T(LbInfoHostDisDns = new Label(), "Un fichier hosts volumineux peut ralentir le service Client DNS."),
                    T(tCtrlMain6Hosts_RichHosts = new RichTextBox(), "", 700, 320),
                    T(BtnRmvDoublHost = new FlatButton(), "Supprimer les doublons", 220, 30),
                    T(BtnSaveHost = new FlatButton(), "Enregistrer", 220, 30),
                    T(BtnImportHost = new FlatButton(), "Importer", 220, 30),
                    T(BtnExpHost = new FlatButton(), "Exporter", 220, 30)));

            Page(TabCreate = new TabPage(), "Créer",
                Box(GrpRstrui = new FlatGroupBox(), "Point de restauration",
                    Pic(PictureBox16 = new PictureBox(), false),
                    T(LbRstrui = new Label(), "Nom du point de restauration :"),
                    T(TxtRP = new TextBox(), "", 220),
                    T(BtnCreatRP = new Button(), "Créer"),
                    T(LbNRstrui = new Label(), "Restaurer le système :"),
                    Pic(BtnOpenRstrui = new PictureBox())),
                Box(GrpUser = new FlatGroupBox(), "Utilisateurs",
                    Pic(PictureBox17 = new PictureBox(), false),
                    T(LbAddUser = new Label(), "Nom du nouvel utilisateur :"),
                    T(TxtAddUs = new TextBox(), "", 220),
                    T(LbPsw = new Label(), "Mot de passe :"),
                    T(TxtAddUsPsw = new TextBox { PasswordChar = '●' }, "", 220),
                    T(LbConfPsw = new Label(), "Confirmer le mot de passe :"),
                    T(TxtAddUsPswC = new TextBox { PasswordChar = '●' }, "", 220),
                    T(BtnPwrdVisible = new Button(), "Afficher"),
                    T(BtnPwrdInvisible = new Button { Visible = false }, "Masquer"),
                    T(CkAdmin = new CheckBox(), "Administrateur"),
                    T(BtnAddUs = new Button { Enabled = false }, "Créer l'utilisateur"),
                    Pic(BtnOpenUser = new PictureBox()),
                    T(BtnActiveAdmin = new FlatButton(), "Activer le compte Administrateur", 260, 30),
                    T(BtnDisableAdmin = new FlatButton(), "Désactiver le compte Administrateur", 260, 30)));

            Page(TabSugg = new TabPage(), "Suggestions",
                Box(GrpSugg = new FlatGroupBox(), "Suggestions",
                    T(RtxtSugg = new RichTextBox(), "", 700, 380)));

            LeftTabControl1 = new LeftTabControl { Dock = DockStyle.Fill, ImageList = ImageListTab };
            LeftTabControl1.TabPages.AddRange(new[] { TabErgo, TabLogon, TabSecurity, TabWindows, TabOther, TabFunctions, TabSettWin, TabHosts, TabCreate, TabSugg });

            // Each control is named after its field, as the designer names them.
            foreach (FieldInfo field in typeof(Form1).GetFields(BindingFlags.Instance | BindingFlags.NonPublic))
            {
                if (field.Name.StartsWith("_") && field.GetValue(this) is Control control)
                    control.Name = field.Name.Substring(1);
            }

            BackColor = Color.FromArgb(60, 70, 73);
            ForeColor = Color.White;
            ClientSize = new Size(1180, 720);
            Controls.AddRange(new Control[] { LeftTabControl1, FlatGroupBox1, Panel2, StatusStrip1 });
            Name = "Form1";
            Text = "WITweaker";
            StartPosition = FormStartPosition.CenterScreen;
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
