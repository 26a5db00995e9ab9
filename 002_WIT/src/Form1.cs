namespace WIT
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class Form1 : global::System.Windows.Forms.Form
    {
        /// <summary>
        /// Applies a Desktop Window Manager attribute to the window given by hwnd. attrValue is
        /// passed by reference and attrSize must be its size in bytes, which is 4 for an int. The
        /// result is an HRESULT, where 0 means success; any other value means the attribute was not
        /// applied.
        /// </summary>
        [global::System.Runtime.InteropServices.DllImport("dwmapi.dll", EntryPoint = "DwmSetWindowAttribute")]
        public static extern int DwmSetWindowAttribute(global::System.IntPtr hwnd, int attr, ref int attrValue, int attrSize);

        /// <summary>
        /// Stops keyboard and mouse input from reaching applications until input is unblocked or
        /// the calling thread ends. Ctrl+Alt+Del still gets through and lifts the block, so the
        /// block cannot lock the user out for good. SetLastError is set so that
        /// Marshal.GetLastWin32Error can report why a call failed.
        /// </summary>
        [global::System.Runtime.InteropServices.DllImport("user32", EntryPoint = "BlockInput", CharSet = global::System.Runtime.InteropServices.CharSet.Ansi, SetLastError = true, ExactSpelling = true)]
        private static extern int BlockInput(int fBlock);

        /// <summary>
        /// Typed as object, so each use needs a cast or late binding, and a wrong type only shows
        /// up at run time.
        /// </summary>
        private object InfoBulle;
        /// <summary>
        /// Also typed as object, so it can hold whatever a registry read returns, including null
        /// when the value does not exist.
        /// </summary>
        private object readValue;
        private string Portable_path;
        private string SystemDrive_path;
        private string Prg86_path;
        private string localappdata_path;
        private string UserName;
        private string Temp_path;
        private string Temp_pathWinDir;
        /// <summary>
        /// Holds a path, not file contents. Any code that reads the DNS settings from it must allow
        /// for the file being absent.
        /// </summary>
        private string DnsPathIni;
        /// <summary>
        /// Kept as a string so that it can be handed to a process launcher as it stands.
        /// </summary>
        private string flushdns;
        /// <summary>
        /// This is public and typed as object, so code outside the form can replace it with a value
        /// of any type.
        /// </summary>
        public object OSWin;
        private string No_Arrow;
        private string EFRAME8;
        /// <summary>
        /// osVersion and osVersionOS are kept as separate strings. Any code that compares one with
        /// the other must use the same format for both.
        /// </summary>
        private string osVersion;
        private string osVersionOS;
        internal string XML_English;
        /// <summary>
        /// Typed as object, like InfoBulle and readValue, so whatever it holds is only checked when
        /// it is used.
        /// </summary>
        private object Host_File;

        /// <summary>
        /// This is the query text, and modelNameGraphics holds its result. The result is only
        /// meaningful after the query has run, and it can stay null on a machine where the query
        /// returns no rows.
        /// </summary>
        private string graphics_query;
        private string modelNameGraphics;

        /// <summary>
        /// These five public strings hold one value per user folder: documents, images, music,
        /// downloads and videos. Other classes can read and overwrite them, so a value seen here
        /// may have been set outside this form.
        /// </summary>
        public string readValueDoc;
        public string readValueImg;
        public string readValueMusic;
        public string readValueDL;
        public string readValueVid;

        /// <summary>
        /// Holds the non-visual components such as timers, tooltips and the tray icon. When the
        /// form is disposed they are disposed with it. If that never happens, the tray icon can
        /// stay in the notification area after the form is gone.
        /// </summary>
        private global::System.ComponentModel.IContainer components;

        private global::System.Windows.Forms.CheckBox _CkDLockscreen;
        private global::System.Windows.Forms.ToolTip _ToolTip1;
        /// <summary>
        /// A NotifyIcon stays visible until its Visible property is set to false or it is disposed.
        /// Closing the form alone does not remove it from the tray.
        /// </summary>
        private global::System.Windows.Forms.NotifyIcon _NotifyIcon1;
        private global::System.Windows.Forms.Panel _Panel2;
        private global::System.Windows.Forms.StatusStrip _StatusStrip1;
        private global::System.Windows.Forms.ToolStripStatusLabel _ToolStripStatusLabel;
        private global::System.Windows.Forms.Label _LbMouseCloseThreshold;
        private global::System.Windows.Forms.TrackBar _tbar3;
        private global::System.Windows.Forms.Label _Label7;
        private global::System.Windows.Forms.Label _Label9;
        private global::System.Windows.Forms.Label _Label8;
        private global::System.Windows.Forms.Label _LbSmart;
        private global::System.Windows.Forms.TrackBar _TBarSmart;
        private global::System.Windows.Forms.Label _LbSmart0;
        private global::System.Windows.Forms.Label _LbSmart2;
        private global::System.Windows.Forms.Label _LbSmart1;
        private global::System.Windows.Forms.Label _Label11;
        private global::System.Windows.Forms.Label _Label12;
        private global::System.Windows.Forms.Label _Label13;
        private global::System.Windows.Forms.Label _LbTouchCloseThreshold;
        private global::System.Windows.Forms.TrackBar _tbar4;
        private global::System.Windows.Forms.CheckBox _CkUAC;
        private global::System.Windows.Forms.Button _MBBtnUpdate;
        private global::System.Windows.Forms.CheckBox _CkBRDesktop;
        private global::System.Windows.Forms.CheckBox _CkSwap;
        private global::System.Windows.Forms.CheckBox _CkBjrServ;
        private global::System.Windows.Forms.CheckBox _CkLcSEnterUser;
        private global::System.Windows.Forms.CheckBox _CkDetailLog;
        private global::System.Windows.Forms.PictureBox _PictureBox2;
        private global::System.Windows.Forms.PictureBox _PictureBox1;
        private global::System.Windows.Forms.CheckBox _CkKMem;
        private global::System.Windows.Forms.ProgressBar _PrgBarPrefetch;
        private global::System.Windows.Forms.CheckBox _CkNTFS;
        private global::System.Windows.Forms.CheckBox _CkQos;
        private global::System.Windows.Forms.CheckBox _CheckBox2;
        private global::System.Windows.Forms.CheckBox _CheckBox4;
        private global::System.Windows.Forms.CheckBox _CkBSOD;
        private global::System.Windows.Forms.CheckBox _CkINTEL;
        private global::System.Windows.Forms.CheckBox _CkNvidia;
        private global::System.Windows.Forms.CheckBox _CkAMD;
        private global::System.Windows.Forms.Button _MBBtnOpt;
        private global::System.Windows.Forms.PictureBox _PictureBox13;
        private global::System.Windows.Forms.TextBox _TxtBPWRD;
        private global::System.Windows.Forms.TextBox _TxtBName;
        private global::System.Windows.Forms.Label _LbAlPwrd;
        private global::System.Windows.Forms.Label _LbALName;
        private global::System.Windows.Forms.Button _BtnDelAL;
        private global::System.Windows.Forms.Button _BtnApl_EmAppW8;
        private global::System.Windows.Forms.TextBox _TxtFolderAppW8;
        private global::System.Windows.Forms.TextBox _TxtNameEnr;
        private global::System.Windows.Forms.TextBox _TxtOrg;
        private global::System.Windows.Forms.Label _LbOrgani;
        private global::System.Windows.Forms.Label _LbUser;
        private global::System.Windows.Forms.Button _BtnCreatRP;
        private global::System.Windows.Forms.Label _LbRstrui;
        private global::System.Windows.Forms.Label _LbNRstrui;
        private global::System.Windows.Forms.TextBox _TxtRP;
        private global::System.Windows.Forms.PictureBox _PictureBox16;
        private global::System.Windows.Forms.Label _LbAddUser;
        private global::System.Windows.Forms.CheckBox _CkAdmin;
        private global::System.Windows.Forms.Button _BtnAddUs;
        private global::System.Windows.Forms.TextBox _TxtAddUs;
        private global::System.Windows.Forms.PictureBox _PictureBox17;
        private global::System.Windows.Forms.CheckBox _CkSC;
        private global::System.Windows.Forms.CheckBox _CkSpeedBoot;
        private global::System.Windows.Forms.CheckBox _CkDefrag;
        private global::System.Windows.Forms.CheckBox _CkWSearch;
        private global::System.Windows.Forms.CheckBox _CkWD;
        private global::System.Windows.Forms.Label _Label30;
        private global::System.Windows.Forms.NumericUpDown _NumPrefetch;
        private global::System.Windows.Forms.Label _LbPS0;
        private global::System.Windows.Forms.Label _LbPS3;
        private global::System.Windows.Forms.NumericUpDown _NumSuperfetch;
        private global::System.Windows.Forms.Label _Label32;
        private global::System.Windows.Forms.Label _LbPS2;
        private global::System.Windows.Forms.Label _LbPS1;
        private global::System.Windows.Forms.Label _LbPrefetch;
        private global::System.Windows.Forms.CheckBox _CkSysMain;
        private global::System.Windows.Forms.CheckBox _CkShareWMP;
        private global::System.Windows.Forms.NumericUpDown _NumLSA;
        private global::System.Windows.Forms.Label _LbLSA;
        private global::System.Windows.Forms.Label _LbDescLSA;
        private global::System.Windows.Forms.CheckBox _CkStartServ;
        /// <summary>
        /// The BackgroundWorker fields run their work off the UI thread. Their DoWork handlers must
        /// not touch any control directly. Progress and results have to go through ReportProgress
        /// or RunWorkerCompleted, which are raised on the thread that started the worker.
        /// </summary>
        private global::System.ComponentModel.BackgroundWorker _BKW_RestoreRibbon;
        private global::System.Windows.Forms.CheckBox _CkDBLogonLoginImage;
        private global::System.Windows.Forms.CheckBox _CkMinPict;
        private global::System.Windows.Forms.CheckBox _CkPowerM;
        private global::System.Windows.Forms.CheckBox _CkCopy;
        private global::System.Windows.Forms.CheckBox _CkMove;
        private global::System.Windows.Forms.CheckBox _CkArrow;
        private global::System.Windows.Forms.CheckBox _CkExten;
        private global::System.Windows.Forms.CheckBox _CkBtnClign;
        private global::System.Windows.Forms.CheckBox _CkFDCach;
        private global::System.Windows.Forms.CheckBox _Ckfilesyst;
        private global::System.Windows.Forms.CheckBox _CkSendTo;
        private global::System.Windows.Forms.PictureBox _PictureBox11;
        private global::System.Windows.Forms.PictureBox _PictureBox6;
        private global::System.Windows.Forms.CheckBox _ChkB_old_volume_w10;
        private global::System.Windows.Forms.PictureBox _PictureBox18;
        private global::System.Windows.Forms.CheckBox _Ckb_STgroup_WDefender;
        private global::System.Windows.Forms.Label _Label_ExplorerRapid;
        private global::System.Windows.Forms.RadioButton _RB_RapidAccess;
        private global::System.Windows.Forms.RadioButton _RB_This_PC;
        private global::System.Windows.Forms.Label _LbDef3;
        private global::System.Windows.Forms.Label _LblSlow;
        private global::System.Windows.Forms.TrackBar _TbMSDelay;
        private global::System.Windows.Forms.Label _LblFast;
        private global::System.Windows.Forms.Label _LbTbMSDelay;
        private global::System.Windows.Forms.CheckBox _CkPrevWin;
        private global::System.Windows.Forms.CheckBox _CkWupdateServ;
        private global::System.Windows.Forms.CheckBox _CK_Telemetry;
        private global::System.Windows.Forms.CheckBox _Ck_OneDrive;
        private global::System.Windows.Forms.Label _LbOtherServ;
        private global::System.Windows.Forms.Label _LblWinServPriv;
        private global::System.Windows.Forms.CheckBox _Ck_Cortana;
        private global::System.Windows.Forms.Label _LbWinServ;
        private global::System.Windows.Forms.CheckBox _Ck_DisableTelemetry;
        private global::System.Windows.Forms.CheckBox _CkDiagTrack;
        private global::System.Windows.Forms.CheckBox _CkDnsServ;
        /// <summary>
        /// This box holds the hosts-file text that is being edited. Whatever it contains when saved
        /// is what gets written, so blank lines and duplicate entries are kept unless they are
        /// removed first.
        /// </summary>
        private global::System.Windows.Forms.RichTextBox _tCtrlMain6Hosts_RichHosts;
        private global::System.Windows.Forms.Label _LbInfoHostDisDns;
        private global::System.Windows.Forms.Label _LbHostTitle;
        private global::System.Windows.Forms.Button _BtnRShell;
        private global::System.Windows.Forms.Label _LblHostDes;
        /// <summary>
        /// A Windows.Forms Timer raises Tick on the UI thread, so its handlers can update controls.
        /// A long handler will freeze the window for as long as it runs.
        /// </summary>
        private global::System.Windows.Forms.Timer _Timer1;
        private global::System.ComponentModel.BackgroundWorker _BackgroundWorkerUpdateWIT;
        private global::System.ComponentModel.BackgroundWorker _BackgroundWorkerBlinkingTimer;
        private global::System.Windows.Forms.CheckBox _CkUACmApp;
        private global::System.Windows.Forms.CheckBox _CkWCFeatures;
        /// <summary>
        /// The password text boxes hold their text in plain managed strings. The confirm box is
        /// only useful if its text is compared with the password box before the account is created.
        /// </summary>
        private global::System.Windows.Forms.TextBox _TxtAddUsPswC;
        private global::System.Windows.Forms.Button _BtnPwrdVisible;
        private global::System.Windows.Forms.Button _BtnPwrdInvisible;
        private global::System.Windows.Forms.TextBox _TxtAddUsPsw;
        private global::System.Windows.Forms.Label _LbConfPsw;
        private global::System.Windows.Forms.Label _LbPsw;
        private global::System.Windows.Forms.Button _BtnAUPswVisible;
        private global::System.Windows.Forms.Button _BtnAUPswInvisible;
        private global::System.Windows.Forms.CheckBox _CkCdpUserSV;
        private global::System.ComponentModel.BackgroundWorker _BKW_EnableWU;
        private global::System.ComponentModel.BackgroundWorker _BkwDriveListU;
        private global::System.Windows.Forms.CheckBox _CkDriveUVidDef;
        private global::System.Windows.Forms.ComboBox _CmbDriveUVid;
        private global::System.Windows.Forms.ListBox _ListBUsbDisks;
        private global::System.Windows.Forms.Label _LbDriveUDefault;
        private global::System.Windows.Forms.CheckBox _CkDriveUDlDef;
        private global::System.Windows.Forms.CheckBox _CkDriveUMusicDef;
        private global::System.Windows.Forms.CheckBox _CkDriveUImgDef;
        private global::System.Windows.Forms.CheckBox _CkDriveUDocDef;
        private global::System.Windows.Forms.ComboBox _CmbDriveUDl;
        private global::System.Windows.Forms.ComboBox _CmbDriveUMusic;
        private global::System.Windows.Forms.ComboBox _CmbDriveUImg;
        private global::System.Windows.Forms.ComboBox _CmbDriveUDoc;
        /// <summary>
        /// The import and export dialogs return DialogResult.Cancel when the user backs out. Any
        /// code after ShowDialog must check for that before it uses FileName.
        /// </summary>
        private global::System.Windows.Forms.OpenFileDialog _mForm_ImportHost;
        private global::System.Windows.Forms.SaveFileDialog _mForm_ExportHost;
        private global::System.Windows.Forms.PictureBox _BtnOpenWUpdate;
        private global::System.Windows.Forms.PictureBox _BtnOpenServices;
        private global::System.Windows.Forms.PictureBox _BtnOpenUser;
        private global::System.Windows.Forms.PictureBox _BtnOpenRstrui;
        private global::System.Windows.Forms.PictureBox _BtnOpenWD;
        private global::System.Windows.Forms.PictureBox _BtnOpenPrivacy;
        private global::System.Windows.Forms.PictureBox _BtnRefreshDisk;
        private global::System.Windows.Forms.CheckBox _CkOldContextMenu;
        private global::System.Windows.Forms.CheckBox _CkCMCompat;
        private global::System.Windows.Forms.CheckBox _CkCMShare;
        private global::System.Windows.Forms.CheckBox _CkCMRestore;
        private global::System.Windows.Forms.CheckBox _CkCMWinTerminal;
        private global::System.Windows.Forms.Label _LbDriveU;
        private global::System.Windows.Forms.CheckBox _CkDisableWUDrivers;
        private global::System.Windows.Forms.CheckBox _CkHighlight;
        private global::System.Windows.Forms.CheckBox _CkPowerMUEFI;
        private global::System.Windows.Forms.CheckBox _CkStartTracks;
        private global::System.Windows.Forms.CheckBox _CkWebSearchSugg;
        private global::System.Windows.Forms.CheckBox _CkDisableUpdateMStore;
        private global::System.Windows.Forms.CheckBox _CkEdge;
        private global::System.Windows.Forms.CheckBox _CkOpenPlusWTcmd;
        private FlatGroupBox _GrpWSC;
        private FlatGroupBox _GrpPrefSupf;
        private FlatGroupBox _GrpNwk;
        private FlatGroupBox _GrpOpti;
        private FlatGroupBox _GrpVarious;
        private FlatGroupBox _GrpCMDesktop;
        private FlatGroupBox _GroupBox3;
        private FlatGroupBox _GrpServ;
        private FlatGroupBox _GrpALogon;
        private FlatGroupBox _GrpEnrWin;
        private FlatGroupBox _GrpRstrui;
        private FlatGroupBox _GrpUser;
        private FlatGroupBox _GrpExplorer;
        private FlatGroupBox _GrpBBootloader;
        private FlatGroupBox _GrpBTaskBar;
        private FlatGroupBox _GrpWDefender;
        private FlatGroupBox _GrpContextMenu;
        private FlatGroupBox _GrpShellTimeCtx;
        private FlatGroupBox _GrB_composant;
        private FlatGroupBox _Grp_W10_WU;
        private FlatGroupBox _GrpPrivacy;
        private FlatGroupBox _g;
        private FlatGroupBox _GrpUserFolder;
        private FlatGroupBox _GrpTools;
        private FlatGroupBox _FlatGroupBox1;
        private FlatButton _BtnOk;
        private LeftTabControl _LeftTabControl1;
        private global::System.Windows.Forms.TabPage _TabErgo;
        private global::System.Windows.Forms.TabPage _TabSecurity;
        private global::System.Windows.Forms.TabPage _TabWindows;
        private global::System.Windows.Forms.TabPage _TabFunctions;
        private global::System.Windows.Forms.TabPage _TabOther;
        private global::System.Windows.Forms.TabPage _TabLogon;
        private global::System.Windows.Forms.TabPage _TabHosts;
        private global::System.Windows.Forms.TabPage _TabCreate;
        private global::System.Windows.Forms.ImageList _ImageListTab;
        private global::System.Windows.Forms.TabPage _TabSettWin;
        private FlatGroupBox _GrpSettLinks;
        private FlatGroupBox _GrpHosts;
        private FlatGroupBox _GrpSettClean;
        private FlatGroupBox _GrpStatusBar;
        private global::System.Windows.Forms.PictureBox _GrpStatusBarPbSuccess;
        private global::System.Windows.Forms.Label _GrpStatusBarTxt;
        private FlatGroupBox _GrpDNS;
        private FlatButton _BtnBootApps;
        private FlatButton _BtnFctUWP;
        private FlatButton _BtnNetworkWin;
        private FlatButton _BtnFct;
        private FlatButton _BtnTemp;
        private FlatButton _BtnCleanWU;
        private FlatButton _BtnSPrint;
        private FlatButton _BtnProtecF;
        private FlatButton _BtnVerifSign;
        private FlatButton _BtnActiveAdmin;
        private FlatButton _BtnNameEnreg;
        private FlatGroupBox _GrpLogon2;
        private FlatGroupBox _GrpLogon;
        private global::System.Windows.Forms.PictureBox _BtnOpenUAC;
        private global::System.Windows.Forms.PictureBox _BtnRemoteControl;
        private global::System.Windows.Forms.PictureBox _BtnCustom;
        private global::System.Windows.Forms.PictureBox _BtnLogon;
        private global::System.Windows.Forms.PictureBox _BtnMsConfig;
        private global::System.Windows.Forms.PictureBox _BtnExplOpt;
        private global::System.Windows.Forms.Label _LbDNSInfo;
        private RadioButton _RdBtnDNSCF;
        private RadioButton _RdBtnDNSFDN;
        private RadioButton _RdBtnDNSOther;
        private FlatButton _BtnOkDNS;
        private FlatButton _BtnDefDNS;
        private global::System.Windows.Forms.Panel _PnDNS;
        private global::System.Windows.Forms.PictureBox _BtnOpenDNSJ;
        private global::System.Windows.Forms.CheckBox _CkDNSipV6;
        private global::System.Windows.Forms.LinkLabel _LnkDlDnsJumper;
        private FlatGroupBox _GrpStatusBarWait;
        private global::System.Windows.Forms.Label _GrpStatusBarWaitTxt;
        private global::System.Windows.Forms.PictureBox _PictureBox5;
        private global::System.Windows.Forms.TabPage _TabSugg;
        private FlatGroupBox _GrpSugg;
        private global::System.Windows.Forms.RichTextBox _RtxtSugg;
        private global::System.Windows.Forms.Label _LbLannorelNo;
        private global::System.Windows.Forms.Label _LbSizeWU;
        private global::System.Windows.Forms.Button _Button2;
        private global::System.Windows.Forms.Label _LbWUSizeFull;
        private global::System.ComponentModel.BackgroundWorker _BKW_CleanWUp;
        private FlatButton _BtnDisableAdmin;
        private FlatGroupBox _GrpSecurityTools;
        private FlatButton _BtnAdwDL;
        private FlatButton _BtnMRT;
        private FlatButton _BtnConfid;
        private global::System.Windows.Forms.CheckBox _CkWebcam;
        private global::System.Windows.Forms.Label _LbLngs;
        private FlatButton _BtnApplDriveU;
        private RadioButton _RdBtnDNSCFFamily;
        private global::System.Windows.Forms.RichTextBox _LbDNS;
        private FlatGroupBox _GrpFW;
        private FlatButton _BtnFW;
        private FlatButton _BtnAlApply;
        private FlatButton _BtnRmvDoublHost;
        private FlatButton _BtnSaveHost;
        private FlatButton _BtnImportHost;
        private FlatButton _BtnExpHost;
        private FlatButton _BtnClearPref;
        private FlatGroupBox _GrpListBUsbD;
        private FlatGroupBox _GrpListManD;
        private global::System.Windows.Forms.PictureBox _BtnTools;
        private global::System.Windows.Forms.PictureBox _BtnClean;
        private global::System.Windows.Forms.PictureBox _BtnLink;
        private global::System.Windows.Forms.PictureBox _BtnOpenFW;
        private global::System.Windows.Forms.PictureBox _PictureBox3;
        private global::System.Windows.Forms.Label _LbRemoteDesktop;
        private global::System.Windows.Forms.Panel _PnRemoteDesktop;
        private global::System.Windows.Forms.CheckBox _Ck_DisableTelemetryFW;
        private global::System.Windows.Forms.Button _Button1;
        private RadioButton _RD_ModernB;
        private RadioButton _RD_ClassicB;
        private global::System.ComponentModel.BackgroundWorker _BkwSaveWIT;
        private global::System.Windows.Forms.PictureBox _PictureBox12;
        private global::System.Windows.Forms.PictureBox _PictureBox10;
        private global::System.Windows.Forms.PictureBox _PictureBox9;
        private global::System.Windows.Forms.PictureBox _PictureBox8;
        private global::System.Windows.Forms.PictureBox _PictureBox7;
        private global::System.Windows.Forms.PictureBox _tCtrlSettings1About_pbxIKnet;
        private global::System.Windows.Forms.LinkLabel _LinkIumKitnet;
        private global::System.Windows.Forms.ComboBox _CmbDriveUDesk;
        private global::System.Windows.Forms.CheckBox _CkChangeDesk;
        private global::System.Windows.Forms.CheckBox _CkDriveUDeskDef;
        private global::System.Windows.Forms.PictureBox _PictureBox14;
        private global::System.Windows.Forms.Label _UserFolderInfo;
        private global::System.Windows.Forms.CheckBox _CkNumLock;
        private FlatButton _BtnExpDrivers;
        /// <summary>
        /// The chosen path is only valid when ShowDialog returns OK. When the dialog is cancelled,
        /// SelectedPath keeps its previous value, which may be empty.
        /// </summary>
        private global::System.Windows.Forms.FolderBrowserDialog _FolderBrowserDialogDrvExp;
        private global::System.Windows.Forms.OpenFileDialog _OpenFileDialog1;
        private global::System.Windows.Forms.SaveFileDialog _SaveFileDialog1;
        private FlatGroupBox _GrpDrivers;
        private global::System.Windows.Forms.Label _LbChrono;
        /// <summary>
        /// Sets how long input is blocked. The control's Minimum and Maximum limit the range, and a
        /// value of zero would mean input is blocked and then released at once.
        /// </summary>
        private global::System.Windows.Forms.NumericUpDown _NumericBlockKeyMouse;
        private FlatButton _BtnBlockKeyMousse;
        /// <summary>
        /// Counts down the input block. Its Tick must end the block when the time runs out, because
        /// nothing else in the shown fields releases it.
        /// </summary>
        private global::System.Windows.Forms.Timer _TimerKeyboard;
        private FlatGroupBox _GrpBlockKeyMouse;
        private global::System.Windows.Forms.Label _LbBlockTimeKeyBoard;
        private global::System.Windows.Forms.PictureBox _BtnDevmgmt;
        private global::System.Windows.Forms.CheckBox _CkEdgeNotDefault;
        private global::System.Windows.Forms.PictureBox _BtnEdgeNotDefault;
        /// <summary>
        /// These three radio buttons share one parent, so only one of the Windows Update modes can
        /// be selected at a time. Moving one of them into a different container would break that
        /// rule.
        /// </summary>
        private RadioButton _CkWUDef;
        private global::System.Windows.Forms.Label _Label1;
        private RadioButton _CkWUdisable;
        private RadioButton _CkWUman;
        private FlatGroupBox _GrpLogonPswExp;
        /// <summary>
        /// RD_PswYesExp and RD_PswNeverExp both sit in GrpLogonPswExp, which keeps the two choices
        /// mutually exclusive.
        /// </summary>
        private RadioButton _RD_PswYesExp;
        private RadioButton _RD_PswNeverExp;
        private global::System.Windows.Forms.CheckBox _CkGallery;
        private global::System.Windows.Forms.CheckBox _CkTooltip;
        private FlatButton _BtnNetworkClassic;
        private global::System.Windows.Forms.CheckBox _Ck_Widgets;
        /// <summary>
        /// RD_User_Lockscreen and RD_LANNOREL_Lockscreen are exclusive only while they share one parent
        /// container.
        /// </summary>
        private RadioButton _RD_User_Lockscreen;
        private RadioButton _RD_LANNOREL_Lockscreen;
        private FlatButton _BtnGpupdate;
    }
}
