/*
 * Wraps a COM ActiveX control, found by its class ID, as a Windows Forms control by deriving from
 * AxHost. Calls go outward: AttachInterfaces stores the running control, cast to the _DXMMR
 * interface, in the ocx field. Every property and method then forwards to that field after
 * checking it is not null, and throws InvalidActiveXStateException if it is. Events come back
 * inward: CreateSink gives an AxXMMREventMulticaster built around this instance to the control's
 * _DXMMREvents connection point, and the internal RaiseOn methods invoke whatever handlers were
 * subscribed through the matching public events. DetachSink breaks that connection again, and
 * CreateSink reads ocx, so it relies on AttachInterfaces having run first.
 */
namespace AxXMMTLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
   
    /// <summary>
    /// DefaultEvent makes OnConnected the event the Windows Forms designer wires by default, and
    /// DesignTimeVisible lets the control appear on the design surface. ClsidAttribute carries the
    /// same class ID that the constructor passes to AxHost, so the two strings must be kept
    /// identical if either is changed.
    /// </summary>
    [DefaultEvent("OnConnected"), DesignTimeVisible(true), AxHost.ClsidAttribute("{dc25fbe7-50ba-469e-8a5d-4fa3488d6e0c}")]
    public class AxXMMR : AxHost
    {
        
        /// <summary>
        /// Typed reference to the live ActiveX object. It is null until AttachInterfaces succeeds
        /// and stays null if that cast fails, which is why each property and method below tests it
        /// before forwarding anything.
        /// </summary>
        private XMMTLib._DXMMR ocx;
        
        /// <summary>
        /// Sink object that receives the control's event calls. CreateSink creates it with a
        /// reference to this wrapper, and it has to stay alive for as long as the connection held
        /// in cookie is open.
        /// </summary>
        private AxXMMREventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle for the connection-point subscription made in CreateSink, which DetachSink uses
        /// to unsubscribe. If CreateSink failed before assigning it, it remains null.
        /// </summary>
        private ConnectionPointCookie cookie;
        
        /// <summary>
        /// There is one backing delegate field for each public event below. Each field is null
        /// while nobody is subscribed. The add and remove accessors rebuild it, and the matching
        /// RaiseOn method reads it.
        /// </summary>
        private System.EventHandler onConnected;
        
        private _DXMMREvents_OnCharRcvdEventHandler onCharRcvd;
        
        private _DXMMREvents_OnPttEventEventHandler onPttEvent;
        
        private _DXMMREvents_OnDisconnectedEventHandler onDisconnected;
        
        private _DXMMREvents_OnNotifyNMMREventHandler onNotifyNMMR;
        
        private _DXMMREvents_OnNotchChangedEventHandler onNotchChanged;
        
        private _DXMMREvents_OnViewChangedEventHandler onViewChanged;
        
        private _DXMMREvents_OnSwitchChangedEventHandler onSwitchChanged;
        
        private _DXMMREvents_OnFreqChangedEventHandler onFreqChanged;
        
        private _DXMMREvents_OnBaudChangedEventHandler onBaudChanged;
        
        private _DXMMREvents_OnNotifyFFTEventHandler onNotifyFFT;
        
        private _DXMMREvents_OnNotifyXYEventHandler onNotifyXY;
        
        private _DXMMREvents_OnRadioFreqChangedEventHandler onRadioFreqChanged;
        
        private _DXMMREvents_OnRadioNameChangedEventHandler onRadioNameChanged;
        
        private _DXMMREvents_OnComNameChangedEventHandler onComNameChanged;
        
        private _DXMMREvents_OnFigChangedEventHandler onFigChanged;
        
        private _DXMMREvents_OnTranslateMessageEventHandler onTranslateMessage;
        
        /// <summary>
        /// The base constructor only records the class ID. The COM object itself is created later
        /// by AxHost, and until AttachInterfaces runs the ocx field is null, so every member here
        /// throws if it is called too early.
        /// </summary>
        public AxXMMR() : 
                base("dc25fbe7-50ba-469e-8a5d-4fa3488d6e0c")
        {
        }
        
        /// <summary>
        /// Every property below follows one pattern. DispId names the dispatch member on the
        /// control, and DesignerSerializationVisibility.Hidden stops the designer writing the value
        /// into generated initialization code, so the value exists only in the running control. The
        /// getter and setter forward the value unchanged, with no conversion, caching or range
        /// checking on this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(10)]
        public virtual bool bActive
        {
            // Reading before the control is attached throws with ActiveXInvokeKind.PropertyGet and
            // the property name, so the exception shows which member and which direction of access
            // failed.
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bActive", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bActive;
            }
            // A failed write reports PropertySet rather than PropertyGet, which lets a caller tell
            // a rejected assignment apart from a failed read of the same property.
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bActive", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bActive = value;
            }
        }
        
        /// <summary>
        /// String property passed straight through in both directions. A null string is forwarded
        /// as it is, and how it is treated is decided by the control, not by the wrapper.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(11)]
        public virtual string InvokeCommand
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InvokeCommand", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.InvokeCommand;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("InvokeCommand", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.InvokeCommand = value;
            }
        }
        
        /// <summary>
        /// Integer forwarded unchanged. No bounds are applied here, so a zero, negative or very
        /// large value reaches the control exactly as given.
        /// </summary>
        [DispId(12), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int TxBufLen
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TxBufLen", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TxBufLen;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("TxBufLen", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TxBufLen = value;
            }
        }
        
        /// <summary>
        /// Because it is hidden from designer serialization, a value typed into the property grid
        /// is not persisted, so ComName has to be assigned in code once the control exists.
        /// </summary>
        [DispId(13), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string ComName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ComName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ComName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ComName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ComName = value;
            }
        }
        
        /// <summary>
        /// Title is forwarded as a string with no trimming, length check or validation in the
        /// wrapper.
        /// </summary>
        [DispId(14), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Title
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Title", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Title;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("Title", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Title = value;
            }
        }
        
        /// <summary>
        /// Setting RadioName here does not raise OnRadioNameChanged. Any such notification can only
        /// arrive from the control through the event sink and RaiseOnOnRadioNameChanged.
        /// </summary>
        [DispId(15), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string RadioName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RadioName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RadioName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("RadioName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RadioName = value;
            }
        }
        
        /// <summary>
        /// smpFreq, smpFFT and smpDemFreq are int values passed through unchanged in both
        /// directions, and the wrapper holds no copy of any of them.
        /// </summary>
        [DispId(16), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int smpFreq
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("smpFreq", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.smpFreq;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("smpFreq", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.smpFreq = value;
            }
        }
        
        /// <summary>
        /// Like smpFreq, every read of smpFFT goes to the control, so two reads in a row can return
        /// different values if the control changes it in between.
        /// </summary>
        [DispId(17), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int smpFFT
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("smpFFT", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.smpFFT;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("smpFFT", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.smpFFT = value;
            }
        }
        
        /// <summary>
        /// verMMTTY has both a getter and a setter here. Whether the control accepts a write is up
        /// to the control, and a refusal would surface as an exception from the forwarded call, not
        /// from the null check.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(18)]
        public virtual string verMMTTY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("verMMTTY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.verMMTTY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("verMMTTY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.verMMTTY = value;
            }
        }
        
        /// <summary>
        /// LostSound, OverFlow and ErrorClock are int properties forwarded both ways. Since nothing
        /// is cached, each read returns the control's current value.
        /// </summary>
        [DispId(19), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int LostSound
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LostSound", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.LostSound;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("LostSound", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.LostSound = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(20)]
        public virtual int OverFlow
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OverFlow", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OverFlow;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OverFlow", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OverFlow = value;
            }
        }
        
        [DispId(21), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int ErrorClock
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ErrorClock", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ErrorClock;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("ErrorClock", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ErrorClock = value;
            }
        }
        
        /// <summary>
        /// smpDemFreq has its own DispId, 22, and is handled by the same unchecked int passthrough
        /// as the other smp properties.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(22)]
        public virtual int smpDemFreq
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("smpDemFreq", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.smpDemFreq;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("smpDemFreq", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.smpDemFreq = value;
            }
        }
        
        /// <summary>
        /// PTT is a bool property. SetMmttyPTT further down takes a short and returns a bool
        /// result, and the wrapper never routes one of these through the other.
        /// </summary>
        [DispId(23), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool PTT
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PTT", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PTT;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("PTT", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PTT = value;
            }
        }
        
        /// <summary>
        /// Forwards to the control's own Visible member. This is separate from the Visible property
        /// that AxHost inherits from Control, which shows or hides the hosting window, and the Ctl
        /// prefix keeps the two names apart.
        /// </summary>
        [DispId(9), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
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
        /// Window handle carried as a 32-bit int, as ComAliasName records. Browsable(false) also
        /// keeps it out of the property grid, in addition to keeping it out of designer
        /// serialization.
        /// </summary>
        [DispId(24), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), ComAliasName("System.Int32")]
        public virtual int hWndMmtty
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWndMmtty", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.hWndMmtty;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("hWndMmtty", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.hWndMmtty = value;
            }
        }
        
        /// <summary>
        /// -515 is the standard dispatch ID for a control's window-handle property. This value
        /// comes from the COM control and is separate from the Handle property AxHost inherits from
        /// Control.
        /// </summary>
        [DispId(-515), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false), ComAliasName("System.Int32")]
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
        /// bInvoking is a bool forwarded both ways. The wrapper applies no locking around the read
        /// or the write.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(25)]
        public virtual bool bInvoking
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bInvoking", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bInvoking;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bInvoking", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bInvoking = value;
            }
        }
        
        /// <summary>
        /// SharedPointer is carried as a plain int. The wrapper neither interprets nor marshals it
        /// beyond passing the number through.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(26)]
        public virtual int SharedPointer
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SharedPointer", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SharedPointer;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("SharedPointer", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SharedPointer = value;
            }
        }
        
        /// <summary>
        /// VisibleMmtty is a bool distinct from both CtlVisible and the inherited Visible. Setting
        /// one of the three does not touch the others from this side.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(27)]
        public virtual bool VisibleMmtty
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VisibleMmtty", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.VisibleMmtty;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("VisibleMmtty", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.VisibleMmtty = value;
            }
        }
        
        /// <summary>
        /// The properties from here through bNotifyFFT use dispatch IDs 1 to 8. Apart from
        /// DelayInvoke, which is an int, all of them are bool flags forwarded both ways.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(1)]
        public virtual bool bRemoveUselessMessage
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bRemoveUselessMessage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bRemoveUselessMessage;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bRemoveUselessMessage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bRemoveUselessMessage = value;
            }
        }
        
        /// <summary>
        /// bTranslateAllMessages only forwards the flag. The wrapper does not add or remove an
        /// OnTranslateMessage handler in response to it.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(2)]
        public virtual bool bTranslateAllMessages
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bTranslateAllMessages", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bTranslateAllMessages;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bTranslateAllMessages", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bTranslateAllMessages = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(3)]
        public virtual bool bInitialClose
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bInitialClose", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bInitialClose;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bInitialClose", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bInitialClose = value;
            }
        }
        
        /// <summary>
        /// DelayInvoke is the only int in this group, and any value, including zero or a negative
        /// number, is passed on unchanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(4)]
        public virtual int DelayInvoke
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DelayInvoke", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DelayInvoke;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("DelayInvoke", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DelayInvoke = value;
            }
        }
        
        /// <summary>
        /// bNotifyComChange is a bool forwarded without side effects in the wrapper. Setting it
        /// does not subscribe to OnComNameChanged.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(5)]
        public virtual bool bNotifyComChange
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bNotifyComChange", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bNotifyComChange;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bNotifyComChange", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bNotifyComChange = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(6)]
        public virtual bool bConfirmClose
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bConfirmClose", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bConfirmClose;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bConfirmClose", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bConfirmClose = value;
            }
        }
        
        /// <summary>
        /// bNotifyXY and bNotifyFFT only pass a bool to the control. The wrapper's event plumbing
        /// stays the same whatever they are set to, so handlers fire only if the control itself
        /// calls back.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(7)]
        public virtual bool bNotifyXY
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bNotifyXY", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bNotifyXY;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bNotifyXY", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bNotifyXY = value;
            }
        }
        
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(8)]
        public virtual bool bNotifyFFT
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bNotifyFFT", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.bNotifyFFT;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("bNotifyFFT", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.bNotifyFFT = value;
            }
        }
        
        /// <summary>
        /// Custom event accessors. MethodImplOptions.Synchronized makes each accessor lock on this
        /// instance, so two threads subscribing at once cannot both read the old delegate and lose
        /// a handler. Delegate.Combine appends, so adding the same handler twice makes it run
        /// twice.
        /// </summary>
        public event System.EventHandler OnConnected
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onConnected = ((System.EventHandler)(System.Delegate.Combine(this.onConnected, value)));
            }
            // Delegate.Remove takes out the last matching occurrence. Removing a handler that was
            // never added leaves the list unchanged, and removing the only remaining one sets the
            // field back to null.
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onConnected = ((System.EventHandler)(System.Delegate.Remove(this.onConnected, value)));
            }
        }
        
        /// <summary>
        /// Same locked Combine/Remove pattern as OnConnected, typed with the control's OnCharRcvd
        /// handler delegate. Handlers run only when RaiseOnOnCharRcvd is called.
        /// </summary>
        public event _DXMMREvents_OnCharRcvdEventHandler OnCharRcvd
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onCharRcvd = ((_DXMMREvents_OnCharRcvdEventHandler)(System.Delegate.Combine(this.onCharRcvd, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onCharRcvd = ((_DXMMREvents_OnCharRcvdEventHandler)(System.Delegate.Remove(this.onCharRcvd, value)));
            }
        }
        
        public event _DXMMREvents_OnPttEventEventHandler OnPttEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onPttEvent = ((_DXMMREvents_OnPttEventEventHandler)(System.Delegate.Combine(this.onPttEvent, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onPttEvent = ((_DXMMREvents_OnPttEventEventHandler)(System.Delegate.Remove(this.onPttEvent, value)));
            }
        }
        
        /// <summary>
        /// OnDisconnected uses a typed handler carrying a _DXMMREvents_OnDisconnectedEvent, unlike
        /// OnConnected, which uses a plain System.EventHandler with EventArgs.
        /// </summary>
        public event _DXMMREvents_OnDisconnectedEventHandler OnDisconnected
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onDisconnected = ((_DXMMREvents_OnDisconnectedEventHandler)(System.Delegate.Combine(this.onDisconnected, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onDisconnected = ((_DXMMREvents_OnDisconnectedEventHandler)(System.Delegate.Remove(this.onDisconnected, value)));
            }
        }
        
        public event _DXMMREvents_OnNotifyNMMREventHandler OnNotifyNMMR
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onNotifyNMMR = ((_DXMMREvents_OnNotifyNMMREventHandler)(System.Delegate.Combine(this.onNotifyNMMR, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotifyNMMR = ((_DXMMREvents_OnNotifyNMMREventHandler)(System.Delegate.Remove(this.onNotifyNMMR, value)));
            }
        }
        
        public event _DXMMREvents_OnNotchChangedEventHandler OnNotchChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onNotchChanged = ((_DXMMREvents_OnNotchChangedEventHandler)(System.Delegate.Combine(this.onNotchChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotchChanged = ((_DXMMREvents_OnNotchChangedEventHandler)(System.Delegate.Remove(this.onNotchChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnViewChangedEventHandler OnViewChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onViewChanged = ((_DXMMREvents_OnViewChangedEventHandler)(System.Delegate.Combine(this.onViewChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onViewChanged = ((_DXMMREvents_OnViewChangedEventHandler)(System.Delegate.Remove(this.onViewChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnSwitchChangedEventHandler OnSwitchChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onSwitchChanged = ((_DXMMREvents_OnSwitchChangedEventHandler)(System.Delegate.Combine(this.onSwitchChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onSwitchChanged = ((_DXMMREvents_OnSwitchChangedEventHandler)(System.Delegate.Remove(this.onSwitchChanged, value)));
            }
        }
        
        /// <summary>
        /// Each remaining event repeats the same accessor pattern with its own delegate type and
        /// backing field. Adding a new event therefore means adding a field, this accessor pair and
        /// a RaiseOn method together.
        /// </summary>
        public event _DXMMREvents_OnFreqChangedEventHandler OnFreqChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onFreqChanged = ((_DXMMREvents_OnFreqChangedEventHandler)(System.Delegate.Combine(this.onFreqChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onFreqChanged = ((_DXMMREvents_OnFreqChangedEventHandler)(System.Delegate.Remove(this.onFreqChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnBaudChangedEventHandler OnBaudChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onBaudChanged = ((_DXMMREvents_OnBaudChangedEventHandler)(System.Delegate.Combine(this.onBaudChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onBaudChanged = ((_DXMMREvents_OnBaudChangedEventHandler)(System.Delegate.Remove(this.onBaudChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnNotifyFFTEventHandler OnNotifyFFT
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onNotifyFFT = ((_DXMMREvents_OnNotifyFFTEventHandler)(System.Delegate.Combine(this.onNotifyFFT, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotifyFFT = ((_DXMMREvents_OnNotifyFFTEventHandler)(System.Delegate.Remove(this.onNotifyFFT, value)));
            }
        }
        
        public event _DXMMREvents_OnNotifyXYEventHandler OnNotifyXY
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onNotifyXY = ((_DXMMREvents_OnNotifyXYEventHandler)(System.Delegate.Combine(this.onNotifyXY, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onNotifyXY = ((_DXMMREvents_OnNotifyXYEventHandler)(System.Delegate.Remove(this.onNotifyXY, value)));
            }
        }
        
        public event _DXMMREvents_OnRadioFreqChangedEventHandler OnRadioFreqChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onRadioFreqChanged = ((_DXMMREvents_OnRadioFreqChangedEventHandler)(System.Delegate.Combine(this.onRadioFreqChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onRadioFreqChanged = ((_DXMMREvents_OnRadioFreqChangedEventHandler)(System.Delegate.Remove(this.onRadioFreqChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnRadioNameChangedEventHandler OnRadioNameChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onRadioNameChanged = ((_DXMMREvents_OnRadioNameChangedEventHandler)(System.Delegate.Combine(this.onRadioNameChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onRadioNameChanged = ((_DXMMREvents_OnRadioNameChangedEventHandler)(System.Delegate.Remove(this.onRadioNameChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnComNameChangedEventHandler OnComNameChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onComNameChanged = ((_DXMMREvents_OnComNameChangedEventHandler)(System.Delegate.Combine(this.onComNameChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onComNameChanged = ((_DXMMREvents_OnComNameChangedEventHandler)(System.Delegate.Remove(this.onComNameChanged, value)));
            }
        }
        
        public event _DXMMREvents_OnFigChangedEventHandler OnFigChanged
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onFigChanged = ((_DXMMREvents_OnFigChangedEventHandler)(System.Delegate.Combine(this.onFigChanged, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onFigChanged = ((_DXMMREvents_OnFigChangedEventHandler)(System.Delegate.Remove(this.onFigChanged, value)));
            }
        }
        
        /// <summary>
        /// OnTranslateMessage is the last event. Its backing field, like the others, is read only
        /// by its RaiseOn method.
        /// </summary>
        public event _DXMMREvents_OnTranslateMessageEventHandler OnTranslateMessage
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onTranslateMessage = ((_DXMMREvents_OnTranslateMessageEventHandler)(System.Delegate.Combine(this.onTranslateMessage, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onTranslateMessage = ((_DXMMREvents_OnTranslateMessageEventHandler)(System.Delegate.Remove(this.onTranslateMessage, value)));
            }
        }
        
        /// <summary>
        /// pNMMR is passed by reference, so the control writes its result directly into the
        /// caller's variable. The method returns nothing, and a failure shows only as an exception.
        /// </summary>
        public virtual void ReadNMMR(ref int pNMMR)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadNMMR", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.ReadNMMR(ref pNMMR);
        }
        
        /// <summary>
        /// Both ints are passed as given, and the control's bool result is returned unchanged. The
        /// wrapper neither retries nor throws when the result is false.
        /// </summary>
        public virtual bool PostMmttyMessage(int wParam, int lParam)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PostMmttyMessage", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool e = this.ocx.PostMmttyMessage(wParam, lParam);
            return e;
        }
        
        /// <summary>
        /// codeswitch is forwarded without validation, so an out-of-range code is left for the
        /// control to reject through its bool result.
        /// </summary>
        public virtual bool SetMmttySwitch(int codeswitch)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetMmttySwitch", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool e = this.ocx.SetMmttySwitch(codeswitch);
            return e;
        }
        
        /// <summary>
        /// codeview, like codeswitch, is not checked here. The bool returned is whatever the
        /// control reports.
        /// </summary>
        public virtual bool SetMmttyView(int codeview)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetMmttyView", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool e = this.ocx.SetMmttyView(codeview);
            return e;
        }
        
        /// <summary>
        /// Takes a short rather than the bool used by the PTT property. The value reaches the
        /// control unchanged.
        /// </summary>
        public virtual bool SetMmttyPTT(short pTT)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetMmttyPTT", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool e = this.ocx.SetMmttyPTT(pTT);
            return e;
        }
        
        /// <summary>
        /// The character is passed as a 16-bit short, so a caller holding a char must cast it
        /// first. The bool result comes straight from the control.
        /// </summary>
        public virtual bool SendChar(short bChar)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SendChar", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool e = this.ocx.SendChar(bChar);
            return e;
        }
        
        /// <summary>
        /// The whole string is forwarded in a single call, and any splitting or buffering is left
        /// to the control.
        /// </summary>
        public virtual bool SendString(string pStr)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SendString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool e = this.ocx.SendString(pStr);
            return e;
        }
        
        /// <summary>
        /// get_Profiles and set_Profiles together stand for an indexed property on the control,
        /// which C# can only express as a pair of methods outside an indexer. nIndex is a short and
        /// is not range-checked.
        /// </summary>
        public virtual string get_Profiles(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_Profiles", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            string e = this.ocx.get_Profiles(nIndex);
            return e;
        }
        
        /// <summary>
        /// Writes param0 at position nIndex. Like the getter, it accepts any short index and any
        /// string, including null.
        /// </summary>
        public virtual void set_Profiles(short nIndex, string param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_Profiles", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_Profiles(nIndex, param0);
        }
        
        /// <summary>
        /// Builds the inbound event path, and the multicaster must exist before
        /// ConnectionPointCookie connects it to the control's _DXMMREvents connection point. Any
        /// exception is swallowed, for example when the control offers no such connection point. In
        /// that case calls to the control still work, but no events arrive and cookie stays null.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxXMMREventMulticaster(this);
                // Passing typeof(_DXMMREvents) selects which connection point the sink attaches
                // to. The multicaster has to implement that interface for the connection to
                // succeed.
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(XMMTLib._DXMMREvents));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// Disconnect ends the subscription, so the control stops calling the multicaster. The
        /// empty catch also absorbs the NullReferenceException raised when CreateSink never
        /// assigned cookie.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// AxHost calls this so the wrapper can take the typed interface. GetOcx returns the
        /// underlying object, and if it does not implement _DXMMR the cast throws. That exception
        /// is swallowed, ocx stays null, and every later member throws InvalidActiveXStateException
        /// instead.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((XMMTLib._DXMMR)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }
        
        /// <summary>
        /// The RaiseOn methods are internal, so code in this assembly can fire the public events
        /// without reaching the private fields. Each one does nothing when its field is null.
        /// Otherwise it calls every subscriber synchronously, in subscription order, on the calling
        /// thread. An exception from one handler stops the rest and propagates to the caller.
        /// </summary>
        internal void RaiseOnOnConnected(object sender, System.EventArgs e)
        {
            if ((this.onConnected != null))
            {
                this.onConnected(sender, e);
            }
        }
        
        /// <summary>
        /// The event argument object is handed to subscribers unchanged, so every handler sees the
        /// same instance.
        /// </summary>
        internal void RaiseOnOnCharRcvd(object sender, _DXMMREvents_OnCharRcvdEvent e)
        {
            if ((this.onCharRcvd != null))
            {
                this.onCharRcvd(sender, e);
            }
        }
        
        internal void RaiseOnOnPttEvent(object sender, _DXMMREvents_OnPttEventEvent e)
        {
            if ((this.onPttEvent != null))
            {
                this.onPttEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Forwards sender and the disconnect argument as received. Nothing in the wrapper changes
        /// ocx or the sink when this event fires.
        /// </summary>
        internal void RaiseOnOnDisconnected(object sender, _DXMMREvents_OnDisconnectedEvent e)
        {
            if ((this.onDisconnected != null))
            {
                this.onDisconnected(sender, e);
            }
        }
        
        internal void RaiseOnOnNotifyNMMR(object sender, _DXMMREvents_OnNotifyNMMREvent e)
        {
            if ((this.onNotifyNMMR != null))
            {
                this.onNotifyNMMR(sender, e);
            }
        }
        
        internal void RaiseOnOnNotchChanged(object sender, _DXMMREvents_OnNotchChangedEvent e)
        {
            if ((this.onNotchChanged != null))
            {
                this.onNotchChanged(sender, e);
            }
        }
        
        /// <summary>
        /// Raising this does not change anything in the wrapper. Handlers that react to a view
        /// change must call SetMmttyView or read properties themselves.
        /// </summary>
        internal void RaiseOnOnViewChanged(object sender, _DXMMREvents_OnViewChangedEvent e)
        {
            if ((this.onViewChanged != null))
            {
                this.onViewChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnSwitchChanged(object sender, _DXMMREvents_OnSwitchChangedEvent e)
        {
            if ((this.onSwitchChanged != null))
            {
                this.onSwitchChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnFreqChanged(object sender, _DXMMREvents_OnFreqChangedEvent e)
        {
            if ((this.onFreqChanged != null))
            {
                this.onFreqChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnBaudChanged(object sender, _DXMMREvents_OnBaudChangedEvent e)
        {
            if ((this.onBaudChanged != null))
            {
                this.onBaudChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnNotifyFFT(object sender, _DXMMREvents_OnNotifyFFTEvent e)
        {
            if ((this.onNotifyFFT != null))
            {
                this.onNotifyFFT(sender, e);
            }
        }
        
        internal void RaiseOnOnNotifyXY(object sender, _DXMMREvents_OnNotifyXYEvent e)
        {
            if ((this.onNotifyXY != null))
            {
                this.onNotifyXY(sender, e);
            }
        }
        
        /// <summary>
        /// Like the other RaiseOn methods, it passes the sender it was given instead of
        /// substituting this wrapper.
        /// </summary>
        internal void RaiseOnOnRadioFreqChanged(object sender, _DXMMREvents_OnRadioFreqChangedEvent e)
        {
            if ((this.onRadioFreqChanged != null))
            {
                this.onRadioFreqChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnRadioNameChanged(object sender, _DXMMREvents_OnRadioNameChangedEvent e)
        {
            if ((this.onRadioNameChanged != null))
            {
                this.onRadioNameChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnComNameChanged(object sender, _DXMMREvents_OnComNameChangedEvent e)
        {
            if ((this.onComNameChanged != null))
            {
                this.onComNameChanged(sender, e);
            }
        }
        
        internal void RaiseOnOnFigChanged(object sender, _DXMMREvents_OnFigChangedEvent e)
        {
            if ((this.onFigChanged != null))
            {
                this.onFigChanged(sender, e);
            }
        }
        
        /// <summary>
        /// Last of the RaiseOn methods. With no subscriber the call returns without effect.
        /// </summary>
        internal void RaiseOnOnTranslateMessage(object sender, _DXMMREvents_OnTranslateMessageEvent e)
        {
            if ((this.onTranslateMessage != null))
            {
                this.onTranslateMessage(sender, e);
            }
        }
    }
}
