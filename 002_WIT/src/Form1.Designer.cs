using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WIT;

public partial class Form1 : global::System.Windows.Forms.Form
{
    internal virtual CheckBox CkDLockscreen
    {
        get => _CkDLockscreen;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDLockscreen = value;
    }

    internal virtual ToolTip ToolTip1
    {
        get => _ToolTip1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            PopupEventHandler value2 = ToolTip1_Popup;
            var toolTip = _ToolTip1;
            if (toolTip != null)
            {
                toolTip.Popup -= value2;
            }

            _ToolTip1 = value;
            toolTip = _ToolTip1;
            if (toolTip != null)
            {
                toolTip.Popup += value2;
            }
        }
    }

    internal virtual NotifyIcon NotifyIcon1
    {
        get => _NotifyIcon1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            MouseEventHandler value2 = NotifyIcon1_MouseDoubleClick;
            var notifyIcon = _NotifyIcon1;
            if (notifyIcon != null)
            {
                notifyIcon.MouseDoubleClick -= value2;
            }

            _NotifyIcon1 = value;
            notifyIcon = _NotifyIcon1;
            if (notifyIcon != null)
            {
                notifyIcon.MouseDoubleClick += value2;
            }
        }
    }

    internal virtual Panel Panel2
    {
        get => _Panel2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Panel2 = value;
    }

    internal virtual StatusStrip StatusStrip1
    {
        get => _StatusStrip1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _StatusStrip1 = value;
    }

    internal virtual ToolStripStatusLabel ToolStripStatusLabel
    {
        get => _ToolStripStatusLabel;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = GrpStatusBar_Click;
            var toolStripStatusLabel = _ToolStripStatusLabel;
            if (toolStripStatusLabel != null)
            {
                toolStripStatusLabel.TextChanged -= value2;
            }

            _ToolStripStatusLabel = value;
            toolStripStatusLabel = _ToolStripStatusLabel;
            if (toolStripStatusLabel != null)
            {
                toolStripStatusLabel.TextChanged += value2;
            }
        }
    }

    internal virtual Label LbMouseCloseThreshold
    {
        get => _LbMouseCloseThreshold;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbMouseCloseThreshold = value;
    }

    internal virtual TrackBar tbar3
    {
        get => _tbar3;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _tbar3 = value;
    }

    internal virtual Label Label7
    {
        get => _Label7;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label7 = value;
    }

    internal virtual Label Label9
    {
        get => _Label9;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label9 = value;
    }

    internal virtual Label Label8
    {
        get => _Label8;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label8 = value;
    }

    internal virtual Label LbSmart
    {
        get => _LbSmart;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbSmart = value;
    }

    internal virtual TrackBar TBarSmart
    {
        get => _TBarSmart;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TBarSmart = value;
    }

    internal virtual Label LbSmart0
    {
        get => _LbSmart0;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbSmart0 = value;
    }

    internal virtual Label LbSmart2
    {
        get => _LbSmart2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbSmart2 = value;
    }

    internal virtual Label LbSmart1
    {
        get => _LbSmart1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbSmart1 = value;
    }

    internal virtual Label Label11
    {
        get => _Label11;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label11 = value;
    }

    internal virtual Label Label12
    {
        get => _Label12;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label12 = value;
    }

    internal virtual Label Label13
    {
        get => _Label13;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label13 = value;
    }

    internal virtual Label LbTouchCloseThreshold
    {
        get => _LbTouchCloseThreshold;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbTouchCloseThreshold = value;
    }

    internal virtual TrackBar tbar4
    {
        get => _tbar4;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _tbar4 = value;
    }

    internal virtual CheckBox CkUAC
    {
        get => _CkUAC;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkUAC = value;
    }

    internal virtual Button MBBtnUpdate
    {
        get => _MBBtnUpdate;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler eventHandler = BtnUpdate_Click;
            var button = _MBBtnUpdate;
            if (button != null)
            {
                button.Click -= eventHandler;
            }

            _MBBtnUpdate = value;
            button = _MBBtnUpdate;
            if (button != null)
            {
                button.Click += eventHandler;
            }
        }
    }

    internal virtual CheckBox CkBRDesktop
    {
        get => _CkBRDesktop;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkBRDesktop = value;
    }

    internal virtual CheckBox CkSwap
    {
        get => _CkSwap;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkSwap = value;
    }

    internal virtual CheckBox CkBjrServ
    {
        get => _CkBjrServ;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkBjrServ = value;
    }

    internal virtual CheckBox CkLcSEnterUser
    {
        get => _CkLcSEnterUser;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkLcSEnterUser = value;
    }

    internal virtual CheckBox CkDetailLog
    {
        get => _CkDetailLog;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDetailLog = value;
    }

    internal virtual PictureBox PictureBox2
    {
        get => _PictureBox2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox2 = value;
    }

    internal virtual PictureBox PictureBox1
    {
        get => _PictureBox1;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox1 = value;
    }

    internal virtual CheckBox CkKMem
    {
        get => _CkKMem;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkKMem = value;
    }

    internal virtual ProgressBar PrgBarPrefetch
    {
        get => _PrgBarPrefetch;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PrgBarPrefetch = value;
    }

    internal virtual CheckBox CkNTFS
    {
        get => _CkNTFS;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkNTFS = value;
    }

    internal virtual CheckBox CkQos
    {
        get => _CkQos;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkQos = value;
    }

    internal virtual CheckBox CheckBox2
    {
        get => _CheckBox2;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CheckBox2 = value;
    }

    internal virtual CheckBox CheckBox4
    {
        get => _CheckBox4;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CheckBox4 = value;
    }

    internal virtual CheckBox CkBSOD
    {
        get => _CkBSOD;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkBSOD = value;
    }

    internal virtual CheckBox CkINTEL
    {
        get => _CkINTEL;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkINTEL = value;
    }

    internal virtual CheckBox CkNvidia
    {
        get => _CkNvidia;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkNvidia = value;
    }

    internal virtual CheckBox CkAMD
    {
        get => _CkAMD;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkAMD = value;
    }

    internal virtual Button MBBtnOpt
    {
        get => _MBBtnOpt;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler eventHandler = BtnOpt_Click;
            var button = _MBBtnOpt;
            if (button != null)
            {
                button.Click -= eventHandler;
            }

            _MBBtnOpt = value;
            button = _MBBtnOpt;
            if (button != null)
            {
                button.Click += eventHandler;
            }
        }
    }

    internal virtual PictureBox PictureBox13
    {
        get => _PictureBox13;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox13 = value;
    }

    internal virtual TextBox TxtBPWRD
    {
        get => _TxtBPWRD;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TxtBPWRD = value;
    }

    internal virtual TextBox TxtBName
    {
        get => _TxtBName;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler value2 = TxtBName_TextChanged;
            var txtBName = _TxtBName;
            if (txtBName != null)
            {
                txtBName.TextChanged -= value2;
            }

            _TxtBName = value;
            txtBName = _TxtBName;
            if (txtBName != null)
            {
                txtBName.TextChanged += value2;
            }
        }
    }

    internal virtual Label LbAlPwrd
    {
        get => _LbAlPwrd;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbAlPwrd = value;
    }

    internal virtual Label LbALName
    {
        get => _LbALName;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbALName = value;
    }

    internal virtual Button BtnDelAL
    {
        get => _BtnDelAL;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler eventHandler = BtnDelALog_Click;
            var button = _BtnDelAL;
            if (button != null)
            {
                button.Click -= eventHandler;
            }

            _BtnDelAL = value;
            button = _BtnDelAL;
            if (button != null)
            {
                button.Click += eventHandler;
            }
        }
    }

    internal virtual Button BtnApl_EmAppW8
    {
        get => _BtnApl_EmAppW8;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_BtnApl_EmAppW8 != null) _BtnApl_EmAppW8.Click -= BtnApl_EmAppW8_Click;
            _BtnApl_EmAppW8 = value;
            if (_BtnApl_EmAppW8 != null) _BtnApl_EmAppW8.Click += BtnApl_EmAppW8_Click;
        }
    }

    internal virtual TextBox TxtFolderAppW8
    {
        get => _TxtFolderAppW8;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TxtFolderAppW8 = value;
    }

    internal virtual TextBox TxtNameEnr
    {
        get => _TxtNameEnr;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TxtNameEnr = value;
    }

    internal virtual TextBox TxtOrg
    {
        get => _TxtOrg;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TxtOrg = value;
    }

    internal virtual Label LbOrgani
    {
        get => _LbOrgani;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbOrgani = value;
    }

    internal virtual Label LbUser
    {
        get => _LbUser;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbUser = value;
    }

    internal virtual Button BtnCreatRP
    {
        get => _BtnCreatRP;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler eventHandler = BtnCreatRP_Click;
            var button = _BtnCreatRP;
            if (button != null)
            {
                button.Click -= eventHandler;
            }

            _BtnCreatRP = value;
            button = _BtnCreatRP;
            if (button != null)
            {
                button.Click += eventHandler;
            }
        }
    }

    internal virtual Label LbRstrui
    {
        get => _LbRstrui;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbRstrui = value;
    }

    internal virtual Label LbNRstrui
    {
        get => _LbNRstrui;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbNRstrui = value;
    }

    internal virtual TextBox TxtRP
    {
        get => _TxtRP;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _TxtRP = value;
    }

    internal virtual PictureBox PictureBox16
    {
        get => _PictureBox16;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox16 = value;
    }

    internal virtual Label LbAddUser
    {
        get => _LbAddUser;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbAddUser = value;
    }

    internal virtual CheckBox CkAdmin
    {
        get => _CkAdmin;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkAdmin = value;
    }

    internal virtual Button BtnAddUs
    {
        get => _BtnAddUs;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            EventHandler eventHandler = BtnAddUs_Click;
            var button = _BtnAddUs;
            if (button != null)
            {
                button.Click -= eventHandler;
            }

            _BtnAddUs = value;
            button = _BtnAddUs;
            if (button != null)
            {
                button.Click += eventHandler;
            }
        }
    }

    internal virtual TextBox TxtAddUs
    {
        get => _TxtAddUs;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            KeyPressEventHandler value2 = TxtAddUs_KeyPress;
            EventHandler value3 = TextBox2_TextChanged;
            var txtAddUs = _TxtAddUs;
            if (txtAddUs != null)
            {
                txtAddUs.KeyPress -= value2;
                txtAddUs.TextChanged -= value3;
            }

            _TxtAddUs = value;
            txtAddUs = _TxtAddUs;
            if (txtAddUs != null)
            {
                txtAddUs.KeyPress += value2;
                txtAddUs.TextChanged += value3;
            }
        }
    }

    internal virtual PictureBox PictureBox17
    {
        get => _PictureBox17;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _PictureBox17 = value;
    }

    internal virtual CheckBox CkSC
    {
        get => _CkSC;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkSC = value;
    }

    internal virtual CheckBox CkSpeedBoot
    {
        get => _CkSpeedBoot;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkSpeedBoot = value;
    }

    internal virtual CheckBox CkDefrag
    {
        get => _CkDefrag;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkDefrag = value;
    }

    internal virtual CheckBox CkWSearch
    {
        get => _CkWSearch;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWSearch = value;
    }

    internal virtual CheckBox CkWD
    {
        get => _CkWD;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _CkWD = value;
    }

    internal virtual Label Label30
    {
        get => _Label30;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _Label30 = value;
    }

    internal virtual NumericUpDown NumPrefetch
    {
        get => _NumPrefetch;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _NumPrefetch = value;
    }

    internal virtual Label LbPS0
    {
        get => _LbPS0;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbPS0 = value;
    }

    internal virtual Label LbPS3
    {
        get => _LbPS3;
        [MethodImpl(MethodImplOptions.Synchronized)]
        set => _LbPS3 = value;
    }
}
