/*
 * Wraps a second COM playback control in an AxHost so a form can host it. AttachInterfaces casts
 * the created ActiveX object to IVLCControl2 and stores it in ocx. Each property checks ocx,
 * throws InvalidActiveXStateException while it is null, and otherwise reads or writes the matching
 * member on the control. Besides flat settings such as AutoPlay, MRL and Volume, it hands out the
 * control's audio, input, log, playlist and video objects, through which callers drive playback
 * directly. Unlike AxVLCPlugin, it overrides no sink methods and forwards no COM events.
 */
namespace AxAXVLC
{
    using System;
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.Drawing;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;

    /// <summary>
    /// The class id here and the string in the constructor's base call must match, because AxHost
    /// creates the ActiveX object from it.
    /// </summary>
    [AxHost.ClsidAttribute("{9be31822-fdad-461b-ad51-be1d1c159921}"), DesignTimeVisible(true)]
    public class AxVLCPlugin2 : AxHost
    {
        /// <summary>
        /// Set only by AttachInterfaces; null before the control is created or after a failed cast,
        /// and in that state every guarded member throws.
        /// </summary>
        private AXVLC.IVLCControl2 ocx;

        public AxVLCPlugin2() : base("9be31822-fdad-461b-ad51-be1d1c159921")
        {
        }

        /// <summary>
        /// Every property in this class follows the same guard-and-forward pattern: a null ocx
        /// raises InvalidActiveXStateException with the member name and access kind, and otherwise
        /// the value passes through unchanged.
        /// </summary>
        [DispId(0x6c), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoLoop
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoLoop", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoLoop;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoLoop", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoLoop = value;
            }
        }

        [DispId(0x6b), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool AutoPlay
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoPlay", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.AutoPlay;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("AutoPlay", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.AutoPlay = value;
            }
        }

        /// <summary>
        /// A plain string passed both ways; nothing here combines it with MRL or checks its format.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(110)]
        public virtual string BaseURL
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BaseURL", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BaseURL;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("BaseURL", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BaseURL = value;
            }
        }

        /// <summary>
        /// The int is forwarded as is; the wrapper neither checks its sign nor relates it to
        /// playback.
        /// </summary>
        [DispId(0x6d), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int StartTime
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("StartTime", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.StartTime;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("StartTime", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.StartTime = value;
            }
        }

        [DispId(0x6a), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string MRL
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MRL", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MRL;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("MRL", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MRL = value;
            }
        }

        /// <summary>
        /// Forwards a bool to the control; the wrapper draws nothing itself.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6f)]
        public virtual bool Toolbar
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Toolbar", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Toolbar;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Toolbar", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Toolbar = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6001000c)]
        public virtual string VersionInfo
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("VersionInfo", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VersionInfo;
            }
        }

        /// <summary>
        /// Named CtlVisible so it does not hide the inherited Control.Visible; it maps to the
        /// control's own Visible property.
        /// </summary>
        [DispId(100), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool CtlVisible
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Visible;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Visible = value;
            }
        }

        [DispId(0x69), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Volume
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Volume", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Volume;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Volume", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Volume = value;
            }
        }

        /// <summary>
        /// Overrides Control.BackColor. ComAliasName records that the COM side holds the color as
        /// an unsigned OLE color value, and -501 is the standard OLE dispatch id for a back-color
        /// property.
        /// </summary>
        [ComAliasName("System.UInt32"), DispId(-501), Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public override Color BackColor
        {
            get
            {
                // Reads from the control only when it exists and AxHost reports its properties
                // valid; otherwise it returns the value held by the base Control.
                // GetColorFromOleColor turns the control's OLE value into a Color.
                if ((this.ocx != null) && this.PropsValid())
                {
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set
            {
                // The base value is set first and in every case, so a color assigned before the
                // control exists is still kept and returned by the getter's fallback; the control
                // receives it only if ocx is already set.
                base.BackColor = value;
                if (this.ocx != null)
                {
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }

        /// <summary>
        /// Returns the control's audio object itself. Calls made on it go straight to COM and never
        /// pass through this wrapper's guard, and Browsable(false) keeps these sub-objects out of
        /// the property grid.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(0x60010013)]
        public virtual AXVLC.IVLCAudio audio
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("audio", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.audio;
            }
        }

        /// <summary>
        /// Same pass-through as audio, for the input object.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(0x60010014)]
        public virtual AXVLC.IVLCInput input
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("input", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.input;
            }
        }

        /// <summary>
        /// Same pass-through, for the log object.
        /// </summary>
        [DispId(0x60010015), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual AXVLC.IVLCLog log
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("log", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.log;
            }
        }

        /// <summary>
        /// Same pass-through, for the playlist object.
        /// </summary>
        [DispId(0x60010016), Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual AXVLC.IVLCPlaylist playlist
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("playlist", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.playlist;
            }
        }

        /// <summary>
        /// Same pass-through, for the video object.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(0x60010017)]
        public virtual AXVLC.IVLCVideo video
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("video", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.video;
            }
        }

        /// <summary>
        /// AxHost override that stores the created ActiveX object as IVLCControl2. Any failure,
        /// including an object that lacks that interface, is discarded and leaves ocx null, after
        /// which each guarded member throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = (AXVLC.IVLCControl2)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }
    }
}
