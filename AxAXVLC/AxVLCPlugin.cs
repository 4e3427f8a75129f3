/*
 * Wraps a COM media-playback control in a Windows Forms AxHost so a form can host it and .NET code
 * can drive it. AttachInterfaces casts the created ActiveX object to IVLCControl and stores it in
 * ocx. Each property and forwarding method then checks ocx, throws InvalidActiveXStateException
 * while it is null, and otherwise passes the call to the control. CreateSink attaches an
 * AxVLCPluginEventMulticaster to the control's DVLCEvents connection point, so COM play, pause and
 * stop notifications come back through the internal Raise methods as the public .NET events.
 * DetachSink undoes that link through the saved cookie.
 */
namespace AxAXVLC
{
    using System;
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Security.Permissions;
    using System.Windows.Forms;
    using System.Windows.Forms.Design;

    /// <summary>
    /// The class id in ClsidAttribute and the string passed to the base constructor name the same
    /// COM class, which AxHost uses to create the ActiveX object, so the two must change together;
    /// DesignTimeVisible marks the control as visible to the designer.
    /// </summary>
    [AxHost.ClsidAttribute("{e23fe9c6-778e-49d4-b537-38fcde4887d8}"), DesignTimeVisible(true)]
    public class AxVLCPlugin : AxHost
    {
        /// <summary>
        /// Typed reference to the created COM object, set only in AttachInterfaces; it is null
        /// before that, or if the cast there failed, and that is the state every guard below tests.
        /// </summary>
        private AXVLC.IVLCControl ocx;
        /// <summary>
        /// Sink that receives the control's event calls; created in CreateSink with this wrapper as
        /// its parent.
        /// </summary>
        private AxVLCPluginEventMulticaster eventMulticaster;
        /// <summary>
        /// Link from the control's DVLCEvents connection point to eventMulticaster, kept so
        /// DetachSink can disconnect it; stays null if CreateSink failed.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// The base call with the class id is all the constructor does, so ocx stays null until
        /// AxHost creates the control and calls AttachInterfaces.
        /// </summary>
        public AxVLCPlugin() : base("e23fe9c6-778e-49d4-b537-38fcde4887d8")
        {
        }   

        /// <summary>
        /// Named CtlVisible so it does not hide the inherited Control.Visible; it reads and writes
        /// the COM control's own Visible property. Hidden serialization keeps the designer from
        /// writing the value into generated form code, and Bindable marks it for data binding.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Bindable(BindableSupport.Yes), DispId(100)]
        public virtual bool CtlVisible
        {
            get
            {
                // Guard repeated in each property and forwarding method: while ocx is unset, the
                // call raises InvalidActiveXStateException naming the member and whether it was a
                // get, a set or a method call, instead of a NullReferenceException.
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

        /// <summary>
        /// Read-only and kept out of the property grid by Browsable(false); each read asks the
        /// control, and nothing is cached here.
        /// </summary>
        [Browsable(false), DispId(0x65), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool Playing
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Playing", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Playing;
            }
        }

        /// <summary>
        /// The float is forwarded unchanged in both directions; this wrapper does no range check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x66)]
        public virtual float Position
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Position", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Position;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Position", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Position = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x67)]
        public virtual int Time
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Time", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Time;
            }
            set
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Time", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Time = value;
            }
        }

        [Browsable(false), DispId(0x68), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int Length
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("Length", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Length;
            }
        }

        /// <summary>
        /// No clamping happens here; the int goes to the control as given.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x69)]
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
        /// PlaylistIndex and PlaylistCount are read-only here; moving through or changing the
        /// playlist goes through the playlist methods further down.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x60010015)]
        public virtual int PlaylistIndex
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PlaylistIndex", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PlaylistIndex;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x60010016)]
        public virtual int PlaylistCount
        {
            get
            {
                if (this.ocx == null)
                {
                    throw new AxHost.InvalidActiveXStateException("PlaylistCount", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PlaylistCount;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), DispId(0x6001001a)]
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
        /// The string is forwarded as is, with no parsing or validation in the wrapper.
        /// </summary>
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

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6b)]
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

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(0x6c)]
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

        /// <summary>
        /// These fire only if CreateSink connected the event sink; if that failed, handlers are
        /// never called and no error is reported.
        /// </summary>
        public event EventHandler playEvent;
        public event EventHandler pauseEvent;
        public event EventHandler stopEvent;

        /// <summary>
        /// After the guard, the call goes straight to the COM control. Any COM error it raises
        /// reaches the caller, because only AttachInterfaces, CreateSink and DetachSink swallow
        /// exceptions.
        /// </summary>
        public virtual void play()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("play", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.play();
        }

        public virtual void pause()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("pause", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.pause();
        }

        public virtual void stop()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("stop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.stop();
        }

        /// <summary>
        /// The int argument is handed to the control unchanged.
        /// </summary>
        public virtual void shuttle(int seconds)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("shuttle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.shuttle(seconds);
        }

        public virtual void fullscreen()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("fullscreen", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.fullscreen();
        }

        public virtual void playFaster()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("playFaster", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.playFaster();
        }

        public virtual void playSlower()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("playSlower", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.playSlower();
        }

        public virtual void toggleMute()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("toggleMute", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.toggleMute();
        }

        /// <summary>
        /// setVariable and getVariable pass a name and an untyped object across COM. No conversion
        /// is done here, so the caller must supply, and expect back, types the control understands.
        /// </summary>
        public virtual void setVariable(string name, object value)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("setVariable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.setVariable(name, value);
        }

        public virtual object getVariable(string name)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("getVariable", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.getVariable(name);
        }

        /// <summary>
        /// All four arguments are forwarded unchanged; mode is the AXVLC.VLCPlaylistMode enum and
        /// position a plain int, both interpreted by the control.
        /// </summary>
        public virtual void addTarget(string uri, object options, AXVLC.VLCPlaylistMode mode, int position)
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("addTarget", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.addTarget(uri, options, mode, position);
        }

        public virtual void playlistNext()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("playlistNext", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.playlistNext();
        }

        public virtual void playlistPrev()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("playlistPrev", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.playlistPrev();
        }

        public virtual void playlistClear()
        {
            if (this.ocx == null)
            {
                throw new AxHost.InvalidActiveXStateException("playlistClear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.playlistClear();
        }

        /// <summary>
        /// AxHost override that hooks up events: it builds the multicaster with this wrapper as
        /// parent, then has ConnectionPointCookie connect it to the control's DVLCEvents connection
        /// point. It reads ocx, so it depends on AttachInterfaces having set it. Any exception is
        /// swallowed, which leaves the three events silent instead of failing control creation.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxVLCPluginEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(AXVLC.DVLCEvents));
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Undoes CreateSink by disconnecting the cookie. If CreateSink never produced a cookie,
        /// the null dereference is caught as well, so this method does not throw during teardown.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// AxHost override that stores the created ActiveX object as IVLCControl. If GetOcx fails,
        /// or the object does not implement that interface, the exception is discarded and ocx
        /// stays null, so later member calls throw InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = (AXVLC.IVLCControl)this.GetOcx();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// Called by the multicaster when the control reports play; it raises playEvent only when
        /// at least one handler is attached. The pause and stop variants below follow the same
        /// pattern.
        /// </summary>
        internal void RaiseOnplayEvent(object sender, EventArgs e)
        {
            if (this.playEvent != null)
            {
                this.playEvent(sender, e);
            }
        }

        internal void RaiseOnpauseEvent(object sender, EventArgs e)
        {
            if (this.pauseEvent != null)
            {
                this.pauseEvent(sender, e);
            }
        }

        internal void RaiseOnstopEvent(object sender, EventArgs e)
        {
            if (this.stopEvent != null)
            {
                this.stopEvent(sender, e);
            }
        }
    }

    /// <summary>
    /// Receives DVLCEvents calls from the COM control and turns each into the matching .NET event
    /// on its parent. ClassInterfaceType.None makes COM see only the implemented DVLCEvents
    /// interface, with no generated class interface.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxVLCPluginEventMulticaster : AXVLC.DVLCEvents
    {
        /// <summary>
        /// Wrapper whose events are raised; set once in the constructor.
        /// </summary>
        private AxVLCPlugin parent;

        public AxVLCPluginEventMulticaster(AxVLCPlugin parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Each callback passes the parent rather than this sink as sender, together with a new
        /// empty EventArgs, so handlers see the AxVLCPlugin control as the source.
        /// </summary>
        public virtual void play()
        {
            this.parent.RaiseOnplayEvent(this.parent, new EventArgs());
        }

        public virtual void pause()
        {
            this.parent.RaiseOnpauseEvent(this.parent, new EventArgs());
        }

        public virtual void stop()
        {
            this.parent.RaiseOnstopEvent(this.parent, new EventArgs());
        }
    }
}
