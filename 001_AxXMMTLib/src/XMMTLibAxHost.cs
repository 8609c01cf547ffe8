/*
 * Wraps a COM ActiveX control as a Windows Forms control through AxHost, passing property reads
 * and writes and the Draw and Clear calls to the COM interface held in ocx, and turning COM event
 * callbacks into .NET events. AxHost drives the lifecycle: AttachInterfaces obtains ocx from
 * GetOcx, CreateSink connects a multicaster object to the control's event connection point, and
 * DetachSink disconnects it. Each COM callback lands in AxXMMWaterEventMulticaster, which wraps
 * its short freq argument in a small argument object and calls the matching internal Raise method
 * on the host, which invokes any subscribed delegate. Every member that uses ocx throws
 * InvalidActiveXStateException while ocx is null.
 */
namespace AxXMMTLib
{
    using System;
    using System.Drawing;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// The CLSID here is the same string passed to the base constructor below. DefaultEvent makes
    /// OnLMouseDown the event a designer wires up by default.
    /// </summary>
    [AxHost.ClsidAttribute("{68ed648d-ff56-43fb-bee9-ee9083058b8a}")]
    [DefaultEventAttribute("OnLMouseDown")]
    [DesignTimeVisibleAttribute(true)]
    public class AxXMMWater : AxHost
    {
        
        /// <summary>
        /// Typed COM interface to the hosted control. AttachInterfaces is the only place that
        /// assigns it, so it stays null until that cast succeeds.
        /// </summary>
        private XMMTLib._DXMMWater ocx;
        
        /// <summary>
        /// Holding the sink in a field keeps it referenced for as long as the connection created in
        /// CreateSink is open.
        /// </summary>
        private AxXMMWaterEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Represents the open event connection and is disconnected in DetachSink. If CreateSink
        /// threw before assigning it, it is null, and the resulting exception in DetachSink is
        /// caught there.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Backing delegates for the six public events. A null field means no subscribers, which
        /// each Raise method checks before invoking.
        /// </summary>
        private _DXMMWaterEvents_OnLMouseDownEventHandler _DXMMWaterEvents_OnLMouseDownEvent;

        private _DXMMWaterEvents_OnLMouseUpEventHandler _DXMMWaterEvents_OnLMouseUpEvent;

        private _DXMMWaterEvents_OnLMouseMoveEventHandler _DXMMWaterEvents_OnLMouseMoveEvent;

        private _DXMMWaterEvents_OnRMouseDownEventHandler _DXMMWaterEvents_OnRMouseDownEvent;

        private _DXMMWaterEvents_OnRMouseMoveEventHandler _DXMMWaterEvents_OnRMouseMoveEvent;

        private _DXMMWaterEvents_OnRMouseUpEventHandler _DXMMWaterEvents_OnRMouseUpEvent;
        
        /// <summary>
        /// AxHost creates the COM object from this CLSID string.
        /// </summary>
        public AxXMMWater() : 
                base("68ed648d-ff56-43fb-bee9-ee9083058b8a")
        {
        }
        
        /// <summary>
        /// The Ctl prefix keeps this apart from the inherited Control.BackColor. The getter
        /// converts the control's OLE color, a UInt32 per ComAliasName, into a Color, and the
        /// setter converts the other way.
        /// </summary>
        [DispId(2)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [ComAliasName("System.UInt32")]
        public virtual Color CtlBackColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // GetColorFromOleColor is a static AxHost helper that maps the OLE color value to
                // a System.Drawing.Color.
                return GetColorFromOleColor(this.ocx.BackColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("CtlBackColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// Uses the same OLE color conversion as CtlBackColor, applied to the control's
        /// SpectramColor property.
        /// </summary>
        [ComAliasName("System.UInt32")]
        [DispId(3)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual Color SpectramColor
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SpectramColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.SpectramColor);
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SpectramColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SpectramColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// No range check is done here. The short goes straight to the control, and the same holds
        /// for WidthFreq below.
        /// </summary>
        [DispId(4)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short BaseFreq
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BaseFreq", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BaseFreq;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("BaseFreq", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BaseFreq = value;
            }
        }
        
        [DispId(5)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual short WidthFreq
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WidthFreq", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.WidthFreq;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("WidthFreq", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.WidthFreq = value;
            }
        }
        
        /// <summary>
        /// -504 is the standard OLE dispatch id for BorderStyle. The value is forwarded as a plain
        /// short with no enum mapping.
        /// </summary>
        [DispId(-504)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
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
        /// Reads and writes the COM control's own Visible property, which is separate from the
        /// inherited Control.Visible of the host.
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
        /// -515 is the standard OLE dispatch id for the window handle. The property is hidden from
        /// the property browser and passed as a 32-bit int in both directions.
        /// </summary>
        [System.ComponentModel.BrowsableAttribute(false)]
        [DispId(-515)]
        [ComAliasName("System.Int32")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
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
        /// Synchronized accessors lock on this instance while a delegate is combined or removed, so
        /// concurrent subscribe and unsubscribe calls on the same event are serialized. The five
        /// events below follow the same pattern.
        /// </summary>
        public event _DXMMWaterEvents_OnLMouseDownEventHandler OnLMouseDown
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this._DXMMWaterEvents_OnLMouseDownEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this._DXMMWaterEvents_OnLMouseDownEvent -= value;
            }
        }
        
        public event _DXMMWaterEvents_OnLMouseUpEventHandler OnLMouseUp
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this._DXMMWaterEvents_OnLMouseUpEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this._DXMMWaterEvents_OnLMouseUpEvent -= value;
            }
        }
        
        public event _DXMMWaterEvents_OnLMouseMoveEventHandler OnLMouseMove
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this._DXMMWaterEvents_OnLMouseMoveEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this._DXMMWaterEvents_OnLMouseMoveEvent -= value;
            }
        }
        
        public event _DXMMWaterEvents_OnRMouseDownEventHandler OnRMouseDown
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this._DXMMWaterEvents_OnRMouseDownEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this._DXMMWaterEvents_OnRMouseDownEvent -= value;
            }
        }
        
        public event _DXMMWaterEvents_OnRMouseMoveEventHandler OnRMouseMove
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this._DXMMWaterEvents_OnRMouseMoveEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this._DXMMWaterEvents_OnRMouseMoveEvent -= value;
            }
        }
        
        public event _DXMMWaterEvents_OnRMouseUpEventHandler OnRMouseUp
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this._DXMMWaterEvents_OnRMouseUpEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this._DXMMWaterEvents_OnRMouseUpEvent -= value;
            }
        }
        
        /// <summary>
        /// pFFT is passed by reference, so the control receives a reference to the caller's short
        /// rather than a copy. size and sampfreq are forwarded unchanged.
        /// </summary>
        public virtual void Draw(ref short pFFT, short size, short sampfreq)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Draw", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw(ref pFFT, size, sampfreq);
        }
        
        /// <summary>
        /// Forwards to the control with no arguments once the ocx check passes.
        /// </summary>
        public virtual void Clear()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        /// <summary>
        /// AxHost calls this to hook up events. It builds on ocx, so it relies on AttachInterfaces
        /// having set it. Any exception is swallowed, which leaves the events silent with no error
        /// reported.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The multicaster gets this host as its parent, so each callback can reach the
                // Raise methods below.
                this.eventMulticaster = new AxXMMWaterEventMulticaster(this);
                // ConnectionPointCookie finds the _DXMMWaterEvents connection point on ocx and
                // registers the multicaster with it. If the control lacks that connection point,
                // the exception is caught below and no events arrive.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(XMMTLib._DXMMWaterEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Ends the connection made in CreateSink. Every exception is swallowed, including the one
        /// from a null cookie.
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
        /// If the object from GetOcx does not implement _DXMMWater, the cast throws. The catch
        /// swallows that, ocx stays null, and later property or method calls throw
        /// InvalidActiveXStateException instead.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((XMMTLib._DXMMWater)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
        
        /// <summary>
        /// Called by the multicaster, which passes the host control as sender. When nothing is
        /// subscribed the call does nothing.
        /// </summary>
        internal void RaiseOnOnLMouseDown(object sender, _DXMMWaterEvents_OnLMouseDownEvent e)
        {
            if ((this._DXMMWaterEvents_OnLMouseDownEvent != null))
            {
                this._DXMMWaterEvents_OnLMouseDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern as RaiseOnOnLMouseDown for the left button release.
        /// </summary>
        internal void RaiseOnOnLMouseUp(object sender, _DXMMWaterEvents_OnLMouseUpEvent e)
        {
            if ((this._DXMMWaterEvents_OnLMouseUpEvent != null))
            {
                this._DXMMWaterEvents_OnLMouseUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for left-button mouse moves.
        /// </summary>
        internal void RaiseOnOnLMouseMove(object sender, _DXMMWaterEvents_OnLMouseMoveEvent e)
        {
            if ((this._DXMMWaterEvents_OnLMouseMoveEvent != null))
            {
                this._DXMMWaterEvents_OnLMouseMoveEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for the right button press.
        /// </summary>
        internal void RaiseOnOnRMouseDown(object sender, _DXMMWaterEvents_OnRMouseDownEvent e)
        {
            if ((this._DXMMWaterEvents_OnRMouseDownEvent != null))
            {
                this._DXMMWaterEvents_OnRMouseDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for right-button mouse moves.
        /// </summary>
        internal void RaiseOnOnRMouseMove(object sender, _DXMMWaterEvents_OnRMouseMoveEvent e)
        {
            if ((this._DXMMWaterEvents_OnRMouseMoveEvent != null))
            {
                this._DXMMWaterEvents_OnRMouseMoveEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same pattern for the right button release.
        /// </summary>
        internal void RaiseOnOnRMouseUp(object sender, _DXMMWaterEvents_OnRMouseUpEvent e)
        {
            if ((this._DXMMWaterEvents_OnRMouseUpEvent != null))
            {
                this._DXMMWaterEvents_OnRMouseUpEvent(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Argument object for a single OnLMouseDown callback. It carries the callback's freq value in
    /// a public mutable field, and the other five argument classes below have the same shape.
    /// </summary>
    public class _DXMMWaterEvents_OnLMouseDownEvent
    {
        public short freq;
        
        public _DXMMWaterEvents_OnLMouseDownEvent(short freq)
        {
            this.freq = freq;
        }
    }
    
    public class _DXMMWaterEvents_OnLMouseUpEvent
    {
        public short freq;
        
        public _DXMMWaterEvents_OnLMouseUpEvent(short freq)
        {
            this.freq = freq;
        }
    }
    
    public class _DXMMWaterEvents_OnLMouseMoveEvent
    {
        public short freq;
        
        public _DXMMWaterEvents_OnLMouseMoveEvent(short freq)
        {
            this.freq = freq;
        }
    }
    
    public class _DXMMWaterEvents_OnRMouseDownEvent
    {
        public short freq;
        
        public _DXMMWaterEvents_OnRMouseDownEvent(short freq)
        {
            this.freq = freq;
        }
    }
    
    public class _DXMMWaterEvents_OnRMouseMoveEvent
    {
        public short freq;
        
        public _DXMMWaterEvents_OnRMouseMoveEvent(short freq)
        {
            this.freq = freq;
        }
    }
    
    public class _DXMMWaterEvents_OnRMouseUpEvent
    {
        public short freq;
        
        public _DXMMWaterEvents_OnRMouseUpEvent(short freq)
        {
            this.freq = freq;
        }
    }
    
    /// <summary>
    /// With ClassInterfaceType.None, COM sees this object only through the _DXMMWaterEvents
    /// interface it implements, not through an automatically generated class interface.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None)]
    public class AxXMMWaterEventMulticaster : XMMTLib._DXMMWaterEvents
    {
        
        /// <summary>
        /// The host whose Raise methods receive every callback. It is set once in the constructor
        /// and never changed.
        /// </summary>
        private AxXMMWater parent;
        
        public AxXMMWaterEventMulticaster(AxXMMWater parent)
        {
            this.parent = parent;
        }
        
        /// <summary>
        /// Example: the control calls OnLMouseDown(440). That creates an argument object with freq
        /// 440 and calls parent.RaiseOnOnLMouseDown(parent, e), so subscribers get the AxXMMWater
        /// as sender and e.freq equal to 440.
        /// </summary>
        public virtual void OnLMouseDown(short freq)
        {
            _DXMMWaterEvents_OnLMouseDownEvent e = new _DXMMWaterEvents_OnLMouseDownEvent(freq);
            this.parent.RaiseOnOnLMouseDown(parent, e);
        }
        
        /// <summary>
        /// Same mapping for the left button release: freq is wrapped and handed to
        /// RaiseOnOnLMouseUp.
        /// </summary>
        public virtual void OnLMouseUp(short freq)
        {
            _DXMMWaterEvents_OnLMouseUpEvent e = new _DXMMWaterEvents_OnLMouseUpEvent(freq);
            this.parent.RaiseOnOnLMouseUp(parent, e);
        }
        
        /// <summary>
        /// Same mapping for left-button moves, ending in RaiseOnOnLMouseMove.
        /// </summary>
        public virtual void OnLMouseMove(short freq)
        {
            _DXMMWaterEvents_OnLMouseMoveEvent e = new _DXMMWaterEvents_OnLMouseMoveEvent(freq);
            this.parent.RaiseOnOnLMouseMove(parent, e);
        }
        
        /// <summary>
        /// Same mapping for the right button press, ending in RaiseOnOnRMouseDown.
        /// </summary>
        public virtual void OnRMouseDown(short freq)
        {
            _DXMMWaterEvents_OnRMouseDownEvent e = new _DXMMWaterEvents_OnRMouseDownEvent(freq);
            this.parent.RaiseOnOnRMouseDown(parent, e);
        }
        
        /// <summary>
        /// Same mapping for right-button moves, ending in RaiseOnOnRMouseMove.
        /// </summary>
        public virtual void OnRMouseMove(short freq)
        {
            _DXMMWaterEvents_OnRMouseMoveEvent e = new _DXMMWaterEvents_OnRMouseMoveEvent(freq);
            this.parent.RaiseOnOnRMouseMove(parent, e);
        }
        
        /// <summary>
        /// Like every callback here, this builds a fresh argument object per call. A handler that
        /// changes e.freq therefore affects only the handlers that follow it in the same
        /// invocation, not later events.
        /// </summary>
        public virtual void OnRMouseUp(short freq)
        {
            _DXMMWaterEvents_OnRMouseUpEvent e = new _DXMMWaterEvents_OnRMouseUpEvent(freq);
            this.parent.RaiseOnOnRMouseUp(parent, e);
        }
    }
}
