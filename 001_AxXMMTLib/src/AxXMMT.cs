/*
 * Hosts a COM ActiveX control inside Windows Forms and exposes its properties, methods and events
 * as ordinary .NET members. AxHost creates the COM object from the CLSID given to the base
 * constructor, then calls AttachInterfaces, which stores it in ocx. Every property and public
 * method forwards to ocx and throws InvalidActiveXStateException while ocx is null. Events run the
 * other way: CreateSink connects an AxXMMTEventMulticaster to the control's _DXMMTEvents
 * connection point, and the multicaster calls the internal RaiseOn methods, which invoke the
 * delegates added through the public events. DetachSink ends that link through the stored cookie.
 */
namespace AxXMMTLib
{
    
    
    /// <summary>
    /// The CLSID here matches the string passed to the base constructor. DesignTimeVisible lets the
    /// control appear in the designer, and DefaultEvent makes OnPttEvent the event the designer
    /// wires up when the control is double-clicked.
    /// </summary>
    [global::System.Windows.Forms.AxHost.ClsidAttribute("{9ae88ac4-3c6d-41ba-b116-84792514e438}")]
[global::System.ComponentModel.DesignTimeVisibleAttribute(true)]
[global::System.ComponentModel.DefaultEventAttribute("OnPttEvent")]
        public class AxXMMT : global::System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed reference to the running COM control, assigned only in AttachInterfaces. It stays
        /// null before the control is created, or if the cast there fails, and that is what every
        /// member's null check detects.
        /// </summary>
        private global::XMMTLib._DXMMT ocx;
        
        /// <summary>
        /// Receives the COM event callbacks and forwards them to this control's RaiseOn methods. It
        /// is created in CreateSink and referenced from here.
        /// </summary>
        private AxXMMTEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection handle returned when the multicaster is attached to the control's event
        /// interface. DetachSink calls Disconnect on it to stop the callbacks.
        /// </summary>
        private global::System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Backing delegate fields, one per public event below. Each is null until a handler is
        /// added and returns to null when the last handler is removed, and the matching RaiseOn
        /// method skips the call while it is null.
        /// </summary>
        private _DXMMTEvents_OnPttEventEventHandler onPttEventEvent;
        
        private _DXMMTEvents_OnBusyEventEventHandler onBusyEventEvent;
        
        private _DXMMTEvents_OnDisconnectedEventHandler onDisconnectedEvent;

        private _DXMMTEvents_OnCharRcvdEventHandler onCharRcvdEvent;

        private _DXMMTEvents_OnConnectedEventHandler onConnectedEvent;

        private _DXMMTEvents_OnMessageResultEventHandler onMessageResultEvent;

        private _DXMMTEvents_OnNotifyNMMTEventHandler onNotifyNMMTEvent;

        private _DXMMTEvents_OnNotifyXYEventHandler onNotifyXYEvent;

        private _DXMMTEvents_OnNotifyFFTEventHandler onNotifyFFTEvent;

        private _DXMMTEvents_OnGetProfileNameEventHandler onGetProfileNameEvent;

        /// <summary>
        /// Gives AxHost the control's CLSID so it can create the COM object. ocx is not set until
        /// AxHost later calls AttachInterfaces, so any member used straight after construction
        /// throws InvalidActiveXStateException.
        /// </summary>
        public AxXMMT() : 
                base("9ae88ac4-3c6d-41ba-b116-84792514e438")
        {
        }
        
        /// <summary>
        /// Hidden stops the designer from writing this value into the form's generated code, so it
        /// has to be set from code at run time. DispId 2 identifies the matching COM property. The
        /// type is a 16-bit short, so only values from -32768 to 32767 can pass through.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual short wPortTcp
        {
            // Nothing is cached: each read goes to the COM object, so it always reflects the
            // control's current value.
            get
            {
                if ((this.ocx == null))
                {
                    // PropertyGet marks the failure as a read of this property; the setter reports
                    // PropertySet instead.
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("wPortTcp", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.wPortTcp;
            }
            // The value is forwarded unchanged with no range check, so any limits are left to the
            // COM control.
            set
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("wPortTcp", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.wPortTcp = value;
            }
        }
        
        /// <summary>
        /// The bool is marshalled to and from the COM property with dispatch ID 3, using the same
        /// checked get and set pattern.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual bool bActive
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("bActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bActive;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("bActive", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bActive = value;
            }
        }
        
        /// <summary>
        /// wMaxCount and wCount are both shorts forwarded as they are. This wrapper does not relate
        /// the two values or keep wCount within wMaxCount.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short wMaxCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("wMaxCount", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.wMaxCount;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("wMaxCount", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.wMaxCount = value;
            }
        }
        
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual short wCount
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("wCount", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.wCount;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("wCount", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.wCount = value;
            }
        }
        
        /// <summary>
        /// String property; null or empty values are not checked here and reach the COM control as
        /// given.
        /// </summary>
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        public virtual global::System.String HostName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("HostName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.HostName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("HostName", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.HostName = value;
            }
        }
        
        /// <summary>
        /// Forwarded to the COM property with dispatch ID 1. Attribute order has no effect, so it
        /// behaves like the other five.
        /// </summary>
        [global::System.ComponentModel.DesignerSerializationVisibilityAttribute(global::System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual bool bFftConversion
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("bFftConversion", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bFftConversion;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("bFftConversion", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bFftConversion = value;
            }
        }
        
        /// <summary>
        /// Designer default event, as set by the class attribute. Handlers receive this AxXMMT as
        /// sender and a _DXMMTEvents_OnPttEventEvent holding the callback's nIndex and btx.
        /// </summary>
        public event _DXMMTEvents_OnPttEventEventHandler OnPttEvent
        {
            // Synchronized takes a lock on this instance, so concurrent add and remove calls on
            // any of these events are serialized. Without it, a handler could be lost between
            // reading the field and writing back the combined delegate.
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine appends value. Adding null leaves the list unchanged, and
                // adding the same handler twice makes it run twice per callback.
                this.onPttEventEvent = ((_DXMMTEvents_OnPttEventEventHandler)(global::System.Delegate.Combine(this.onPttEventEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove drops only the last matching occurrence and returns null once
                // the list is empty, which turns the raise back into a no-op.
                this.onPttEventEvent = ((_DXMMTEvents_OnPttEventEventHandler)(global::System.Delegate.Remove(this.onPttEventEvent, value)));
            }
        }
        
        /// <summary>
        /// bBusy arrives as a short, not a bool, so handlers test it as a number.
        /// </summary>
        public event _DXMMTEvents_OnBusyEventEventHandler OnBusyEvent
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onBusyEventEvent = ((_DXMMTEvents_OnBusyEventEventHandler)(global::System.Delegate.Combine(this.onBusyEventEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onBusyEventEvent = ((_DXMMTEvents_OnBusyEventEventHandler)(global::System.Delegate.Remove(this.onBusyEventEvent, value)));
            }
        }
        
        /// <summary>
        /// The argument carries only nIndex.
        /// </summary>
        public event _DXMMTEvents_OnDisconnectedEventHandler OnDisconnected
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onDisconnectedEvent = ((_DXMMTEvents_OnDisconnectedEventHandler)(global::System.Delegate.Combine(this.onDisconnectedEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onDisconnectedEvent = ((_DXMMTEvents_OnDisconnectedEventHandler)(global::System.Delegate.Remove(this.onDisconnectedEvent, value)));
            }
        }
        
        /// <summary>
        /// Raised once per character callback. bChar is a short, so any conversion to char is left
        /// to the handlers.
        /// </summary>
        public event _DXMMTEvents_OnCharRcvdEventHandler OnCharRcvd
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onCharRcvdEvent = ((_DXMMTEvents_OnCharRcvdEventHandler)(global::System.Delegate.Combine(this.onCharRcvdEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onCharRcvdEvent = ((_DXMMTEvents_OnCharRcvdEventHandler)(global::System.Delegate.Remove(this.onCharRcvdEvent, value)));
            }
        }
        
        /// <summary>
        /// Like OnDisconnected, the argument carries only nIndex.
        /// </summary>
        public event _DXMMTEvents_OnConnectedEventHandler OnConnected
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onConnectedEvent = ((_DXMMTEvents_OnConnectedEventHandler)(global::System.Delegate.Combine(this.onConnectedEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onConnectedEvent = ((_DXMMTEvents_OnConnectedEventHandler)(global::System.Delegate.Remove(this.onConnectedEvent, value)));
            }
        }
        
        /// <summary>
        /// wParam, lParam and lResult are passed through exactly as the control reported them, and
        /// none of them is written back.
        /// </summary>
        public event _DXMMTEvents_OnMessageResultEventHandler OnMessageResult
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onMessageResultEvent = ((_DXMMTEvents_OnMessageResultEventHandler)(global::System.Delegate.Combine(this.onMessageResultEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onMessageResultEvent = ((_DXMMTEvents_OnMessageResultEventHandler)(global::System.Delegate.Remove(this.onMessageResultEvent, value)));
            }
        }
        
        /// <summary>
        /// Handlers may overwrite e.pNMMT; once they have all run, the multicaster copies that
        /// field back into the COM ref argument.
        /// </summary>
        public event _DXMMTEvents_OnNotifyNMMTEventHandler OnNotifyNMMT
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onNotifyNMMTEvent = ((_DXMMTEvents_OnNotifyNMMTEventHandler)(global::System.Delegate.Combine(this.onNotifyNMMTEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotifyNMMTEvent = ((_DXMMTEvents_OnNotifyNMMTEventHandler)(global::System.Delegate.Remove(this.onNotifyNMMTEvent, value)));
            }
        }
        
        /// <summary>
        /// Same write-back as OnNotifyNMMT: the value of e.pXY after the handlers run is returned
        /// to the control.
        /// </summary>
        public event _DXMMTEvents_OnNotifyXYEventHandler OnNotifyXY
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onNotifyXYEvent = ((_DXMMTEvents_OnNotifyXYEventHandler)(global::System.Delegate.Combine(this.onNotifyXYEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotifyXYEvent = ((_DXMMTEvents_OnNotifyXYEventHandler)(global::System.Delegate.Remove(this.onNotifyXYEvent, value)));
            }
        }
        
        /// <summary>
        /// e.pFFT is copied back to the control after the handlers run; size and sampfreq are not.
        /// </summary>
        public event _DXMMTEvents_OnNotifyFFTEventHandler OnNotifyFFT
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onNotifyFFTEvent = ((_DXMMTEvents_OnNotifyFFTEventHandler)(global::System.Delegate.Combine(this.onNotifyFFTEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotifyFFTEvent = ((_DXMMTEvents_OnNotifyFFTEventHandler)(global::System.Delegate.Remove(this.onNotifyFFTEvent, value)));
            }
        }
        
        /// <summary>
        /// pStr reaches this side by value, so changing e.pStr in a handler has no effect on the
        /// control.
        /// </summary>
        public event _DXMMTEvents_OnGetProfileNameEventHandler OnGetProfileName
        {
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.onGetProfileNameEvent = ((_DXMMTEvents_OnGetProfileNameEventHandler)(global::System.Delegate.Combine(this.onGetProfileNameEvent, value)));
            }
            [global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.onGetProfileNameEvent = ((_DXMMTEvents_OnGetProfileNameEventHandler)(global::System.Delegate.Remove(this.onGetProfileNameEvent, value)));
            }
        }
        
        /// <summary>
        /// Returns the COM method's bool unchanged. The wrapper records no listening state of its
        /// own.
        /// </summary>
        public virtual bool Listen()
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("Listen", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.Listen();
            return retVal;
        }
        
        /// <summary>
        /// nIndex and bChar are forwarded without range checks, and the bool returned is whatever
        /// the COM method reports.
        /// </summary>
        public virtual bool SendChar(short nIndex, short bChar)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SendChar", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SendChar(nIndex, bChar);
            return retVal;
        }
        
        /// <summary>
        /// Same shape as SendChar, but it calls the separate COM SendCode method with bCode.
        /// </summary>
        public virtual bool SendCode(short nIndex, short bCode)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SendCode", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SendCode(nIndex, bCode);
            return retVal;
        }
        
        /// <summary>
        /// Returns nothing, so unlike SendChar the caller gets no success flag. bBusy is a short,
        /// not a bool.
        /// </summary>
        public virtual void SetBusy(short nIndex, short bBusy)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetBusy", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetBusy(nIndex, bBusy);
        }
        
        /// <summary>
        /// wParam and lParam are 32-bit ints passed through unchanged. Any matching OnMessageResult
        /// callback is delivered separately through the event sink.
        /// </summary>
        public virtual bool SendMmttyMessage(short nIndex, int wParam, int lParam)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SendMmttyMessage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SendMmttyMessage(nIndex, wParam, lParam);
            return retVal;
        }
        
        /// <summary>
        /// Takes the same arguments as SendMmttyMessage but calls a separate COM method. This
        /// wrapper adds no ordering or queuing between the two.
        /// </summary>
        public virtual bool PostMmttyMessage(short nIndex, int wParam, int lParam)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PostMmttyMessage", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.PostMmttyMessage(nIndex, wParam, lParam);
            return retVal;
        }
        
        /// <summary>
        /// pStr is passed as given, with no null check.
        /// </summary>
        public virtual bool WriteMmttyTxw(short nIndex, string pStr)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("WriteMmttyTxw", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.WriteMmttyTxw(nIndex, pStr);
            return retVal;
        }
        
        /// <summary>
        /// bNotify is a short flag. The result is the COM method's own bool.
        /// </summary>
        public virtual bool SetNotify(short nIndex, short bNotify)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SetNotify", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SetNotify(nIndex, bNotify);
            return retVal;
        }
        
        /// <summary>
        /// Asks the COM object on every call instead of tracking OnConnected and OnDisconnected
        /// here, so the answer is the control's current one.
        /// </summary>
        public virtual bool IsConnected(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsConnected", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.IsConnected(nIndex);
            return retVal;
        }
        
        /// <summary>
        /// Nothing comes back from this call; IsConnected can be queried afterwards to see the
        /// state.
        /// </summary>
        public virtual void Disconnect(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("Disconnect", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Disconnect(nIndex);
        }
        
        /// <summary>
        /// A live query on the COM object, like IsConnected, with no cached state.
        /// </summary>
        public virtual bool IsBusy(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("IsBusy", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.IsBusy(nIndex);
            return retVal;
        }
        
        /// <summary>
        /// pStr and nLen are forwarded separately and never compared, so nLen is used as given even
        /// if it differs from pStr.Length. As a short, nLen cannot exceed 32767.
        /// </summary>
        public virtual bool SendString(short nIndex, string pStr, short nLen)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("SendString", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.SendString(nIndex, pStr, nLen);
            return retVal;
        }
        
        /// <summary>
        /// The COM method's string is returned directly, with no null or empty check and no
        /// caching.
        /// </summary>
        public virtual string GetAddress(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("GetAddress", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string retVal = this.ocx.GetAddress(nIndex);
            return retVal;
        }
        
        /// <summary>
        /// A variant of PostMmttyMessage whose last argument is a string instead of the int lParam.
        /// </summary>
        public virtual bool PostMmttyMessageAsString(short nIndex, int wParam, string pStr)
        {
            if ((this.ocx == null))
            {
                throw new global::System.Windows.Forms.AxHost.InvalidActiveXStateException("PostMmttyMessageAsString", global::System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool retVal = this.ocx.PostMmttyMessageAsString(nIndex, wParam, pStr);
            return retVal;
        }
        
        /// <summary>
        /// AxHost calls this to connect events. It builds the multicaster around this control and
        /// attaches it to the _DXMMTEvents connection point. Any exception is caught and dropped:
        /// the control's members still work, but no events are raised and cookie is left
        /// unassigned.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                // The multicaster keeps this control as its parent so its callbacks can reach the
                // internal RaiseOn methods.
                this.eventMulticaster = new AxXMMTEventMulticaster(this);
                // Uses ocx, so it depends on AttachInterfaces having stored the COM object before
                // this runs.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(global::XMMTLib._DXMMTEvents));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// Counterpart of CreateSink: disconnecting the cookie stops the COM control from calling
        /// the multicaster.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                // If CreateSink never assigned cookie, this line throws and the catch absorbs the
                // exception, so detaching returns normally either way.
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this after creating the COM object. GetOcx returns the object, and the cast
        /// selects the _DXMMT interface that every member uses.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                // If the object does not support _DXMMT, the cast throws, the exception is
                // discarded and ocx stays null. Later calls then raise
                // InvalidActiveXStateException.
                this.ocx = ((global::XMMTLib._DXMMT)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// Called from AxXMMTEventMulticaster. It invokes every handler added to OnPttEvent in the
        /// order they were added, and does nothing if none was added.
        /// </summary>
        internal void RaiseOnOnPttEvent(object sender, _DXMMTEvents_OnPttEventEvent e)
        {
            // The null check covers the case of no subscribers; invoking a null delegate would
            // throw NullReferenceException back into the COM callback.
            if ((this.onPttEventEvent != null))
            {
                this.onPttEventEvent(sender, e);
            }
        }

        /// <summary>
        /// Same pattern: the sender and e come from the multicaster, and the call is skipped when
        /// no handler is attached.
        /// </summary>
        internal void RaiseOnOnBusyEvent(object sender, _DXMMTEvents_OnBusyEventEvent e)
        {
            if ((this.onBusyEventEvent != null))
            {
                this.onBusyEventEvent(sender, e);
            }
        }

        internal void RaiseOnOnDisconnected(object sender, _DXMMTEvents_OnDisconnectedEvent e)
        {
            if ((this.onDisconnectedEvent != null))
            {
                this.onDisconnectedEvent(sender, e);
            }
        }

        /// <summary>
        /// Fires once per character callback from the control.
        /// </summary>
        internal void RaiseOnOnCharRcvd(object sender, _DXMMTEvents_OnCharRcvdEvent e)
        {
            if ((this.onCharRcvdEvent != null))
            {
                this.onCharRcvdEvent(sender, e);
            }
        }

        internal void RaiseOnOnConnected(object sender, _DXMMTEvents_OnConnectedEvent e)
        {
            if ((this.onConnectedEvent != null))
            {
                this.onConnectedEvent(sender, e);
            }
        }

        /// <summary>
        /// e is not read again after this returns, so changes a handler makes to it are not seen by
        /// the control.
        /// </summary>
        internal void RaiseOnOnMessageResult(object sender, _DXMMTEvents_OnMessageResultEvent e)
        {
            if ((this.onMessageResultEvent != null))
            {
                this.onMessageResultEvent(sender, e);
            }
        }

        /// <summary>
        /// Handlers receive the same e from which the multicaster reads pNMMT after this returns.
        /// </summary>
        internal void RaiseOnOnNotifyNMMT(object sender, _DXMMTEvents_OnNotifyNMMTEvent e)
        {
            if ((this.onNotifyNMMTEvent != null))
            {
                this.onNotifyNMMTEvent(sender, e);
            }
        }

        /// <summary>
        /// As with NMMT, e.pXY is read back by the caller once the handlers finish.
        /// </summary>
        internal void RaiseOnOnNotifyXY(object sender, _DXMMTEvents_OnNotifyXYEvent e)
        {
            if ((this.onNotifyXYEvent != null))
            {
                this.onNotifyXYEvent(sender, e);
            }
        }

        /// <summary>
        /// Only e.pFFT is read back afterwards.
        /// </summary>
        internal void RaiseOnOnNotifyFFT(object sender, _DXMMTEvents_OnNotifyFFTEvent e)
        {
            if ((this.onNotifyFFTEvent != null))
            {
                this.onNotifyFFTEvent(sender, e);
            }
        }

        /// <summary>
        /// Changes a handler makes to e.pStr are not read back.
        /// </summary>
        internal void RaiseOnOnGetProfileName(object sender, _DXMMTEvents_OnGetProfileNameEvent e)
        {
            if ((this.onGetProfileNameEvent != null))
            {
                this.onGetProfileNameEvent(sender, e);
            }
        }
    }
}
