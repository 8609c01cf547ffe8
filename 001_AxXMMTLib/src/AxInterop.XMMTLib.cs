/*
 * Wraps two ActiveX controls from the XMMTLib type library as Windows Forms controls built on
 * AxHost. Each wrapper gets the control's COM interface in AttachInterfaces and forwards its
 * properties and methods to it. Every member except AxXMMBtn.Font first checks that the interface
 * is present and throws InvalidActiveXStateException when it is not. Events flow the other way:
 * CreateSink registers a multicaster as the COM connection-point sink, the control calls the
 * multicaster's methods, and these build argument objects and call the parent's internal Raise
 * methods, which fire the public .NET events. CreateSink passes this.ocx, so it depends on
 * AttachInterfaces having run first.
 */
namespace AxXMMTLib
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using XMMTLib;
    
    
    /// <summary>
    /// Windows Forms host for the XMMTLib XY control. The CLSID in ClsidAttribute and the string
    /// passed to the base constructor must name the same class, because AxHost creates the COM
    /// object from the constructor's value. DefaultEvent makes the designer generate an
    /// OnLButtonClick handler when the control is double-clicked.
    /// </summary>
    [DesignTimeVisible(true)]
    [DefaultEvent("OnLButtonClick")]
    [AxHost.ClsidAttribute("{964dcb7f-a8e7-407f-a689-26696bc18478}")]
    public class AxXMMXY : AxHost
    {
        
        /// <summary>
        /// Stays null until AttachInterfaces succeeds. Because that method swallows any exception,
        /// a failed cast leaves it null, and every member below then throws
        /// InvalidActiveXStateException.
        /// </summary>
        private XMMTLib._DXMMXY ocx;
        
        /// <summary>
        /// Sink object that the COM control calls back into. The field keeps it referenced for as
        /// long as the connection exists.
        /// </summary>
        private AxXMMXYEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection handle that DetachSink uses to unregister the sink. It stays null if
        /// CreateSink failed, and then the Disconnect call throws inside DetachSink's empty catch.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        public AxXMMXY() : 
                base("964dcb7f-a8e7-407f-a689-26696bc18478")
        {
        }
        
        /// <summary>
        /// Exposes the control's own BackColor under a Ctl prefix, because Control already has a
        /// BackColor member. DesignerSerializationVisibility.Hidden keeps the designer from writing
        /// this property to code, so the control's state is persisted through AxHost instead.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(3)]
        public virtual System.Drawing.Color CtlBackColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // OLE colors use the 0x00BBGGRR layout, so a stored value of 0x000000FF comes back
                // as pure red.
                return AxHost.GetColorFromOleColor(this.ocx.BackColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The reverse conversion, which turns a System.Drawing.Color into the uint OLE
                // color the COM property expects.
                this.ocx.BackColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// A second color property of the XY control, converted between OLE and managed colors the
        /// same way as CtlBackColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        [DispId(4)]
        public virtual System.Drawing.Color Color
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.Color);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Color = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Boolean passed straight through to the COM property of the same name.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        public virtual bool HighQuality
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HighQuality", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HighQuality;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("HighQuality", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HighQuality = value;
            }
        }
        
        /// <summary>
        /// Kept as a 16-bit short to match the COM signature, so any value outside -32768..32767
        /// cannot be passed.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        public virtual short DemSampleFreq
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DemSampleFreq", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DemSampleFreq;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DemSampleFreq", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DemSampleFreq = value;
            }
        }
        
        /// <summary>
        /// Boolean passed straight through to the COM Invert property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual bool Invert
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Invert", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Invert;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Invert", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Invert = value;
            }
        }
        
        /// <summary>
        /// DispId -504 is the standard OLE BorderStyle stock property. The value is a short as the
        /// COM control defines it, not a Windows Forms BorderStyle enum.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-504)]
        public virtual short BorderStyle
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }
        
        /// <summary>
        /// Reads and writes ocx.Visible, not Control.Visible, so the two visibility flags are set
        /// separately.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual bool CtlVisible
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Visible;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Visible = value;
            }
        }
        
        /// <summary>
        /// DispId -515 is the standard OLE hWnd stock property. Browsable(false) hides it from the
        /// property grid, and the handle is carried as a 32-bit int as the type library declares
        /// it.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.Int32")]
        [DispId(-515)]
        public virtual int hwnd
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hwnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hwnd;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hwnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hwnd = value;
            }
        }
        
        /// <summary>
        /// Raised only from RaiseOnOnLButtonClick, which the multicaster calls when the COM control
        /// fires its own event. The click position arrives in the argument object.
        /// </summary>
        public event _DXMMXYEvents_OnLButtonClickEventHandler OnLButtonClick;
        
        public event _DXMMXYEvents_OnRButtonClickEventHandler OnRButtonClick;

        /// <summary>
        /// pXY is passed by reference, so the COM method receives the variable's address, and any
        /// value it writes there is visible to the caller after the call returns.
        /// </summary>
        public virtual void Draw(ref int pXY)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Draw", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw(ref pXY);
        }
        
        public virtual void Clear()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        /// <summary>
        /// Connects the multicaster to the control's _DXMMXYEvents connection point. Any failure is
        /// swallowed, which leaves the control usable but with no events raised.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxXMMXYEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_DXMMXYEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Unregisters the sink through the cookie. Exceptions are swallowed, which also covers the
        /// case where CreateSink never set the cookie.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// GetOcx returns the underlying COM object, and the cast asks it for the _DXMMXY
        /// interface. If the cast fails, the exception is swallowed and ocx stays null.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((XMMTLib._DXMMXY)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// An event with no subscribers is a null delegate, hence the check. When it is non-null,
        /// every attached handler runs in the order it subscribed.
        /// </summary>
        internal void RaiseOnOnLButtonClick(object sender, _DXMMXYEvents_OnLButtonClickEvent e)
        {
            if ((this.OnLButtonClick != null))
            {
                this.OnLButtonClick(sender, e);
            }
        }
        
        internal void RaiseOnOnRButtonClick(object sender, _DXMMXYEvents_OnRButtonClickEvent e)
        {
            if ((this.OnRButtonClick != null))
            {
                this.OnRButtonClick(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Handler type for left clicks. It receives the wrapper as sender and the click position from
    /// the COM callback.
    /// </summary>
    public delegate void _DXMMXYEvents_OnLButtonClickEventHandler(object sender, _DXMMXYEvents_OnLButtonClickEvent e);
    
    public delegate void _DXMMXYEvents_OnRButtonClickEventHandler(object sender, _DXMMXYEvents_OnRButtonClickEvent e);
    
    /// <summary>
    /// Carries the two short values from the COM OnLButtonClick callback unchanged. It does not
    /// derive from EventArgs.
    /// </summary>
    public class _DXMMXYEvents_OnLButtonClickEvent
    {
        
        public short x;
        
        public short y;
        
        public _DXMMXYEvents_OnLButtonClickEvent(short x, short y)
        {
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same shape as the left-click class, for right clicks.
    /// </summary>
    public class _DXMMXYEvents_OnRButtonClickEvent
    {
        
        public short x;
        
        public short y;
        
        public _DXMMXYEvents_OnRButtonClickEvent(short x, short y)
        {
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None stops an automatic class interface from being generated, so COM sees
    /// only the implemented _DXMMXYEvents interface when it queries the sink.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxXMMXYEventMulticaster : XMMTLib._DXMMXYEvents
    {
        
        /// <summary>
        /// The wrapper that owns this sink and whose Raise methods fire the public events.
        /// </summary>
        private AxXMMXY parent;
        
        public AxXMMXYEventMulticaster(AxXMMXY parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Called by the COM control. It wraps x and y and passes the parent as sender, so handlers
        /// see the AxXMMXY control rather than this sink object.
        /// </summary>
        public virtual void OnLButtonClick(short x, short y)
        {
            _DXMMXYEvents_OnLButtonClickEvent e = new _DXMMXYEvents_OnLButtonClickEvent(x, y);
            this.parent.RaiseOnOnLButtonClick(this.parent, e);
        }
        
        /// <summary>
        /// Right-click counterpart, which routes through RaiseOnOnRButtonClick in the same way.
        /// </summary>
        public virtual void OnRButtonClick(short x, short y)
        {
            _DXMMXYEvents_OnRButtonClickEvent e = new _DXMMXYEvents_OnRButtonClickEvent(x, y);
            this.parent.RaiseOnOnRButtonClick(this.parent, e);
        }
    }
    
    /// <summary>
    /// Windows Forms host for the XMMTLib button control. It uses the same attach, forward and sink
    /// pattern as AxXMMXY, with its own CLSID, which must match the string passed to the base
    /// constructor.
    /// </summary>
    [DesignTimeVisible(true)]
    [DefaultEvent("OnLButtonClick")]
    [AxHost.ClsidAttribute("{34104a6c-b355-43e0-bbd1-9a7718ab0d4c}")]
    public class AxXMMBtn : AxHost
    {
        
        /// <summary>
        /// Null until AttachInterfaces casts the COM object to _DXMMBtn. While it is null, every
        /// member except Font throws.
        /// </summary>
        private XMMTLib._DXMMBtn ocx;
        
        private AxXMMBtnEventMulticaster eventMulticaster;
        
        private AxHost.ConnectionPointCookie cookie;
        
        public AxXMMBtn() : 
                base("34104a6c-b355-43e0-bbd1-9a7718ab0d4c")
        {
        }
        
        /// <summary>
        /// String passed straight through to the COM Caption property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual string Caption
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Caption;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Caption", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Caption = value;
            }
        }
        
        /// <summary>
        /// Converted between OLE and managed colors, as the XY control's color properties are.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(3)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color TextColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.TextColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TextColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TextColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Exposes ocx.Enabled under a Ctl prefix, so it stays separate from Control.Enabled.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(4)]
        public virtual bool CtlEnabled
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Enabled;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlEnabled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Enabled = value;
            }
        }
        
        /// <summary>
        /// Boolean passed through to the COM State property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(5)]
        public virtual bool CtlState
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlState", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.State;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlState", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.State = value;
            }
        }
        
        /// <summary>
        /// Boolean passed through to the COM Toggled property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(6)]
        public virtual bool Toggled
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Toggled", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Toggled;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Toggled", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Toggled = value;
            }
        }
        
        /// <summary>
        /// Another OLE color property, converted the same way as TextColor.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(7)]
        [ComAliasName("System.UInt32")]
        public virtual System.Drawing.Color FaceColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FaceColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return AxHost.GetColorFromOleColor(this.ocx.FaceColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("FaceColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FaceColor = AxHost.GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Overrides Control.Font and, unlike the other members, does not throw when the control is
        /// not attached. DispId -512 is the standard OLE Font stock property.
        /// </summary>
        [Browsable(true)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("stdole.StdFont")]
        [DispId(-512)]
        public override System.Drawing.Font Font
        {
            get
            {
                // The COM font is read only when the interface is present and PropsValid reports
                // usable property state. Otherwise the managed base font is returned.
                if (((this.ocx != null) 
                            && this.PropsValid()))
                {
                    return AxHost.GetFontFromIFont(this.ocx.Font);
                }
                return base.Font;
            }
            set
            {
                // The base font is stored first, so a font set before the COM control is attached
                // is still returned by the getter's fallback.
                base.Font = value;
                if ((this.ocx != null))
                {
                    // The managed Font is converted to an OLE IFont and cast to stdole.StdFont,
                    // which is the type the COM property takes.
                    this.ocx.Font = ((stdole.StdFont)(AxHost.GetIFontFromFont(value)));
                }
            }
        }
        
        /// <summary>
        /// DispId 1 here, unlike the XY control's CtlVisible. Each maps to its own control's
        /// Visible property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual bool CtlVisible
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Visible;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Visible = value;
            }
        }
        
        /// <summary>
        /// The stock hWnd property again, hidden from the property grid.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.Int32")]
        [DispId(-515)]
        public virtual int hwnd
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hwnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hwnd;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hwnd", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hwnd = value;
            }
        }
        
        /// <summary>
        /// The button's COM events carry no parameters, so plain EventHandler is used with empty
        /// EventArgs.
        /// </summary>
        public event System.EventHandler OnLButtonClick;
        
        public event System.EventHandler OnRButtonClick;
        
        public event System.EventHandler DblClick;
        
        /// <summary>
        /// Connects the multicaster to the _DXMMBtnEvents connection point. Failures are swallowed,
        /// which leaves the button without events.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxXMMBtnEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_DXMMBtnEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Disconnects the sink. Exceptions, including those from a null cookie, are swallowed.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Casts the hosted COM object to _DXMMBtn. A failed cast is swallowed and leaves ocx null.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((XMMTLib._DXMMBtn)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Fires OnLButtonClick only when at least one handler is attached.
        /// </summary>
        internal void RaiseOnOnLButtonClick(object sender, System.EventArgs e)
        {
            if ((this.OnLButtonClick != null))
            {
                this.OnLButtonClick(sender, e);
            }
        }
        
        /// <summary>
        /// Fires OnRButtonClick only when at least one handler is attached.
        /// </summary>
        internal void RaiseOnOnRButtonClick(object sender, System.EventArgs e)
        {
            if ((this.OnRButtonClick != null))
            {
                this.OnRButtonClick(sender, e);
            }
        }
        
        /// <summary>
        /// Fires DblClick only when at least one handler is attached.
        /// </summary>
        internal void RaiseOnDblClick(object sender, System.EventArgs e)
        {
            if ((this.DblClick != null))
            {
                this.DblClick(sender, e);
            }
        }
    }
    
    /// <summary>
    /// COM sink for _DXMMBtnEvents, exposed only through that interface because no class interface
    /// is generated.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxXMMBtnEventMulticaster : XMMTLib._DXMMBtnEvents
    {
        
        private AxXMMBtn parent;
        
        public AxXMMBtnEventMulticaster(AxXMMBtn parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// The COM callback has no arguments, so a new empty EventArgs is passed with the parent as
        /// sender.
        /// </summary>
        public virtual void OnLButtonClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnLButtonClick(this.parent, e);
        }
        
        public virtual void OnRButtonClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnOnRButtonClick(this.parent, e);
        }
        
        /// <summary>
        /// Routes the control's double-click through RaiseOnDblClick, with the wrapper as sender.
        /// </summary>
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            this.parent.RaiseOnDblClick(this.parent, e);
        }
    }
}
