/*
 * Argument classes for the control's events: one plain class per callback, each with public fields
 * named after the COM parameters and a constructor that copies them in. None of them derives from
 * EventArgs. The fields are writable, and for the OnNotifyNMMT, OnNotifyXY and OnNotifyFFT
 * arguments the multicaster reads pNMMT, pXY or pFFT back after the handlers run, so a write there
 * changes the value the control receives.
 */
namespace AxXMMTLib
{
    
    
    /// <summary>
    /// nIndex appears in every argument class and is set directly from the callback; nothing in
    /// these classes interprets it.
    /// </summary>
    public class _DXMMTEvents_OnPttEventEvent
    {
        public short nIndex;
        
        public short btx;
        
        public _DXMMTEvents_OnPttEventEvent(short nIndex, short btx)
        {
            this.nIndex = nIndex;
            this.btx = btx;
        }
    }
    public class _DXMMTEvents_OnBusyEventEvent
    {
        public short nIndex;

        public short bBusy;

        public _DXMMTEvents_OnBusyEventEvent(short nIndex, short bBusy)
        {
            this.nIndex = nIndex;
            this.bBusy = bBusy;
        }
    }
    public class _DXMMTEvents_OnDisconnectedEvent
    {
        public short nIndex;
        
        public _DXMMTEvents_OnDisconnectedEvent(short nIndex)
        {
            this.nIndex = nIndex;
        }
    }

    public class _DXMMTEvents_OnCharRcvdEvent
    {
        public short nIndex;
        
        public short bChar;
        
        public _DXMMTEvents_OnCharRcvdEvent(short nIndex, short bChar)
        {
            this.nIndex = nIndex;
            this.bChar = bChar;
        }
    }

    public class _DXMMTEvents_OnConnectedEvent
    {
        public short nIndex;
        
        public _DXMMTEvents_OnConnectedEvent(short nIndex)
        {
            this.nIndex = nIndex;
        }
    }
    /// <summary>
    /// All four values are copied in once and never read back by the multicaster.
    /// </summary>
    public class _DXMMTEvents_OnMessageResultEvent
    {
        public short nIndex;

        public int wParam;

        public int lParam;

        public int lResult;

        public _DXMMTEvents_OnMessageResultEvent(short nIndex, int wParam, int lParam, int lResult)
        {
            this.nIndex = nIndex;
            this.wParam = wParam;
            this.lParam = lParam;
            this.lResult = lResult;
        }
    }

    /// <summary>
    /// pNMMT is a field whose value after the handlers run is returned to the control, so a handler
    /// that assigns it changes the callback's result.
    /// </summary>
    public class _DXMMTEvents_OnNotifyNMMTEvent
    {
        public short nIndex;
        
        public int pNMMT;
        
        public _DXMMTEvents_OnNotifyNMMTEvent(short nIndex, int pNMMT)
        {
            this.nIndex = nIndex;
            this.pNMMT = pNMMT;
        }
    }

    public class _DXMMTEvents_OnNotifyXYEvent
    {
        public short nIndex;
        
        public int pXY;
        
        public _DXMMTEvents_OnNotifyXYEvent(short nIndex, int pXY)
        {
            this.nIndex = nIndex;
            this.pXY = pXY;
        }
    }

    /// <summary>
    /// pFFT holds a single short copied from the ref argument, not an array. Of the four fields,
    /// only pFFT is read back.
    /// </summary>
    public class _DXMMTEvents_OnNotifyFFTEvent
    {
        public short nIndex;

        public short pFFT;

        public short size;

        public short sampfreq;

        public _DXMMTEvents_OnNotifyFFTEvent(short nIndex, short pFFT, short size, short sampfreq)
        {
            this.nIndex = nIndex;
            this.pFFT = pFFT;
            this.size = size;
            this.sampfreq = sampfreq;
        }
    }

    /// <summary>
    /// Handlers may change pStr, but nothing reads it afterwards, so the change stays on this side.
    /// </summary>
    public class _DXMMTEvents_OnGetProfileNameEvent
    {
        public short nIndex;
        
        public short nProfile;
        
        public string pStr;
        
        public _DXMMTEvents_OnGetProfileNameEvent(short nIndex, short nProfile, string pStr)
        {
            this.nIndex = nIndex;
            this.nProfile = nProfile;
            this.pStr = pStr;
        }
    }
}
