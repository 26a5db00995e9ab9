using System.Runtime.CompilerServices;

namespace WIT;

public partial class Form1
{
    internal virtual NumericUpDown NumSuperfetch
    {
        get => _NumSuperfetch;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _NumSuperfetch = value;
    }

    internal virtual Label Label32
    {
        get => _Label32;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label32 = value;
    }

    internal virtual Label LbPS2
    {
        get => _LbPS2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbPS2 = value;
    }

    internal virtual Label LbPS1
    {
        get => _LbPS1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbPS1 = value;
    }

    internal virtual Label LbPrefetch
    {
        get => _LbPrefetch;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbPrefetch = value;
    }

    internal virtual CheckBox CkSysMain
    {
        get => _CkSysMain;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkSysMain = value;
    }

    internal virtual CheckBox CkShareWMP
    {
        get => _CkShareWMP;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkShareWMP = value;
    }

    internal virtual NumericUpDown NumLSA
    {
        get => _NumLSA;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _NumLSA = value;
    }

    internal virtual Label LbLSA
    {
        get => _LbLSA;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbLSA = value;
    }

    internal virtual Label LbDescLSA
    {
        get => _LbDescLSA;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbDescLSA = value;
    }

    internal virtual CheckBox CkStartServ
    {
        get => _CkStartServ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkStartServ = value;
    }

    internal virtual BackgroundWorker BKW_RestoreRibbon
    {
        get => _BKW_RestoreRibbon;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BKW_RestoreRibbon_DoWork;
            var backgroundWorker = _BKW_RestoreRibbon;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
            }

            _BKW_RestoreRibbon = value;
            backgroundWorker = _BKW_RestoreRibbon;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
            }
        }
    }

    internal virtual CheckBox CkDBLogonLoginImage
    {
        get => _CkDBLogonLoginImage;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDBLogonLoginImage = value;
    }

    internal virtual CheckBox CkMinPict
    {
        get => _CkMinPict;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkMinPict = value;
    }

    internal virtual CheckBox CkPowerM
    {
        get => _CkPowerM;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = CkPowerM_CheckedChanged;
            var checkBox = _CkPowerM;
            if (checkBox != null)
            {
                checkBox.CheckedChanged -= value2;
            }

            _CkPowerM = value;
            checkBox = _CkPowerM;
            if (checkBox != null)
            {
                checkBox.CheckedChanged += value2;
            }
        }
    }

    internal virtual CheckBox CkCopy
    {
        get => _CkCopy;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkCopy = value;
    }

    internal virtual CheckBox CkMove
    {
        get => _CkMove;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkMove = value;
    }

    internal virtual CheckBox CkArrow
    {
        get => _CkArrow;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkArrow = value;
    }

    internal virtual CheckBox CkExten
    {
        get => _CkExten;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkExten = value;
    }

    internal virtual CheckBox CkBtnClign
    {
        get => _CkBtnClign;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkBtnClign = value;
    }

    internal virtual CheckBox CkFDCach
    {
        get => _CkFDCach;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkFDCach = value;
    }

    internal virtual CheckBox Ckfilesyst
    {
        get => _Ckfilesyst;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Ckfilesyst = value;
    }

    internal virtual CheckBox CkSendTo
    {
        get => _CkSendTo;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkSendTo = value;
    }

    internal virtual PictureBox PictureBox11
    {
        get => _PictureBox11;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox11 = value;
    }

    internal virtual PictureBox PictureBox6
    {
        get => _PictureBox6;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox6 = value;
    }

    internal virtual CheckBox ChkB_old_volume_w10
    {
        get => _ChkB_old_volume_w10;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _ChkB_old_volume_w10 = value;
    }

    internal virtual PictureBox PictureBox18
    {
        get => _PictureBox18;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox18 = value;
    }

    internal virtual CheckBox Ckb_STgroup_WDefender
    {
        get => _Ckb_STgroup_WDefender;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Ckb_STgroup_WDefender = value;
    }

    internal virtual Label Label_ExplorerRapid
    {
        get => _Label_ExplorerRapid;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label_ExplorerRapid = value;
    }

    internal virtual RadioButton RB_RapidAccess
    {
        get => _RB_RapidAccess;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RB_RapidAccess = value;
    }

    internal virtual RadioButton RB_This_PC
    {
        get => _RB_This_PC;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RB_This_PC = value;
    }

    internal virtual Label LbDef3
    {
        get => _LbDef3;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = LbDef3_Click;
            var label = _LbDef3;
            if (label != null)
            {
                label.Click -= value2;
            }

            _LbDef3 = value;
            label = _LbDef3;
            if (label != null)
            {
                label.Click += value2;
            }
        }
    }

    internal virtual Label LblSlow
    {
        get => _LblSlow;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LblSlow = value;
    }

    internal virtual TrackBar TbMSDelay
    {
        get => _TbMSDelay;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TbMSDelay_Scroll;
            var trackBar = _TbMSDelay;
            if (trackBar != null)
            {
                trackBar.Scroll -= value2;
            }

            _TbMSDelay = value;
            trackBar = _TbMSDelay;
            if (trackBar != null)
            {
                trackBar.Scroll += value2;
            }
        }
    }

    internal virtual Label LblFast
    {
        get => _LblFast;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LblFast = value;
    }

    internal virtual Label LbTbMSDelay
    {
        get => _LbTbMSDelay;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbTbMSDelay = value;
    }

    internal virtual CheckBox CkPrevWin
    {
        get => _CkPrevWin;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkPrevWin = value;
    }

    internal virtual CheckBox CkWupdateServ
    {
        get => _CkWupdateServ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWupdateServ = value;
    }

    internal virtual CheckBox CK_Telemetry
    {
        get => _CK_Telemetry;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CK_Telemetry = value;
    }

    internal virtual CheckBox Ck_OneDrive
    {
        get => _Ck_OneDrive;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Ck_OneDrive = value;
    }

    internal virtual Label LbOtherServ
    {
        get => _LbOtherServ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbOtherServ = value;
    }

    internal virtual Label LblWinServPriv
    {
        get => _LblWinServPriv;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LblWinServPriv = value;
    }

    internal virtual CheckBox Ck_Cortana
    {
        get => _Ck_Cortana;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Ck_Cortana = value;
    }

    internal virtual Label LbWinServ
    {
        get => _LbWinServ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbWinServ = value;
    }

    internal virtual CheckBox Ck_DisableTelemetry
    {
        get => _Ck_DisableTelemetry;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Ck_DisableTelemetry = value;
    }

    internal virtual CheckBox CkDiagTrack
    {
        get => _CkDiagTrack;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDiagTrack = value;
    }

    internal virtual CheckBox CkDnsServ
    {
        get => _CkDnsServ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDnsServ = value;
    }

    internal virtual RichTextBox tCtrlMain6Hosts_RichHosts
    {
        get => _tCtrlMain6Hosts_RichHosts;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _tCtrlMain6Hosts_RichHosts = value;
    }

    internal virtual Label LbInfoHostDisDns
    {
        get => _LbInfoHostDisDns;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbInfoHostDisDns = value;
    }

    internal virtual Label LbHostTitle
    {
        get => _LbHostTitle;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbHostTitle = value;
    }

    internal virtual Button BtnRShell
    {
        get => _BtnRShell;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnRShell_Click;
            var button = _BtnRShell;
            if (button != null)
            {
                button.Click -= value2;
            }

            _BtnRShell = value;
            button = _BtnRShell;
            if (button != null)
            {
                button.Click += value2;
            }
        }
    }

    internal virtual Label LblHostDes
    {
        get => _LblHostDes;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LblHostDes = value;
    }

    internal virtual Timer Timer1
    {
        get => _Timer1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = Timer1_Tick;
            var timer = _Timer1;
            if (timer != null)
            {
                timer.Tick -= value2;
            }

            _Timer1 = value;
            timer = _Timer1;
            if (timer != null)
            {
                timer.Tick += value2;
            }
        }
    }

    internal virtual BackgroundWorker BackgroundWorkerUpdateWIT
    {
        get => _BackgroundWorkerUpdateWIT;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BackgroundWorkerUpdateWIT_DoWork;
            RunWorkerCompletedEventHandler value3 = BackgroundWorkerUpdateWIT_RunWorkerCompleted;
            var backgroundWorker = _BackgroundWorkerUpdateWIT;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
                backgroundWorker.RunWorkerCompleted -= value3;
            }

            _BackgroundWorkerUpdateWIT = value;
            backgroundWorker = _BackgroundWorkerUpdateWIT;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
                backgroundWorker.RunWorkerCompleted += value3;
            }
        }
    }

    internal virtual BackgroundWorker BackgroundWorkerBlinkingTimer
    {
        get => _BackgroundWorkerBlinkingTimer;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BackgroundWorkerBlinkingTimer_DoWork;
            var backgroundWorker = _BackgroundWorkerBlinkingTimer;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
            }

            _BackgroundWorkerBlinkingTimer = value;
            backgroundWorker = _BackgroundWorkerBlinkingTimer;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
            }
        }
    }

    internal virtual CheckBox CkUACmApp
    {
        get => _CkUACmApp;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkUACmApp = value;
    }

    internal virtual CheckBox CkWCFeatures
    {
        get => _CkWCFeatures;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWCFeatures = value;
    }

    internal virtual TextBox TxtAddUsPswC
    {
        get => _TxtAddUsPswC;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TxtAddUsPswC_TextChanged;
            var textBox = _TxtAddUsPswC;
            if (textBox != null)
            {
                textBox.TextChanged -= value2;
            }

            _TxtAddUsPswC = value;
            textBox = _TxtAddUsPswC;
            if (textBox != null)
            {
                textBox.TextChanged += value2;
            }
        }
    }

    internal virtual Button BtnPwrdVisible
    {
        get => _BtnPwrdVisible;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnPwrdVisible_Click;
            var button = _BtnPwrdVisible;
            if (button != null)
            {
                button.Click -= value2;
            }

            _BtnPwrdVisible = value;
            button = _BtnPwrdVisible;
            if (button != null)
            {
                button.Click += value2;
            }
        }
    }

    internal virtual Button BtnPwrdInvisible
    {
        get => _BtnPwrdInvisible;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnPwrdInvisible_Click;
            var button = _BtnPwrdInvisible;
            if (button != null)
            {
                button.Click -= value2;
            }

            _BtnPwrdInvisible = value;
            button = _BtnPwrdInvisible;
            if (button != null)
            {
                button.Click += value2;
            }
        }
    }

    internal virtual TextBox TxtAddUsPsw
    {
        get => _TxtAddUsPsw;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TxtAddUsPsw_TextChanged;
            var textBox = _TxtAddUsPsw;
            if (textBox != null)
            {
                textBox.TextChanged -= value2;
            }

            _TxtAddUsPsw = value;
            textBox = _TxtAddUsPsw;
            if (textBox != null)
            {
                textBox.TextChanged += value2;
            }
        }
    }

    internal virtual Label LbConfPsw
    {
        get => _LbConfPsw;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbConfPsw = value;
    }

    internal virtual Label LbPsw
    {
        get => _LbPsw;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbPsw = value;
    }

    internal virtual Button BtnAUPswVisible
    {
        get => _BtnAUPswVisible;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnAUPswVisible_Click;
            var button = _BtnAUPswVisible;
            if (button != null)
            {
                button.Click -= value2;
            }

            _BtnAUPswVisible = value;
            button = _BtnAUPswVisible;
            if (button != null)
            {
                button.Click += value2;
            }
        }
    }

    internal virtual Button BtnAUPswInvisible
    {
        get => _BtnAUPswInvisible;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnAUPswInvisible_Click;
            var button = _BtnAUPswInvisible;
            if (button != null)
            {
                button.Click -= value2;
            }

            _BtnAUPswInvisible = value;
            button = _BtnAUPswInvisible;
            if (button != null)
            {
                button.Click += value2;
            }
        }
    }

    internal virtual CheckBox CkCdpUserSV
    {
        get => _CkCdpUserSV;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkCdpUserSV = value;
    }

    internal virtual BackgroundWorker BKW_EnableWU
    {
        get => _BKW_EnableWU;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BKW_EnableWU_DoWork;
            var backgroundWorker = _BKW_EnableWU;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
            }

            _BKW_EnableWU = value;
            backgroundWorker = _BKW_EnableWU;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
            }
        }
    }

    internal virtual BackgroundWorker BkwDriveListU
    {
        get => _BkwDriveListU;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BkwDriveListU_DoWork;
            RunWorkerCompletedEventHandler value3 = BkwDriveListU_RunWorkerCompleted;
            var backgroundWorker = _BkwDriveListU;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
                backgroundWorker.RunWorkerCompleted -= value3;
            }

            _BkwDriveListU = value;
            backgroundWorker = _BkwDriveListU;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
                backgroundWorker.RunWorkerCompleted += value3;
            }
        }
    }

    internal virtual CheckBox CkDriveUVidDef
    {
        get => _CkDriveUVidDef;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = CkDriveUVidDef_CheckedChanged;
            var checkBox = _CkDriveUVidDef;
            if (checkBox != null)
            {
                checkBox.CheckedChanged -= value2;
            }

            _CkDriveUVidDef = value;
            checkBox = _CkDriveUVidDef;
            if (checkBox != null)
            {
                checkBox.CheckedChanged += value2;
            }
        }
    }

    internal virtual TabPage TabSecurity
    {
        get => _TabSecurity;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabPage3_Hand;
            var tabPage = _TabSecurity;
            if (tabPage != null)
            {
                tabPage.MouseEnter -= value2;
            }

            _TabSecurity = value;
            tabPage = _TabSecurity;
            if (tabPage != null)
            {
                tabPage.MouseEnter += value2;
            }
        }
    }

    internal virtual TabPage TabWindows
    {
        get => _TabWindows;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabPage4_Hand;
            var tabPage = _TabWindows;
            if (tabPage != null)
            {
                tabPage.MouseEnter -= value2;
            }

            _TabWindows = value;
            tabPage = _TabWindows;
            if (tabPage != null)
            {
                tabPage.MouseEnter += value2;
            }
        }
    }

    internal virtual TabPage TabFunctions
    {
        get => _TabFunctions;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabPage6_Hand;
            var tabPage = _TabFunctions;
            if (tabPage != null)
            {
                tabPage.MouseEnter -= value2;
            }

            _TabFunctions = value;
            tabPage = _TabFunctions;
            if (tabPage != null)
            {
                tabPage.MouseEnter += value2;
            }
        }
    }

    internal virtual TabPage TabOther
    {
        get => _TabOther;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabPage5_Hand;
            var tabPage = _TabOther;
            if (tabPage != null)
            {
                tabPage.MouseEnter -= value2;
            }

            _TabOther = value;
            tabPage = _TabOther;
            if (tabPage != null)
            {
                tabPage.MouseEnter += value2;
            }
        }
    }

    internal virtual TabPage TabLogon
    {
        get => _TabLogon;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabPage2_Hand;
            var tabPage = _TabLogon;
            if (tabPage != null)
            {
                tabPage.MouseEnter -= value2;
            }

            _TabLogon = value;
            tabPage = _TabLogon;
            if (tabPage != null)
            {
                tabPage.MouseEnter += value2;
            }
        }
    }

    internal virtual TabPage TabHosts
    {
        get => _TabHosts;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabHosts_Enter;
            var tabPage = _TabHosts;
            if (tabPage != null)
            {
                tabPage.Enter -= value2;
            }

            _TabHosts = value;
            tabPage = _TabHosts;
            if (tabPage != null)
            {
                tabPage.Enter += value2;
            }
        }
    }

    internal virtual TabPage TabCreate
    {
        get => _TabCreate;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TabPage9_Hand;
            var tabPage = _TabCreate;
            if (tabPage != null)
            {
                tabPage.MouseEnter -= value2;
            }

            _TabCreate = value;
            tabPage = _TabCreate;
            if (tabPage != null)
            {
                tabPage.MouseEnter += value2;
            }
        }
    }

    internal virtual ImageList ImageListTab
    {
        get => _ImageListTab;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _ImageListTab = value;
    }

    internal virtual TabPage TabSettWin
    {
        get => _TabSettWin;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TabSettWin = value;
    }

    internal virtual FlatGroupBox GrpSettLinks
    {
        get => _GrpSettLinks;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpSettLinks = value;
    }

    internal virtual FlatGroupBox GrpHosts
    {
        get => _GrpHosts;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpHosts = value;
    }

    internal virtual FlatGroupBox GrpSettClean
    {
        get => _GrpSettClean;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpSettClean = value;
    }

    internal virtual FlatGroupBox GrpStatusBar
    {
        get => _GrpStatusBar;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = GrpStatusBar_Click;
            var flatGroupBox = _GrpStatusBar;
            if (flatGroupBox != null)
            {
                flatGroupBox.Click -= value2;
            }

            _GrpStatusBar = value;
            flatGroupBox = _GrpStatusBar;
            if (flatGroupBox != null)
            {
                flatGroupBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox GrpStatusBarPbSuccess
    {
        get => _GrpStatusBarPbSuccess;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpStatusBarPbSuccess = value;
    }

    internal virtual Label GrpStatusBarTxt
    {
        get => _GrpStatusBarTxt;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpStatusBarTxt = value;
    }

    internal virtual FlatGroupBox GrpDNS
    {
        get => _GrpDNS;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpDNS = value;
    }

    internal virtual FlatButton BtnBootApps
    {
        get => _BtnBootApps;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnBootApps_Click;
            var flatButton = _BtnBootApps;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnBootApps = value;
            flatButton = _BtnBootApps;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnFctUWP
    {
        get => _BtnFctUWP;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnFctUWP_Click;
            var flatButton = _BtnFctUWP;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnFctUWP = value;
            flatButton = _BtnFctUWP;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnNetworkWin
    {
        get => _BtnNetworkWin;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnNetworkWin_Click;
            var flatButton = _BtnNetworkWin;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnNetworkWin = value;
            flatButton = _BtnNetworkWin;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnFct
    {
        get => _BtnFct;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnFct_Click;
            var flatButton = _BtnFct;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnFct = value;
            flatButton = _BtnFct;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnTemp
    {
        get => _BtnTemp;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnTemp_Click;
            var flatButton = _BtnTemp;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnTemp = value;
            flatButton = _BtnTemp;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnCleanWU
    {
        get => _BtnCleanWU;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnCleanWU_Click;
            var flatButton = _BtnCleanWU;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnCleanWU = value;
            flatButton = _BtnCleanWU;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnSPrint
    {
        get => _BtnSPrint;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnSPrint_Click;
            var flatButton = _BtnSPrint;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnSPrint = value;
            flatButton = _BtnSPrint;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnProtecF
    {
        get => _BtnProtecF;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnProtecF_Click;
            var flatButton = _BtnProtecF;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnProtecF = value;
            flatButton = _BtnProtecF;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnVerifSign
    {
        get => _BtnVerifSign;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnVerifSign_Click;
            var flatButton = _BtnVerifSign;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnVerifSign = value;
            flatButton = _BtnVerifSign;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnActiveAdmin
    {
        get => _BtnActiveAdmin;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnActiveAdmin_Click;
            var flatButton = _BtnActiveAdmin;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnActiveAdmin = value;
            flatButton = _BtnActiveAdmin;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnNameEnreg
    {
        get => _BtnNameEnreg;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnNameEnreg_Click;
            var flatButton = _BtnNameEnreg;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnNameEnreg = value;
            flatButton = _BtnNameEnreg;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatGroupBox GrpLogon2
    {
        get => _GrpLogon2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpLogon2 = value;
    }

    internal virtual FlatGroupBox GrpLogon
    {
        get => _GrpLogon;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpLogon = value;
    }

    internal virtual PictureBox BtnOpenUAC
    {
        get => _BtnOpenUAC;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnOpenUAC_Click;
            var pictureBox = _BtnOpenUAC;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnOpenUAC = value;
            pictureBox = _BtnOpenUAC;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnRemoteControl
    {
        get => _BtnRemoteControl;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnRemoteControl_Click;
            var pictureBox = _BtnRemoteControl;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnRemoteControl = value;
            pictureBox = _BtnRemoteControl;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnCustom
    {
        get => _BtnCustom;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnCustom_Click;
            var pictureBox = _BtnCustom;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnCustom = value;
            pictureBox = _BtnCustom;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnLogon
    {
        get => _BtnLogon;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnLogon_Click;
            var pictureBox = _BtnLogon;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnLogon = value;
            pictureBox = _BtnLogon;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnMsConfig
    {
        get => _BtnMsConfig;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnMsConfig_Click;
            var pictureBox = _BtnMsConfig;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnMsConfig = value;
            pictureBox = _BtnMsConfig;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnExplOpt
    {
        get => _BtnExplOpt;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnExplOpt_Click;
            var pictureBox = _BtnExplOpt;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnExplOpt = value;
            pictureBox = _BtnExplOpt;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual Label LbDNSInfo
    {
        get => _LbDNSInfo;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbDNSInfo = value;
    }

    internal virtual RadioButton RdBtnDNSCF
    {
        get => _RdBtnDNSCF;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RdBtnDNSCF = value;
    }

    internal virtual RadioButton RdBtnDNSFDN
    {
        get => _RdBtnDNSFDN;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RdBtnDNSFDN = value;
    }

    internal virtual RadioButton RdBtnDNSOther
    {
        get => _RdBtnDNSOther;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RdBtnDNSOther = value;
    }

    internal virtual FlatButton BtnOkDNS
    {
        get => _BtnOkDNS;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnOkDNS_Click;
            var flatButton = _BtnOkDNS;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnOkDNS = value;
            flatButton = _BtnOkDNS;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnDefDNS
    {
        get => _BtnDefDNS;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnDefDNS_Click;
            var flatButton = _BtnDefDNS;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnDefDNS = value;
            flatButton = _BtnDefDNS;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual Panel PnDNS
    {
        get => _PnDNS;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PnDNS = value;
    }

    internal virtual PictureBox BtnOpenDNSJ
    {
        get => _BtnOpenDNSJ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnOpenDNSJ_Click;
            var pictureBox = _BtnOpenDNSJ;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnOpenDNSJ = value;
            pictureBox = _BtnOpenDNSJ;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual CheckBox CkDNSipV6
    {
        get => _CkDNSipV6;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDNSipV6 = value;
    }

    internal virtual LinkLabel LnkDlDnsJumper
    {
        get => _LnkDlDnsJumper;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            LinkLabelLinkClickedEventHandler value2 = LnkDlDnsJumper_LinkClicked;
            var linkLabel = _LnkDlDnsJumper;
            if (linkLabel != null)
            {
                linkLabel.LinkClicked -= value2;
            }

            _LnkDlDnsJumper = value;
            linkLabel = _LnkDlDnsJumper;
            if (linkLabel != null)
            {
                linkLabel.LinkClicked += value2;
            }
        }
    }

    internal virtual FlatGroupBox GrpStatusBarWait
    {
        get => _GrpStatusBarWait;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpStatusBarWait = value;
    }

    internal virtual Label GrpStatusBarWaitTxt
    {
        get => _GrpStatusBarWaitTxt;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpStatusBarWaitTxt = value;
    }

    internal virtual PictureBox PictureBox5
    {
        get => _PictureBox5;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox5 = value;
    }

    internal virtual TabPage TabSugg
    {
        get => _TabSugg;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TabSugg = value;
    }

    internal virtual FlatGroupBox GrpSugg
    {
        get => _GrpSugg;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpSugg = value;
    }

    internal virtual RichTextBox RtxtSugg
    {
        get => _RtxtSugg;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RtxtSugg = value;
    }

    internal virtual Label LbLannorelNo
    {
        get => _LbLannorelNo;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbLannorelNo = value;
    }

    internal virtual Label LbSizeWU
    {
        get => _LbSizeWU;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbSizeWU = value;
    }

    internal virtual Button Button2
    {
        get => _Button2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Button2 = value;
    }

    internal virtual Label LbWUSizeFull
    {
        get => _LbWUSizeFull;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbWUSizeFull = value;
    }

    internal virtual BackgroundWorker BKW_CleanWUp
    {
        get => _BKW_CleanWUp;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BKW_CleanWUp_DoWork;
            var backgroundWorker = _BKW_CleanWUp;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
            }

            _BKW_CleanWUp = value;
            backgroundWorker = _BKW_CleanWUp;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
            }
        }
    }

    internal virtual FlatButton BtnDisableAdmin
    {
        get => _BtnDisableAdmin;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnDisableAdmin_Click;
            var flatButton = _BtnDisableAdmin;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnDisableAdmin = value;
            flatButton = _BtnDisableAdmin;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatGroupBox GrpSecurityTools
    {
        get => _GrpSecurityTools;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpSecurityTools = value;
    }

    internal virtual FlatButton BtnAdwDL
    {
        get => _BtnAdwDL;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnAdwDL_Click;
            var flatButton = _BtnAdwDL;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnAdwDL = value;
            flatButton = _BtnAdwDL;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnMRT
    {
        get => _BtnMRT;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnMRT_Click;
            var flatButton = _BtnMRT;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnMRT = value;
            flatButton = _BtnMRT;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnConfid
    {
        get => _BtnConfid;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnConfid_Click;
            var flatButton = _BtnConfid;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnConfid = value;
            flatButton = _BtnConfid;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual CheckBox CkWebcam
    {
        get => _CkWebcam;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWebcam = value;
    }

    internal virtual Label LbLngs
    {
        get => _LbLngs;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbLngs = value;
    }

    internal virtual FlatButton BtnApplDriveU
    {
        get => _BtnApplDriveU;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnApplDriveU_Click;
            var flatButton = _BtnApplDriveU;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnApplDriveU = value;
            flatButton = _BtnApplDriveU;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual RadioButton RdBtnDNSCFFamily
    {
        get => _RdBtnDNSCFFamily;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RdBtnDNSCFFamily = value;
    }

    internal virtual RichTextBox LbDNS
    {
        get => _LbDNS;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = LbDNS_Click;
            var richTextBox = _LbDNS;
            if (richTextBox != null)
            {
                richTextBox.Click -= value2;
            }

            _LbDNS = value;
            richTextBox = _LbDNS;
            if (richTextBox != null)
            {
                richTextBox.Click += value2;
            }
        }
    }

    internal virtual FlatGroupBox GrpFW
    {
        get => _GrpFW;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpFW = value;
    }

    internal virtual FlatButton BtnFW
    {
        get => _BtnFW;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnFW_Click;
            var flatButton = _BtnFW;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnFW = value;
            flatButton = _BtnFW;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnAlApply
    {
        get => _BtnAlApply;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnAlApply_Click;
            var flatButton = _BtnAlApply;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnAlApply = value;
            flatButton = _BtnAlApply;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnRmvDoublHost
    {
        get => _BtnRmvDoublHost;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnRmvDoublHost_Click;
            var flatButton = _BtnRmvDoublHost;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnRmvDoublHost = value;
            flatButton = _BtnRmvDoublHost;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnSaveHost
    {
        get => _BtnSaveHost;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnSaveHost_Click;
            var flatButton = _BtnSaveHost;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnSaveHost = value;
            flatButton = _BtnSaveHost;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnImportHost
    {
        get => _BtnImportHost;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnImportHost_Click;
            var flatButton = _BtnImportHost;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnImportHost = value;
            flatButton = _BtnImportHost;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnExpHost
    {
        get => _BtnExpHost;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnExpHost_Click;
            var flatButton = _BtnExpHost;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnExpHost = value;
            flatButton = _BtnExpHost;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatButton BtnClearPref
    {
        get => _BtnClearPref;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnClearPref_Click;
            var flatButton = _BtnClearPref;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnClearPref = value;
            flatButton = _BtnClearPref;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FlatGroupBox GrpListBUsbD
    {
        get => _GrpListBUsbD;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpListBUsbD = value;
    }

    internal virtual FlatGroupBox GrpListManD
    {
        get => _GrpListManD;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpListManD = value;
    }

    internal virtual PictureBox BtnTools
    {
        get => _BtnTools;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnTools_Click;
            var pictureBox = _BtnTools;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnTools = value;
            pictureBox = _BtnTools;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnClean
    {
        get => _BtnClean;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnClean_Click;
            var pictureBox = _BtnClean;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnClean = value;
            pictureBox = _BtnClean;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnLink
    {
        get => _BtnLink;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnLink_Click;
            var pictureBox = _BtnLink;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnLink = value;
            pictureBox = _BtnLink;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox BtnOpenFW
    {
        get => _BtnOpenFW;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnOpenFW_Click;
            var pictureBox = _BtnOpenFW;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnOpenFW = value;
            pictureBox = _BtnOpenFW;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual PictureBox PictureBox3
    {
        get => _PictureBox3;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox3 = value;
    }

    internal virtual Label LbRemoteDesktop
    {
        get => _LbRemoteDesktop;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbRemoteDesktop = value;
    }

    internal virtual Panel PnRemoteDesktop
    {
        get => _PnRemoteDesktop;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PnRemoteDesktop = value;
    }

    internal virtual CheckBox Ck_DisableTelemetryFW
    {
        get => _Ck_DisableTelemetryFW;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = Ck_DisableTelemetryFW_Click;
            var checkBox = _Ck_DisableTelemetryFW;
            if (checkBox != null)
            {
                checkBox.Click -= value2;
            }

            _Ck_DisableTelemetryFW = value;
            checkBox = _Ck_DisableTelemetryFW;
            if (checkBox != null)
            {
                checkBox.Click += value2;
            }
        }
    }

    internal virtual Button Button1
    {
        get => _Button1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Button1 = value;
    }

    internal virtual RadioButton RD_ModernB
    {
        get => _RD_ModernB;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = RD_ModernB_Click;
            var radioButton = _RD_ModernB;
            if (radioButton != null)
            {
                radioButton.Click -= value2;
            }

            _RD_ModernB = value;
            radioButton = _RD_ModernB;
            if (radioButton != null)
            {
                radioButton.Click += value2;
            }
        }
    }

    internal virtual RadioButton RD_ClassicB
    {
        get => _RD_ClassicB;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = RD_ClassicB_Click;
            var radioButton = _RD_ClassicB;
            if (radioButton != null)
            {
                radioButton.Click -= value2;
            }

            _RD_ClassicB = value;
            radioButton = _RD_ClassicB;
            if (radioButton != null)
            {
                radioButton.Click += value2;
            }
        }
    }

    internal virtual BackgroundWorker BkwSaveWIT
    {
        get => _BkwSaveWIT;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            DoWorkEventHandler value2 = BkwSaveWIT_DoWork;
            var backgroundWorker = _BkwSaveWIT;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork -= value2;
            }

            _BkwSaveWIT = value;
            backgroundWorker = _BkwSaveWIT;
            if (backgroundWorker != null)
            {
                backgroundWorker.DoWork += value2;
            }
        }
    }

    internal virtual PictureBox PictureBox12
    {
        get => _PictureBox12;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox12 = value;
    }

    internal virtual PictureBox PictureBox10
    {
        get => _PictureBox10;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox10 = value;
    }

    internal virtual PictureBox PictureBox9
    {
        get => _PictureBox9;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox9 = value;
    }

    internal virtual PictureBox PictureBox8
    {
        get => _PictureBox8;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox8 = value;
    }

    internal virtual PictureBox PictureBox7
    {
        get => _PictureBox7;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox7 = value;
    }

    internal virtual PictureBox tCtrlSettings1About_pbxIKnet
    {
        get => _tCtrlSettings1About_pbxIKnet;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _tCtrlSettings1About_pbxIKnet = value;
    }

    internal virtual LinkLabel LinkIumKitnet
    {
        get => _LinkIumKitnet;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            LinkLabelLinkClickedEventHandler value2 = LinkDorrovexKitnet_LinkClicked;
            var linkLabel = _LinkIumKitnet;
            if (linkLabel != null)
            {
                linkLabel.LinkClicked -= value2;
            }

            _LinkIumKitnet = value;
            linkLabel = _LinkIumKitnet;
            if (linkLabel != null)
            {
                linkLabel.LinkClicked += value2;
            }
        }
    }

    internal virtual ComboBox CmbDriveUDesk
    {
        get => _CmbDriveUDesk;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CmbDriveUDesk = value;
    }

    internal virtual CheckBox CkChangeDesk
    {
        get => _CkChangeDesk;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkChangeDesk = value;
    }

    internal virtual CheckBox CkDriveUDeskDef
    {
        get => _CkDriveUDeskDef;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDriveUDeskDef = value;
    }

    internal virtual PictureBox PictureBox14
    {
        get => _PictureBox14;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox14 = value;
    }

    internal virtual Label UserFolderInfo
    {
        get => _UserFolderInfo;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _UserFolderInfo = value;
    }

    internal virtual CheckBox CkNumLock
    {
        get => _CkNumLock;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkNumLock = value;
    }

    internal virtual FlatButton BtnExpDrivers
    {
        get => _BtnExpDrivers;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = FlatButton1_Click;
            var flatButton = _BtnExpDrivers;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnExpDrivers = value;
            flatButton = _BtnExpDrivers;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual FolderBrowserDialog FolderBrowserDialogDrvExp
    {
        get => _FolderBrowserDialogDrvExp;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _FolderBrowserDialogDrvExp = value;
    }

    internal virtual OpenFileDialog OpenFileDialog1
    {
        get => _OpenFileDialog1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _OpenFileDialog1 = value;
    }

    internal virtual SaveFileDialog SaveFileDialog1
    {
        get => _SaveFileDialog1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _SaveFileDialog1 = value;
    }

    internal virtual FlatGroupBox GrpDrivers
    {
        get => _GrpDrivers;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpDrivers = value;
    }

    internal virtual Label LbChrono
    {
        get => _LbChrono;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbChrono = value;
    }

    internal virtual NumericUpDown NumericBlockKeyMouse
    {
        get => _NumericBlockKeyMouse;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _NumericBlockKeyMouse = value;
    }

    internal virtual FlatButton BtnBlockKeyMousse
    {
        get => _BtnBlockKeyMousse;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnBlockKeyMousse_Click;
            var flatButton = _BtnBlockKeyMousse;
            if (flatButton != null)
            {
                flatButton.Click -= value2;
            }

            _BtnBlockKeyMousse = value;
            flatButton = _BtnBlockKeyMousse;
            if (flatButton != null)
            {
                flatButton.Click += value2;
            }
        }
    }

    internal virtual Timer TimerKeyboard
    {
        get => _TimerKeyboard;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TimerKeyboard_Tick;
            var timer = _TimerKeyboard;
            if (timer != null)
            {
                timer.Tick -= value2;
            }

            _TimerKeyboard = value;
            timer = _TimerKeyboard;
            if (timer != null)
            {
                timer.Tick += value2;
            }
        }
    }

    internal virtual FlatGroupBox GrpBlockKeyMouse
    {
        get => _GrpBlockKeyMouse;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpBlockKeyMouse = value;
    }

    internal virtual Label LbBlockTimeKeyBoard
    {
        get => _LbBlockTimeKeyBoard;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbBlockTimeKeyBoard = value;
    }

    internal virtual PictureBox BtnDevmgmt
    {
        get => _BtnDevmgmt;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = BtnDevmgmt_Click;
            var pictureBox = _BtnDevmgmt;
            if (pictureBox != null)
            {
                pictureBox.Click -= value2;
            }

            _BtnDevmgmt = value;
            pictureBox = _BtnDevmgmt;
            if (pictureBox != null)
            {
                pictureBox.Click += value2;
            }
        }
    }

    internal virtual CheckBox CkEdgeNotDefault
    {
        get => _CkEdgeNotDefault;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkEdgeNotDefault = value;
    }

    internal virtual PictureBox BtnEdgeNotDefault
    {
        get => _BtnEdgeNotDefault;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _BtnEdgeNotDefault = value;
    }

    internal virtual RadioButton CkWUDef
    {
        get => _CkWUDef;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWUDef = value;
    }

    internal virtual Label Label1
    {
        get => _Label1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label1 = value;
    }

    internal virtual RadioButton CkWUdisable
    {
        get => _CkWUdisable;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWUdisable = value;
    }

    internal virtual RadioButton CkWUman
    {
        get => _CkWUman;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWUman = value;
    }

    internal virtual FlatGroupBox GrpLogonPswExp
    {
        get => _GrpLogonPswExp;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _GrpLogonPswExp = value;
    }

    internal virtual RadioButton RD_PswYesExp
    {
        get => _RD_PswYesExp;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _RD_PswYesExp = value;
    }
}
