/*
 * Receives the COM control's callbacks on the _DXMMTEvents interface and turns each one into a
 * .NET event on the owning AxXMMT. Each callback packs its arguments into the matching argument
 * object and passes it, with the parent as sender, to the parent's RaiseOn method. For the three
 * callbacks with ref arguments, the possibly changed field is copied back after the handlers
 * return, so handlers can change the value handed back to the control.
 */
using System.Runtime.InteropServices;

namespace AxXMMTLib
{
    /// <summary>
    /// ClassInterfaceType.None means COM sees only the implemented _DXMMTEvents interface, not an
    /// interface built from this class's public members.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxXMMTEventMulticaster : global::XMMTLib._DXMMTEvents
    {
        /// <summary>
        /// The owning control, set once in the constructor. It is both the target of every RaiseOn
        /// call and the sender that handlers see.
        /// </summary>
        AxXMMT parent;

        public AxXMMTEventMulticaster(AxXMMT parent)
        {
            this.parent = parent;
        }

        public virtual void OnPttEvent(short nIndex, short btx)
        {
            _DXMMTEvents_OnPttEventEvent e = new _DXMMTEvents_OnPttEventEvent(nIndex, btx);
            parent.RaiseOnOnPttEvent(parent, e);
        }
        public virtual void OnBusyEvent(short nIndex, short bBusy)
        {
            _DXMMTEvents_OnBusyEventEvent e = new _DXMMTEvents_OnBusyEventEvent(nIndex, bBusy);
            parent.RaiseOnOnBusyEvent(parent, e);
        }
        public virtual void OnDisconnected(short nIndex)
        {
            _DXMMTEvents_OnDisconnectedEvent e = new _DXMMTEvents_OnDisconnectedEvent(nIndex);
            parent.RaiseOnOnDisconnected(parent, e);
        }
        public virtual void OnCharRcvd(short nIndex, short bChar)
        {
            _DXMMTEvents_OnCharRcvdEvent e = new _DXMMTEvents_OnCharRcvdEvent(nIndex, bChar);
            parent.RaiseOnOnCharRcvd(parent, e);
        }
        public virtual void OnConnected(short nIndex)
        {
            _DXMMTEvents_OnConnectedEvent e = new _DXMMTEvents_OnConnectedEvent(nIndex);
            parent.RaiseOnOnConnected(parent, e);
        }
        public virtual void OnMessageResult(short nIndex, int wParam, int lParam, int lResult)
        {
            _DXMMTEvents_OnMessageResultEvent e = new _DXMMTEvents_OnMessageResultEvent(nIndex, wParam, lParam, lResult);
            parent.RaiseOnOnMessageResult(parent, e);
        }
        /// <summary>
        /// The copy-back after the raise lets a handler's write to e.pNMMT reach the COM caller.
        /// With no handlers, the original value is written back unchanged.
        /// </summary>
        public virtual void OnNotifyNMMT(short nIndex, ref int pNMMT)
        {
            _DXMMTEvents_OnNotifyNMMTEvent e = new _DXMMTEvents_OnNotifyNMMTEvent(nIndex, pNMMT);
            parent.RaiseOnOnNotifyNMMT(parent, e);
            pNMMT = e.pNMMT;
        }
        public virtual void OnNotifyXY(short nIndex, ref int pXY)
        {
            _DXMMTEvents_OnNotifyXYEvent e = new _DXMMTEvents_OnNotifyXYEvent(nIndex, pXY);
            parent.RaiseOnOnNotifyXY(parent, e);
            pXY = e.pXY;
        }
        /// <summary>
        /// Only pFFT is ref. size and sampfreq are copied into the event object, but any changes
        /// made to them are not returned.
        /// </summary>
        public virtual void OnNotifyFFT(short nIndex, ref short pFFT, short size, short sampfreq)
        {
            _DXMMTEvents_OnNotifyFFTEvent e = new _DXMMTEvents_OnNotifyFFTEvent(nIndex, pFFT, size, sampfreq);
            parent.RaiseOnOnNotifyFFT(parent, e);
            pFFT = e.pFFT;
        }
        /// <summary>
        /// pStr is passed by value, so unlike the ref callbacks nothing is copied back.
        /// </summary>
        public virtual void OnGetProfileName(short nIndex, short nProfile, string pStr)
        {
            _DXMMTEvents_OnGetProfileNameEvent e = new _DXMMTEvents_OnGetProfileNameEvent(nIndex, nProfile, pStr);
            parent.RaiseOnOnGetProfileName(parent, e);
        }
    }
}
