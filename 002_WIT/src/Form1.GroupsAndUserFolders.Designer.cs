namespace WIT
{
    public partial class Form1 : System.Windows.Forms.Form
    {
        #region Windows Form Designer generated code

        internal virtual System.Windows.Forms.ComboBox CmbDriveUVid
        {
            get { return _CmbDriveUVid; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CmbDriveUVid_SelectedIndexChanged);
                if (_CmbDriveUVid != null)
                {
                    _CmbDriveUVid.SelectedIndexChanged -= val;
                }
                _CmbDriveUVid = value;
                if (_CmbDriveUVid != null)
                {
                    _CmbDriveUVid.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.ListBox ListBUsbDisks
        {
            get { return _ListBUsbDisks; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(ListBUsbDisks_SelectedIndexChanged);
                if (_ListBUsbDisks != null)
                {
                    _ListBUsbDisks.SelectedIndexChanged -= val;
                }
                _ListBUsbDisks = value;
                if (_ListBUsbDisks != null)
                {
                    _ListBUsbDisks.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.Label LbDriveUDefault
        {
            get { return _LbDriveUDefault; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LbDriveUDefault = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkDriveUDlDef
        {
            get { return _CkDriveUDlDef; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CkDriveUDlDef_CheckedChanged);
                if (_CkDriveUDlDef != null)
                {
                    _CkDriveUDlDef.CheckedChanged -= val;
                }
                _CkDriveUDlDef = value;
                if (_CkDriveUDlDef != null)
                {
                    _CkDriveUDlDef.CheckedChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.CheckBox CkDriveUMusicDef
        {
            get { return _CkDriveUMusicDef; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CkDriveUMusicDef_CheckedChanged);
                if (_CkDriveUMusicDef != null)
                {
                    _CkDriveUMusicDef.CheckedChanged -= val;
                }
                _CkDriveUMusicDef = value;
                if (_CkDriveUMusicDef != null)
                {
                    _CkDriveUMusicDef.CheckedChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.CheckBox CkDriveUImgDef
        {
            get { return _CkDriveUImgDef; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CkDriveUImgDef_CheckedChanged);
                if (_CkDriveUImgDef != null)
                {
                    _CkDriveUImgDef.CheckedChanged -= val;
                }
                _CkDriveUImgDef = value;
                if (_CkDriveUImgDef != null)
                {
                    _CkDriveUImgDef.CheckedChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.CheckBox CkDriveUDocDef
        {
            get { return _CkDriveUDocDef; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CkDriveUDocDef_CheckedChanged);
                if (_CkDriveUDocDef != null)
                {
                    _CkDriveUDocDef.CheckedChanged -= val;
                }
                _CkDriveUDocDef = value;
                if (_CkDriveUDocDef != null)
                {
                    _CkDriveUDocDef.CheckedChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.ComboBox CmbDriveUDl
        {
            get { return _CmbDriveUDl; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CmbDriveUDl_SelectedIndexChanged);
                if (_CmbDriveUDl != null)
                {
                    _CmbDriveUDl.SelectedIndexChanged -= val;
                }
                _CmbDriveUDl = value;
                if (_CmbDriveUDl != null)
                {
                    _CmbDriveUDl.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.ComboBox CmbDriveUMusic
        {
            get { return _CmbDriveUMusic; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CmbDriveUmusic_SelectedIndexChanged);
                if (_CmbDriveUMusic != null)
                {
                    _CmbDriveUMusic.SelectedIndexChanged -= val;
                }
                _CmbDriveUMusic = value;
                if (_CmbDriveUMusic != null)
                {
                    _CmbDriveUMusic.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.ComboBox CmbDriveUImg
        {
            get { return _CmbDriveUImg; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CmbDriveUImg_SelectedIndexChanged);
                if (_CmbDriveUImg != null)
                {
                    _CmbDriveUImg.SelectedIndexChanged -= val;
                }
                _CmbDriveUImg = value;
                if (_CmbDriveUImg != null)
                {
                    _CmbDriveUImg.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.ComboBox CmbDriveUDoc
        {
            get { return _CmbDriveUDoc; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CmbDriveUDoc_SelectedIndexChanged);
                if (_CmbDriveUDoc != null)
                {
                    _CmbDriveUDoc.SelectedIndexChanged -= val;
                }
                _CmbDriveUDoc = value;
                if (_CmbDriveUDoc != null)
                {
                    _CmbDriveUDoc.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.OpenFileDialog mForm_ImportHost
        {
            get { return _mForm_ImportHost; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _mForm_ImportHost = value; }
        }

        internal virtual System.Windows.Forms.SaveFileDialog mForm_ExportHost
        {
            get { return _mForm_ExportHost; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _mForm_ExportHost = value; }
        }

        internal virtual System.Windows.Forms.PictureBox BtnOpenWUpdate
        {
            get { return _BtnOpenWUpdate; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnOpenWUpdate_Click);
                if (_BtnOpenWUpdate != null)
                {
                    _BtnOpenWUpdate.Click -= val;
                }
                _BtnOpenWUpdate = value;
                if (_BtnOpenWUpdate != null)
                {
                    _BtnOpenWUpdate.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox BtnOpenServices
        {
            get { return _BtnOpenServices; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnOpenServices_Click);
                if (_BtnOpenServices != null)
                {
                    _BtnOpenServices.Click -= val;
                }
                _BtnOpenServices = value;
                if (_BtnOpenServices != null)
                {
                    _BtnOpenServices.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox BtnOpenUser
        {
            get { return _BtnOpenUser; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnOpenUser_Click);
                if (_BtnOpenUser != null)
                {
                    _BtnOpenUser.Click -= val;
                }
                _BtnOpenUser = value;
                if (_BtnOpenUser != null)
                {
                    _BtnOpenUser.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox BtnOpenRstrui
        {
            get { return _BtnOpenRstrui; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnOpenRstrui_Click);
                if (_BtnOpenRstrui != null)
                {
                    _BtnOpenRstrui.Click -= val;
                }
                _BtnOpenRstrui = value;
                if (_BtnOpenRstrui != null)
                {
                    _BtnOpenRstrui.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox BtnOpenWD
        {
            get { return _BtnOpenWD; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnOpenWD_Click);
                if (_BtnOpenWD != null)
                {
                    _BtnOpenWD.Click -= val;
                }
                _BtnOpenWD = value;
                if (_BtnOpenWD != null)
                {
                    _BtnOpenWD.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox BtnOpenPrivacy
        {
            get { return _BtnOpenPrivacy; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnOpenPrivacy_Click);
                if (_BtnOpenPrivacy != null)
                {
                    _BtnOpenPrivacy.Click -= val;
                }
                _BtnOpenPrivacy = value;
                if (_BtnOpenPrivacy != null)
                {
                    _BtnOpenPrivacy.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.PictureBox BtnRefreshDisk
        {
            get { return _BtnRefreshDisk; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnRefreshDisk_Click);
                if (_BtnRefreshDisk != null)
                {
                    _BtnRefreshDisk.Click -= val;
                }
                _BtnRefreshDisk = value;
                if (_BtnRefreshDisk != null)
                {
                    _BtnRefreshDisk.Click += val;
                }
            }
        }

        internal virtual System.Windows.Forms.CheckBox CkOldContextMenu
        {
            get { return _CkOldContextMenu; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkOldContextMenu = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkCMCompat
        {
            get { return _CkCMCompat; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkCMCompat = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkCMShare
        {
            get { return _CkCMShare; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkCMShare = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkCMRestore
        {
            get { return _CkCMRestore; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkCMRestore = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkCMWinTerminal
        {
            get { return _CkCMWinTerminal; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkCMWinTerminal = value; }
        }

        internal virtual System.Windows.Forms.Label LbDriveU
        {
            get { return _LbDriveU; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _LbDriveU = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkDisableWUDrivers
        {
            get { return _CkDisableWUDrivers; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkDisableWUDrivers = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkHighlight
        {
            get { return _CkHighlight; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkHighlight = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkPowerMUEFI
        {
            get { return _CkPowerMUEFI; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkPowerMUEFI = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkStartTracks
        {
            get { return _CkStartTracks; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkStartTracks = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkWebSearchSugg
        {
            get { return _CkWebSearchSugg; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkWebSearchSugg = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkDisableUpdateMStore
        {
            get { return _CkDisableUpdateMStore; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkDisableUpdateMStore = value; }
        }

        internal virtual System.Windows.Forms.CheckBox CkEdge
        {
            get { return _CkEdge; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(CkEdge_CheckedChanged);
                if (_CkEdge != null)
                {
                    _CkEdge.CheckedChanged -= val;
                }
                _CkEdge = value;
                if (_CkEdge != null)
                {
                    _CkEdge.CheckedChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.CheckBox CkOpenPlusWTcmd
        {
            get { return _CkOpenPlusWTcmd; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _CkOpenPlusWTcmd = value; }
        }

        internal virtual FlatGroupBox GrpWSC
        {
            get { return _GrpWSC; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpWSC = value; }
        }

        internal virtual FlatGroupBox GrpPrefSupf
        {
            get { return _GrpPrefSupf; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpPrefSupf = value; }
        }

        internal virtual FlatGroupBox GrpNwk
        {
            get { return _GrpNwk; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpNwk = value; }
        }

        internal virtual FlatGroupBox GrpOpti
        {
            get { return _GrpOpti; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpOpti = value; }
        }

        internal virtual FlatGroupBox GrpVarious
        {
            get { return _GrpVarious; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpVarious = value; }
        }

        internal virtual FlatGroupBox GrpCMDesktop
        {
            get { return _GrpCMDesktop; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpCMDesktop = value; }
        }

        internal virtual FlatGroupBox GroupBox3
        {
            get { return _GroupBox3; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GroupBox3 = value; }
        }

        internal virtual FlatGroupBox GrpServ
        {
            get { return _GrpServ; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpServ = value; }
        }

        internal virtual FlatGroupBox GrpALogon
        {
            get { return _GrpALogon; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpALogon = value; }
        }

        internal virtual FlatGroupBox GrpEnrWin
        {
            get { return _GrpEnrWin; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpEnrWin = value; }
        }

        internal virtual FlatGroupBox GrpRstrui
        {
            get { return _GrpRstrui; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpRstrui = value; }
        }

        internal virtual FlatGroupBox GrpUser
        {
            get { return _GrpUser; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpUser = value; }
        }

        internal virtual FlatGroupBox GrpExplorer
        {
            get { return _GrpExplorer; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpExplorer = value; }
        }

        internal virtual FlatGroupBox GrpBBootloader
        {
            get { return _GrpBBootloader; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpBBootloader = value; }
        }

        internal virtual FlatGroupBox GrpBTaskBar
        {
            get { return _GrpBTaskBar; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpBTaskBar = value; }
        }

        internal virtual FlatGroupBox GrpWDefender
        {
            get { return _GrpWDefender; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpWDefender = value; }
        }

        internal virtual FlatGroupBox GrpContextMenu
        {
            get { return _GrpContextMenu; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpContextMenu = value; }
        }

        internal virtual FlatGroupBox GrpShellTimeCtx
        {
            get { return _GrpShellTimeCtx; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpShellTimeCtx = value; }
        }

        internal virtual FlatGroupBox GrB_composant
        {
            get { return _GrB_composant; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrB_composant = value; }
        }

        internal virtual FlatGroupBox Grp_W10_WU
        {
            get { return _Grp_W10_WU; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _Grp_W10_WU = value; }
        }

        internal virtual FlatGroupBox GrpPrivacy
        {
            get { return _GrpPrivacy; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpPrivacy = value; }
        }

        internal virtual FlatGroupBox g
        {
            get { return _g; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _g = value; }
        }

        internal virtual FlatGroupBox GrpUserFolder
        {
            get { return _GrpUserFolder; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpUserFolder = value; }
        }

        internal virtual FlatGroupBox GrpTools
        {
            get { return _GrpTools; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _GrpTools = value; }
        }

        internal virtual FlatGroupBox FlatGroupBox1
        {
            get { return _FlatGroupBox1; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set { _FlatGroupBox1 = value; }
        }

        internal virtual FlatButton BtnOk
        {
            get { return _BtnOk; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(BtnSave_Click);
                if (_BtnOk != null)
                {
                    _BtnOk.Click -= val;
                }
                _BtnOk = value;
                if (_BtnOk != null)
                {
                    _BtnOk.Click += val;
                }
            }
        }

        internal virtual LeftTabControl LeftTabControl1
        {
            get { return _LeftTabControl1; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(TabControl1_SelectedIndexChanged);
                if (_LeftTabControl1 != null)
                {
                    _LeftTabControl1.SelectedIndexChanged -= val;
                }
                _LeftTabControl1 = value;
                if (_LeftTabControl1 != null)
                {
                    _LeftTabControl1.SelectedIndexChanged += val;
                }
            }
        }

        internal virtual System.Windows.Forms.TabPage TabErgo
        {
            get { return _TabErgo; }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler val = new System.EventHandler(TabPageSystem_Hand);
                if (_TabErgo != null)
                {
                    _TabErgo.MouseEnter -= val;
                }
                _TabErgo = value;
                if (_TabErgo != null)
                {
                    _TabErgo.MouseEnter += val;
                }
            }
        }
    }
    #endregion
}
