namespace AxXMMTLib
{
    public delegate void _DXMMREvents_OnCharRcvdEventHandler(object sender, _DXMMREvents_OnCharRcvdEvent e);

    public class _DXMMREvents_OnCharRcvdEvent
    {
        public short bChar;

        public _DXMMREvents_OnCharRcvdEvent(short bChar)
        {
            this.bChar = bChar;
        }
    }

    public delegate void _DXMMREvents_OnPttEventEventHandler(object sender, _DXMMREvents_OnPttEventEvent e);

    public class _DXMMREvents_OnPttEventEvent
    {
        public short bTX;

        public _DXMMREvents_OnPttEventEvent(short bTX)
        {
            this.bTX = bTX;
        }
    }

    public delegate void _DXMMREvents_OnDisconnectedEventHandler(object sender, _DXMMREvents_OnDisconnectedEvent e);

    public class _DXMMREvents_OnDisconnectedEvent
    {
        public short nCode;

        public _DXMMREvents_OnDisconnectedEvent(short nCode)
        {
            this.nCode = nCode;
        }
    }

    public delegate void _DXMMREvents_OnNotifyNMMREventHandler(object sender, _DXMMREvents_OnNotifyNMMREvent e);

    public class _DXMMREvents_OnNotifyNMMREvent
    {
        public int pNMMR;

        public _DXMMREvents_OnNotifyNMMREvent(int pNMMR)
        {
            this.pNMMR = pNMMR;
        }
    }

    public delegate void _DXMMREvents_OnNotchChangedEventHandler(object sender, _DXMMREvents_OnNotchChangedEvent e);

    public class _DXMMREvents_OnNotchChangedEvent
    {
        public short nFreq;

        public _DXMMREvents_OnNotchChangedEvent(short nFreq)
        {
            this.nFreq = nFreq;
        }
    }

    public delegate void _DXMMREvents_OnViewChangedEventHandler(object sender, _DXMMREvents_OnViewChangedEvent e);

    public class _DXMMREvents_OnViewChangedEvent
    {
        public int codeview;

        public _DXMMREvents_OnViewChangedEvent(int codeview)
        {
            this.codeview = codeview;
        }
    }

    public delegate void _DXMMREvents_OnSwitchChangedEventHandler(object sender, _DXMMREvents_OnSwitchChangedEvent e);

    public class _DXMMREvents_OnSwitchChangedEvent
    {
        public int codeswitch;

        public _DXMMREvents_OnSwitchChangedEvent(int codeswitch)
        {
            this.codeswitch = codeswitch;
        }
    }

    public delegate void _DXMMREvents_OnFreqChangedEventHandler(object sender, _DXMMREvents_OnFreqChangedEvent e);

    public class _DXMMREvents_OnFreqChangedEvent
    {
        public short markfreq;
        public short spacefreq;

        public _DXMMREvents_OnFreqChangedEvent(short markfreq, short spacefreq)
        {
            this.markfreq = markfreq;
            this.spacefreq = spacefreq;
        }
    }

    public delegate void _DXMMREvents_OnBaudChangedEventHandler(object sender, _DXMMREvents_OnBaudChangedEvent e);

    public class _DXMMREvents_OnBaudChangedEvent
    {
        public double baud;

        public _DXMMREvents_OnBaudChangedEvent(double baud)
        {
            this.baud = baud;
        }
    }

    public delegate void _DXMMREvents_OnNotifyFFTEventHandler(object sender, _DXMMREvents_OnNotifyFFTEvent e);

    public class _DXMMREvents_OnNotifyFFTEvent
    {
        public short pFFT;
        public short size;
        public short sampfreq;

        public _DXMMREvents_OnNotifyFFTEvent(short pFFT, short size, short sampfreq)
        {
            this.pFFT = pFFT;
            this.size = size;
            this.sampfreq = sampfreq;
        }
    }

    public delegate void _DXMMREvents_OnNotifyXYEventHandler(object sender, _DXMMREvents_OnNotifyXYEvent e);

    public class _DXMMREvents_OnNotifyXYEvent
    {
        public int pXY;

        public _DXMMREvents_OnNotifyXYEvent(int pXY)
        {
            this.pXY = pXY;
        }
    }

    public delegate void _DXMMREvents_OnRadioFreqChangedEventHandler(object sender, _DXMMREvents_OnRadioFreqChangedEvent e);

    public class _DXMMREvents_OnRadioFreqChangedEvent
    {
        public string pStr;

        public _DXMMREvents_OnRadioFreqChangedEvent(string pStr)
        {
            this.pStr = pStr;
        }
    }

    public delegate void _DXMMREvents_OnRadioNameChangedEventHandler(object sender, _DXMMREvents_OnRadioNameChangedEvent e);

    public class _DXMMREvents_OnRadioNameChangedEvent
    {
        public string pStr;

        public _DXMMREvents_OnRadioNameChangedEvent(string pStr)
        {
            this.pStr = pStr;
        }
    }

    public delegate void _DXMMREvents_OnComNameChangedEventHandler(object sender, _DXMMREvents_OnComNameChangedEvent e);

    public class _DXMMREvents_OnComNameChangedEvent
    {
        public string pStr;

        public _DXMMREvents_OnComNameChangedEvent(string pStr)
        {
            this.pStr = pStr;
        }
    }

    public delegate void _DXMMREvents_OnFigChangedEventHandler(object sender, _DXMMREvents_OnFigChangedEvent e);

    public class _DXMMREvents_OnFigChangedEvent
    {
        public short bFig;

        public _DXMMREvents_OnFigChangedEvent(short bFig)
        {
            this.bFig = bFig;
        }
    }

    public delegate void _DXMMREvents_OnTranslateMessageEventHandler(object sender, _DXMMREvents_OnTranslateMessageEvent e);

    public class _DXMMREvents_OnTranslateMessageEvent
    {
        public int wParam;
        public int lParam;
        public bool fTranslated;

        public _DXMMREvents_OnTranslateMessageEvent(int wParam, int lParam, bool fTranslated)
        {
            this.wParam = wParam;
            this.lParam = lParam;
            this.fTranslated = fTranslated;
        }
    }
}
