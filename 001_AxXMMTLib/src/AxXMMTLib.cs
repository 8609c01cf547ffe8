/*
 * Hosts a COM control on a Windows Forms surface through AxHost and exposes its colors, border
 * style, visibility, window handle, drawing calls and six mouse events as ordinary .NET members.
 * AxHost creates the control from the class id given to the base constructor. AttachInterfaces
 * then stores its dispatch interface in ocx, and CreateSink connects an AxXMMLvlEventMulticaster
 * to the control's event interface. Every property and method forwards to ocx and throws
 * InvalidActiveXStateException while ocx is null. Incoming COM events reach the multicaster, which
 * wraps the short argument in an event object and calls the matching internal Raise method, which
 * invokes the delegates added through the public events.
 */
#pragma warning disable 1591

namespace AxXMMTLib {
    using System;
    using System.Drawing;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// DesignTimeVisible lets the control show up in the designer toolbox, and DefaultEvent makes a
    /// double-click in the designer create an OnLMouseDown handler. The class id in ClsidAttribute
    /// must match the string passed to the base constructor, since both name the same COM class.
    /// </summary>
    [System.ComponentModel.DesignTimeVisibleAttribute(true)]
    [System.Windows.Forms.AxHost.ClsidAttribute("{306b30ad-3abe-4f84-a8b6-323095070635}")]
    [System.ComponentModel.DefaultEvent("OnLMouseDown")]
    public class AxXMMLvl : System.Windows.Forms.AxHost {
        
        /// <summary>
        /// Dispatch interface of the hosted control. It is null until AttachInterfaces succeeds, so
        /// every property and method below checks it before forwarding.
        /// </summary>
        private XMMTLib._DXMMLvl ocx;

        /// <summary>
        /// Sink object created in CreateSink; the field holds the reference for as long as this
        /// wrapper lives.
        /// </summary>
        private AxXMMLvlEventMulticaster eventMulticaster;

        /// <summary>
        /// Connection between the sink and the control's _DXMMLvlEvents connection point, undone by
        /// DetachSink. It stays null if CreateSink fails before assigning it.
        /// </summary>
        private global::System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Passes the class id without braces, and AxHost creates the COM object from it later.
        /// CreateSink reads ocx, so AttachInterfaces has to run before it.
        /// </summary>
        public AxXMMLvl() : 
                base("306b30ad-3abe-4f84-a8b6-323095070635") {
        }
        
        /// <summary>
        /// The color arrives from the control as a uint OLE color in 0x00BBGGRR order.
        /// GetColorFromOleColor and GetOleColorFromColor convert in each direction, so
        /// Color.FromArgb(0x11, 0x22, 0x33) is sent as 0x00332211 and its alpha is dropped. Hidden
        /// keeps the forms designer from writing this property into the form's code.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        [System.Runtime.InteropServices.DispId(2)]
        public virtual System.Drawing.Color OnColor {
            get {
                if ((this.ocx == null)) {
                    // The getter reports PropertyGet and the setter reports PropertySet, so the
                    // exception names both the member and the kind of access that failed.
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("OnColor", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.OnColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("OnColor", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OnColor = ((System.UInt32)(GetOleColorFromColor(value)));
            }
        }
        
        /// <summary>
        /// Same conversion as OnColor, applied to the control's OffColor through dispatch id 3.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        [System.Runtime.InteropServices.DispId(3)]
        public virtual System.Drawing.Color OffColor {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("OffColor", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.OffColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("OffColor", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OffColor = ((System.UInt32)(GetOleColorFromColor(value)));
            }
        }
        
        /// <summary>
        /// Reads and writes the control's own BackColor through ocx. The BackColor that this class
        /// inherits from Control is a separate member, which is why this one carries another name.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        [System.Runtime.InteropServices.DispId(4)]
        public virtual System.Drawing.Color CtlBackColor {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.BackColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlBackColor", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackColor = ((System.UInt32)(GetOleColorFromColor(value)));
            }
        }
        
        /// <summary>
        /// Same OLE color conversion as OnColor, applied to the control's LineColor.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.ComAliasName("System.UInt32")]
        [System.Runtime.InteropServices.DispId(5)]
        public virtual System.Drawing.Color LineColor {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("LineColor", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.LineColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("LineColor", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LineColor = ((System.UInt32)(GetOleColorFromColor(value)));
            }
        }
        
        /// <summary>
        /// Passes the short through in both directions without conversion. No range is checked
        /// here, so the control decides which values it accepts.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(-504)]
        public virtual short BorderStyle {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderStyle;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("BorderStyle", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderStyle = value;
            }
        }
        
        /// <summary>
        /// Forwards to the control's own Visible through dispatch id 1. This is a separate member
        /// from the Visible that this class inherits from Control.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(1)]
        public virtual bool CtlVisible {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Visible;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Visible = value;
            }
        }
        
        /// <summary>
        /// Browsable(false) hides the handle from the property grid. It is carried as a 32-bit int
        /// and passed through unchanged in both directions.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispId(-515)]
        [System.Runtime.InteropServices.ComAliasName("System.Int32")]
        [System.ComponentModel.Browsable(false)]
        public virtual int hwnd {
            get {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("hwnd", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hwnd;
            }
            set {
                if ((this.ocx == null)) {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("hwnd", 
                            global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hwnd = value;
            }
        }
        
        /// <summary>
        /// Backing delegates for the six public events. Each one is null while it has no
        /// subscribers, and the Raise methods check for that before invoking.
        /// </summary>
        private _DXMMLvlEvents_OnLMouseDownEventHandler lMouseDownHandler;

        private _DXMMLvlEvents_OnLMouseUpEventHandler lMouseUpHandler;

        private _DXMMLvlEvents_OnLMouseMoveEventHandler lMouseMoveHandler;

        private _DXMMLvlEvents_OnRMouseDownEventHandler rMouseDownHandler;

        private _DXMMLvlEvents_OnRMouseUpEventHandler rMouseUpHandler;

        private _DXMMLvlEvents_OnRMouseMoveEventHandler rMouseMoveHandler;

        /// <summary>
        /// Synchronized locks this instance during add and remove, so two threads subscribing at
        /// once do not overwrite each other's handlers. Delegate.Combine with a null field just
        /// returns value. Adding the same handler twice makes it run twice, and Remove takes out
        /// its last occurrence and leaves null once nothing is left.
        /// </summary>
        public event _DXMMLvlEvents_OnLMouseDownEventHandler OnLMouseDown {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                lMouseDownHandler = ((_DXMMLvlEvents_OnLMouseDownEventHandler)(System.Delegate.Combine(lMouseDownHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                lMouseDownHandler = ((_DXMMLvlEvents_OnLMouseDownEventHandler)(System.Delegate.Remove(lMouseDownHandler, value)));
            }
        }
        
        public event _DXMMLvlEvents_OnLMouseUpEventHandler OnLMouseUp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                lMouseUpHandler = ((_DXMMLvlEvents_OnLMouseUpEventHandler)(System.Delegate.Combine(lMouseUpHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                lMouseUpHandler = ((_DXMMLvlEvents_OnLMouseUpEventHandler)(System.Delegate.Remove(lMouseUpHandler, value)));
            }
        }
        
        public event _DXMMLvlEvents_OnLMouseMoveEventHandler OnLMouseMove {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                lMouseMoveHandler = ((_DXMMLvlEvents_OnLMouseMoveEventHandler)(System.Delegate.Combine(lMouseMoveHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                lMouseMoveHandler = ((_DXMMLvlEvents_OnLMouseMoveEventHandler)(System.Delegate.Remove(lMouseMoveHandler, value)));
            }
        }
        
        public event _DXMMLvlEvents_OnRMouseDownEventHandler OnRMouseDown {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                rMouseDownHandler = ((_DXMMLvlEvents_OnRMouseDownEventHandler)(System.Delegate.Combine(rMouseDownHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                rMouseDownHandler = ((_DXMMLvlEvents_OnRMouseDownEventHandler)(System.Delegate.Remove(rMouseDownHandler, value)));
            }
        }
        
        /// <summary>
        /// Same locked add and remove pattern as OnLMouseDown, for the right-button release.
        /// </summary>
        public event _DXMMLvlEvents_OnRMouseUpEventHandler OnRMouseUp {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                rMouseUpHandler = ((_DXMMLvlEvents_OnRMouseUpEventHandler)(System.Delegate.Combine(rMouseUpHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                rMouseUpHandler = ((_DXMMLvlEvents_OnRMouseUpEventHandler)(System.Delegate.Remove(rMouseUpHandler, value)));
            }
        }
        
        /// <summary>
        /// Same pattern again for right-button movement, stored in rMouseMoveHandler.
        /// </summary>
        public event _DXMMLvlEvents_OnRMouseMoveEventHandler OnRMouseMove {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                rMouseMoveHandler = ((_DXMMLvlEvents_OnRMouseMoveEventHandler)(System.Delegate.Combine(rMouseMoveHandler, value)));
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                rMouseMoveHandler = ((_DXMMLvlEvents_OnRMouseMoveEventHandler)(System.Delegate.Remove(rMouseMoveHandler, value)));
            }
        }
        
        /// <summary>
        /// Forwards both shorts to the control unchanged. It throws InvalidActiveXStateException
        /// with MethodInvoke when no control is attached.
        /// </summary>
        public virtual void Draw(short sig, short sq) {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("Draw", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Draw(sig, sq);
        }
        
        /// <summary>
        /// pNMMT is passed by reference, so any value the control writes into it is seen in the
        /// caller's variable after the call returns.
        /// </summary>
        public virtual void DrawByNMMT(ref int pNMMT) {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawByNMMT", 
                        global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawByNMMT(ref pNMMT);
        }
        
        /// <summary>
        /// Forwards to the control's Clear with no arguments, after the same attachment check as
        /// the other methods.
        /// </summary>
        public virtual void Clear() {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("Clear", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        /// <summary>
        /// Same by-reference passing as DrawByNMMT, for pNMMR.
        /// </summary>
        public virtual void DrawByNMMR(ref int pNMMR) {
            if ((this.ocx == null)) {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawByNMMR", 
                        global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DrawByNMMR(ref pNMMR);
        }
        
        /// <summary>
        /// Builds the sink and registers it with the control's _DXMMLvlEvents connection point. Any
        /// exception is caught and ignored. In that case the properties and methods still work, but
        /// none of the six events is ever raised and cookie may stay null.
        /// </summary>
        protected override void CreateSink() {
            try {
                this.eventMulticaster = new AxXMMLvlEventMulticaster(this);
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(XMMTLib._DXMMLvlEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Disconnects the sink so the control stops calling it. If cookie was never set, the
        /// NullReferenceException from this call is caught together with any failure inside
        /// Disconnect.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Casts the object that AxHost created to the control's dispatch interface. If the cast
        /// throws, the exception is caught and ocx stays null, so every later property or method
        /// call throws InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((XMMTLib._DXMMLvl)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Called by the multicaster, with the AxXMMLvl itself as sender. The null check skips the
        /// call when there are no subscribers, because invoking a null delegate would throw.
        /// </summary>
        internal void RaiseOnOnLMouseDown(object sender, _DXMMLvlEvents_OnLMouseDownEvent e) {
            if ((lMouseDownHandler != null)) {
                lMouseDownHandler(sender, e);
            }
        }
        
        internal void RaiseOnOnLMouseUp(object sender, _DXMMLvlEvents_OnLMouseUpEvent e) {
            if ((lMouseUpHandler != null)) {
                lMouseUpHandler(sender, e);
            }
        }
        
        internal void RaiseOnOnLMouseMove(object sender, _DXMMLvlEvents_OnLMouseMoveEvent e) {
            if ((lMouseMoveHandler != null)) {
                lMouseMoveHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same null-checked invoke for the right-button press.
        /// </summary>
        internal void RaiseOnOnRMouseDown(object sender, _DXMMLvlEvents_OnRMouseDownEvent e) {
            if ((rMouseDownHandler != null)) {
                rMouseDownHandler(sender, e);
            }
        }
        
        internal void RaiseOnOnRMouseUp(object sender, _DXMMLvlEvents_OnRMouseUpEvent e) {
            if ((rMouseUpHandler != null)) {
                rMouseUpHandler(sender, e);
            }
        }
        
        /// <summary>
        /// Same null-checked invoke for right-button movement, the last of the six Raise methods.
        /// </summary>
        internal void RaiseOnOnRMouseMove(object sender, _DXMMLvlEvents_OnRMouseMoveEvent e) {
            if ((rMouseMoveHandler != null)) {
                rMouseMoveHandler(sender, e);
            }
        }
    }

    /// <summary>
    /// Represents the method that will handle the <see cref="XMMTLib._DXMMLvlEvents.OnLMouseDown"/> event of
    ///  a <see cref="XMMTLib._DXMMLvlEvents"/> class.
    /// </summary>
    public delegate void _DXMMLvlEvents_OnLMouseDownEventHandler(
            object sender, 
            AxXMMTLib._DXMMLvlEvents_OnLMouseDownEvent e);
    
    /// <summary>
    /// Represents the method that will handle the <see cref="XMMTLib._DXMMLvlEvents.OnLMouseUp"/> event of
    ///  a <see cref="XMMTLib._DXMMLvlEvents"/> class.
    /// </summary>
    public delegate void _DXMMLvlEvents_OnLMouseUpEventHandler(
            object sender, 
            AxXMMTLib._DXMMLvlEvents_OnLMouseUpEvent e);
    
    /// <summary>
    /// Represents the method that will handle the <see cref="XMMTLib._DXMMLvlEvents.OnLMouseMove"/> event of
    ///  a <see cref="XMMTLib._DXMMLvlEvents"/> class.
    /// </summary>
    public delegate void _DXMMLvlEvents_OnLMouseMoveEventHandler(
            object sender, 
            AxXMMTLib._DXMMLvlEvents_OnLMouseMoveEvent e);
    
    /// <summary>
    /// Represents the method that will handle the <see cref="XMMTLib._DXMMLvlEvents.OnRMouseDown"/> event of
    ///  a <see cref="XMMTLib._DXMMLvlEvents"/> class.
    /// </summary>
    public delegate void _DXMMLvlEvents_OnRMouseDownEventHandler(
            object sender, 
            AxXMMTLib._DXMMLvlEvents_OnRMouseDownEvent e);
    
    /// <summary>
    /// Represents the method that will handle the <see cref="XMMTLib._DXMMLvlEvents.OnRMouseUp"/> event of
    ///  a <see cref="XMMTLib._DXMMLvlEvents"/> class.
    /// </summary>
    public delegate void _DXMMLvlEvents_OnRMouseUpEventHandler(
            object sender, 
            AxXMMTLib._DXMMLvlEvents_OnRMouseUpEvent e);
    
    /// <summary>
    /// Represents the method that will handle the <see cref="XMMTLib._DXMMLvlEvents.OnRMouseMove"/> event of
    ///  a <see cref="XMMTLib._DXMMLvlEvents"/> class.
    /// </summary>
    public delegate void _DXMMLvlEvents_OnRMouseMoveEventHandler(
            object sender, 
            AxXMMTLib._DXMMLvlEvents_OnRMouseMoveEvent e);
    
    /// <summary>
    /// Carries the single short that the control passes with the event. level is a public field set
    /// by the constructor, and any handler can read or overwrite it.
    /// </summary>
    public class _DXMMLvlEvents_OnLMouseDownEvent {
        
        public short level;

        public _DXMMLvlEvents_OnLMouseDownEvent(short level) {
            this.level = level;
        }
    }
    
    public class _DXMMLvlEvents_OnLMouseUpEvent {
        
        public short level;

        public _DXMMLvlEvents_OnLMouseUpEvent(short level) {
            this.level = level;
        }
    }
    
    public class _DXMMLvlEvents_OnLMouseMoveEvent {
        
        public short level;

        public _DXMMLvlEvents_OnLMouseMoveEvent(short level) {
            this.level = level;
        }
    }
    
    /// <summary>
    /// Same shape as the other argument classes: one public short, filled in by the constructor.
    /// </summary>
    public class _DXMMLvlEvents_OnRMouseDownEvent {
        
        public short level;

        public _DXMMLvlEvents_OnRMouseDownEvent(short level) {
            this.level = level;
        }
    }
    
    public class _DXMMLvlEvents_OnRMouseUpEvent {
        
        public short level;

        public _DXMMLvlEvents_OnRMouseUpEvent(short level) {
            this.level = level;
        }
    }
    
    /// <summary>
    /// Last of the six argument classes, identical in shape to the others.
    /// </summary>
    public class _DXMMLvlEvents_OnRMouseMoveEvent {
        
        public short level;

        public _DXMMLvlEvents_OnRMouseMoveEvent(short level) {
            this.level = level;
        }
    }
    
    /// <summary>
    /// ClassInterfaceType.None stops COM from exposing a class interface for this type, so the
    /// connection point reaches the object only through _DXMMLvlEvents.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxXMMLvlEventMulticaster : XMMTLib._DXMMLvlEvents {
        /// <summary>
        /// The wrapper whose Raise methods receive each event, set once by the constructor.
        /// </summary>
        private AxXMMLvl parent;

        public AxXMMLvlEventMulticaster(AxXMMLvl parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// The control calls this through the connection point. It wraps level in a new event
        /// object and passes parent, not this sink, as sender, so handlers receive the AxXMMLvl.
        /// </summary>
        public virtual void OnLMouseDown(short level) {
            AxXMMTLib._DXMMLvlEvents_OnLMouseDownEvent e = new AxXMMTLib._DXMMLvlEvents_OnLMouseDownEvent(level);
            this.parent.RaiseOnOnLMouseDown(parent, e);
        }
        
        public virtual void OnLMouseUp(short level) {
            AxXMMTLib._DXMMLvlEvents_OnLMouseUpEvent e = new AxXMMTLib._DXMMLvlEvents_OnLMouseUpEvent(level);
            this.parent.RaiseOnOnLMouseUp(parent, e);
        }
        
        public virtual void OnLMouseMove(short level) {
            AxXMMTLib._DXMMLvlEvents_OnLMouseMoveEvent e = new AxXMMTLib._DXMMLvlEvents_OnLMouseMoveEvent(level);
            this.parent.RaiseOnOnLMouseMove(parent, e);
        }
        
        /// <summary>
        /// Same wrapping for the right-button press: a new argument object is passed to the
        /// parent's RaiseOnOnRMouseDown.
        /// </summary>
        public virtual void OnRMouseDown(short level) {
            AxXMMTLib._DXMMLvlEvents_OnRMouseDownEvent e = new AxXMMTLib._DXMMLvlEvents_OnRMouseDownEvent(level);
            this.parent.RaiseOnOnRMouseDown(parent, e);
        }
        
        public virtual void OnRMouseUp(short level) {
            AxXMMTLib._DXMMLvlEvents_OnRMouseUpEvent e = new AxXMMTLib._DXMMLvlEvents_OnRMouseUpEvent(level);
            this.parent.RaiseOnOnRMouseUp(parent, e);
        }
        
        /// <summary>
        /// Same wrapping for right-button movement, the last of the six callbacks the control can
        /// make.
        /// </summary>
        public virtual void OnRMouseMove(short level) {
            AxXMMTLib._DXMMLvlEvents_OnRMouseMoveEvent e = new AxXMMTLib._DXMMLvlEvents_OnRMouseMoveEvent(level);
            this.parent.RaiseOnOnRMouseMove(parent, e);
        }
    }
}

#pragma warning restore 1591
