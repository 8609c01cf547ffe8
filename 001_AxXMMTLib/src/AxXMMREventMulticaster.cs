using System.Runtime.InteropServices;

namespace AxXMMTLib
{
    [ClassInterface(ClassInterfaceType.None)]
    public class AxXMMREventMulticaster : global::XMMTLib._DXMMREvents
    {
        AxXMMR parent;

        public AxXMMREventMulticaster(AxXMMR parent)
        {
            this.parent = parent;
        }

        public virtual void OnConnected()
        {
            parent.RaiseOnOnConnected(parent, new System.EventArgs());
        }
        public virtual void OnCharRcvd(short bChar)
        {
            _DXMMREvents_OnCharRcvdEvent e = new _DXMMREvents_OnCharRcvdEvent(bChar);
            parent.RaiseOnOnCharRcvd(parent, e);
        }
        public virtual void OnPttEvent(short bTX)
        {
            _DXMMREvents_OnPttEventEvent e = new _DXMMREvents_OnPttEventEvent(bTX);
            parent.RaiseOnOnPttEvent(parent, e);
        }
        public virtual void OnDisconnected(short nCode)
        {
            _DXMMREvents_OnDisconnectedEvent e = new _DXMMREvents_OnDisconnectedEvent(nCode);
            parent.RaiseOnOnDisconnected(parent, e);
        }
        public virtual void OnNotifyNMMR(ref int pNMMR)
        {
            _DXMMREvents_OnNotifyNMMREvent e = new _DXMMREvents_OnNotifyNMMREvent(pNMMR);
            parent.RaiseOnOnNotifyNMMR(parent, e);
            pNMMR = e.pNMMR;
        }
        public virtual void OnNotchChanged(short nFreq)
        {
            _DXMMREvents_OnNotchChangedEvent e = new _DXMMREvents_OnNotchChangedEvent(nFreq);
            parent.RaiseOnOnNotchChanged(parent, e);
        }
        public virtual void OnViewChanged(int codeview)
        {
            _DXMMREvents_OnViewChangedEvent e = new _DXMMREvents_OnViewChangedEvent(codeview);
            parent.RaiseOnOnViewChanged(parent, e);
        }
        public virtual void OnSwitchChanged(int codeswitch)
        {
            _DXMMREvents_OnSwitchChangedEvent e = new _DXMMREvents_OnSwitchChangedEvent(codeswitch);
            parent.RaiseOnOnSwitchChanged(parent, e);
        }
        public virtual void OnFreqChanged(short markfreq, short spacefreq)
        {
            _DXMMREvents_OnFreqChangedEvent e = new _DXMMREvents_OnFreqChangedEvent(markfreq, spacefreq);
            parent.RaiseOnOnFreqChanged(parent, e);
        }
        public virtual void OnBaudChanged(double baud)
        {
            _DXMMREvents_OnBaudChangedEvent e = new _DXMMREvents_OnBaudChangedEvent(baud);
            parent.RaiseOnOnBaudChanged(parent, e);
        }
        public virtual void OnNotifyFFT(ref short pFFT, short size, short sampfreq)
        {
            _DXMMREvents_OnNotifyFFTEvent e = new _DXMMREvents_OnNotifyFFTEvent(pFFT, size, sampfreq);
            parent.RaiseOnOnNotifyFFT(parent, e);
            pFFT = e.pFFT;
        }
        public virtual void OnNotifyXY(ref int pXY)
        {
            _DXMMREvents_OnNotifyXYEvent e = new _DXMMREvents_OnNotifyXYEvent(pXY);
            parent.RaiseOnOnNotifyXY(parent, e);
            pXY = e.pXY;
        }
        public virtual void OnRadioFreqChanged(string pStr)
        {
            _DXMMREvents_OnRadioFreqChangedEvent e = new _DXMMREvents_OnRadioFreqChangedEvent(pStr);
            parent.RaiseOnOnRadioFreqChanged(parent, e);
        }
        public virtual void OnRadioNameChanged(string pStr)
        {
            _DXMMREvents_OnRadioNameChangedEvent e = new _DXMMREvents_OnRadioNameChangedEvent(pStr);
            parent.RaiseOnOnRadioNameChanged(parent, e);
        }
        public virtual void OnComNameChanged(string pStr)
        {
            _DXMMREvents_OnComNameChangedEvent e = new _DXMMREvents_OnComNameChangedEvent(pStr);
            parent.RaiseOnOnComNameChanged(parent, e);
        }
        public virtual void OnFigChanged(short bFig)
        {
            _DXMMREvents_OnFigChangedEvent e = new _DXMMREvents_OnFigChangedEvent(bFig);
            parent.RaiseOnOnFigChanged(parent, e);
        }
        public virtual void OnTranslateMessage(int wParam, int lParam, ref bool fTranslated)
        {
            _DXMMREvents_OnTranslateMessageEvent e = new _DXMMREvents_OnTranslateMessageEvent(wParam, lParam, fTranslated);
            parent.RaiseOnOnTranslateMessage(parent, e);
            fTranslated = e.fTranslated;
        }
    }
}
