/*
 * Exposes the form's controls through properties whose setters are marked Synchronized, so an
 * assignment locks the form instance; the getters take no lock. Most setters only store the
 * control. The two button setters also move a Click handler from the old control to the new one.
 * Also declares the desktop window manager attribute ids and a delegate over one string.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Management;
using System.Resources;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace WIT
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Only stores the control and wires no event, unlike the button properties. The same
        /// pattern repeats for each checkbox and radio button below.
        /// </summary>
        internal virtual RadioButton RD_PswNeverExp
        {
            get
            {
                return _RD_PswNeverExp;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RD_PswNeverExp = value;
            }
        }

        internal virtual CheckBox CkGallery
        {
            get
            {
                return _CkGallery;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _CkGallery = value;
            }
        }

        internal virtual CheckBox CkTooltip
        {
            get
            {
                return _CkTooltip;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _CkTooltip = value;
            }
        }

        internal virtual FlatButton BtnNetworkClassic
        {
            get
            {
                return _BtnNetworkClassic;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // The handler is captured once so that the same delegate is removed from the old
                // button and added to the new one. Reassigning the property therefore never leaves
                // the handler attached twice, and the replaced button stops raising
                // BtnNetworkClassic_Click.
                EventHandler value2 = BtnNetworkClassic_Click;
                FlatButton btnNetworkClassic = _BtnNetworkClassic;
                if (btnNetworkClassic != null)
                {
                    btnNetworkClassic.Click -= value2;
                }

                _BtnNetworkClassic = value;
                // The field is read back after storing it, so assigning null detaches the old
                // button and attaches nothing.
                btnNetworkClassic = _BtnNetworkClassic;
                if (btnNetworkClassic != null)
                {
                    btnNetworkClassic.Click += value2;
                }
            }
        }

        internal virtual CheckBox Ck_Widgets
        {
            get
            {
                return _Ck_Widgets;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _Ck_Widgets = value;
            }
        }

        internal virtual RadioButton RD_User_Lockscreen
        {
            get
            {
                return _RD_User_Lockscreen;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RD_User_Lockscreen = value;
            }
        }

        internal virtual RadioButton RD_LANNOREL_Lockscreen
        {
            get
            {
                return _RD_LANNOREL_Lockscreen;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                _RD_LANNOREL_Lockscreen = value;
            }
        }

        internal virtual FlatButton BtnGpupdate
        {
            get
            {
                return _BtnGpupdate;
            }

            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                // Same detach-then-attach sequence as BtnNetworkClassic, here for
                // BtnGpupdate_Click.
                EventHandler value2 = BtnGpupdate_Click;
                FlatButton btnGpupdate = _BtnGpupdate;
                if (btnGpupdate != null)
                {
                    btnGpupdate.Click -= value2;
                }

                _BtnGpupdate = value;
                btnGpupdate = _BtnGpupdate;
                if (btnGpupdate != null)
                {
                    btnGpupdate.Click += value2;
                }
            }
        }

        /// <summary>
        /// Values are passed to the desktop window manager as attribute ids, so each member must
        /// keep its numeric value; the explicit assignments pin the values at 1, 5, 20 and 33.
        /// </summary>
        public enum DWMWINDOWATTRIBUTE : int
        {
            DWMWA_NCRENDERING_ENABLED = 1,
            /// <summary>
            /// Implicit members count up from 1, giving 2, 3 and 4, so the explicit 5 on the next
            /// line continues the run without a gap.
            /// </summary>
            DWMWA_NCRENDERING_POLICY,
            DWMWA_TRANSITIONS_FORCEDISABLED,
            DWMWA_ALLOW_NCPAINT,
            DWMWA_CAPTION_BUTTON_BOUNDS = 5,
            DWMWA_NONCLIENT_RTL_LAYOUT,
            DWMWA_FORCE_ICONIC_REPRESENTATION,
            DWMWA_FLIP3D_POLICY,
            DWMWA_EXTENDED_FRAME_BOUNDS,
            DWMWA_HAS_ICONIC_BITMAP,
            DWMWA_DISALLOW_PEEK,
            DWMWA_EXCLUDED_FROM_PEEK,
            DWMWA_CLOAK,
            DWMWA_CLOAKED,
            DWMWA_FREEZE_REPRESENTATION,
            DWMWA_PASSIVE_UPDATE_MODE,
            /// <summary>
            /// Counting from 5, this member lands on 17; the values 18 and 19 are skipped by the
            /// explicit 20 that follows.
            /// </summary>
            DWMWA_USE_HOSTBACKDROPBRUSH,
            DWMWA_USE_IMMERSIVE_DARK_MODE = 20,
            DWMWA_WINDOW_CORNER_PREFERENCE = 33,
            /// <summary>
            /// The members after 33 count upward: border color 34, caption 35, text 36, frame
            /// thickness 37, backdrop type 38, and DWMWA_LAST 39.
            /// </summary>
            DWMWA_BORDER_COLOR,
            DWMWA_CAPTION_COLOR,
            DWMWA_TEXT_COLOR,
            DWMWA_VISIBLE_FRAME_BORDER_THICKNESS,
            DWMWA_SYSTEMBACKDROP_TYPE,
            DWMWA_LAST,
        }

        /// <summary>
        /// Matches any method that takes one string and returns nothing, so such a method can be
        /// wrapped and passed where a Delegate is expected.
        /// </summary>
        private delegate void SetBCDHandler(string s);
    }
}
