// Stands in for the interop of MMTTY's XMMT ActiveX type library (XMMTLib): only the interfaces that
// 001_AxXMMTLib wraps, with the members it calls. The engine is a host program; nothing runs here.
namespace XMMTLib
{
    public interface _DXMMR
    {
        bool bActive { get; set; }
        string InvokeCommand { get; set; }
        int TxBufLen { get; set; }
        string ComName { get; set; }
        string Title { get; set; }
        string RadioName { get; set; }
        int smpFreq { get; set; }
        int smpFFT { get; set; }
        string verMMTTY { get; set; }
        int LostSound { get; set; }
        int OverFlow { get; set; }
        int ErrorClock { get; set; }
        int smpDemFreq { get; set; }
        bool PTT { get; set; }
        bool Visible { get; set; }
        int hWndMmtty { get; set; }
        int hwnd { get; set; }
        bool bInvoking { get; set; }
        int SharedPointer { get; set; }
        bool VisibleMmtty { get; set; }
        bool bRemoveUselessMessage { get; set; }
        bool bTranslateAllMessages { get; set; }
        bool bInitialClose { get; set; }
        int DelayInvoke { get; set; }
        bool bNotifyComChange { get; set; }
        bool bConfirmClose { get; set; }
        bool bNotifyXY { get; set; }
        bool bNotifyFFT { get; set; }
        void ReadNMMR(ref int pNMMR);
        bool PostMmttyMessage(int wParam, int lParam);
        bool SetMmttySwitch(int codeswitch);
        bool SetMmttyView(int codeview);
        bool SetMmttyPTT(short pTT);
        bool SendChar(short bChar);
        bool SendString(string pStr);
        string get_Profiles(short nIndex);
        void set_Profiles(short nIndex, string param0);
    }

    public interface _DXMMREvents
    {
        void OnConnected();
        void OnCharRcvd(short bChar);
        void OnPttEvent(short bTX);
        void OnDisconnected(short nCode);
        void OnNotifyNMMR(ref int pNMMR);
        void OnNotchChanged(short nFreq);
        void OnViewChanged(int codeview);
        void OnSwitchChanged(int codeswitch);
        void OnFreqChanged(short markfreq, short spacefreq);
        void OnBaudChanged(double baud);
        void OnNotifyFFT(ref short pFFT, short size, short sampfreq);
        void OnNotifyXY(ref int pXY);
        void OnRadioFreqChanged(string pStr);
        void OnRadioNameChanged(string pStr);
        void OnComNameChanged(string pStr);
        void OnFigChanged(short bFig);
        void OnTranslateMessage(int wParam, int lParam, ref bool fTranslated);
    }

    public interface _DXMMT
    {
        short wPortTcp { get; set; }
        bool bActive { get; set; }
        short wMaxCount { get; set; }
        short wCount { get; set; }
        string HostName { get; set; }
        bool bFftConversion { get; set; }
        bool Listen();
        bool SendChar(short nIndex, short bChar);
        bool SendCode(short nIndex, short bCode);
        void SetBusy(short nIndex, short bBusy);
        bool SendMmttyMessage(short nIndex, int wParam, int lParam);
        bool PostMmttyMessage(short nIndex, int wParam, int lParam);
        bool WriteMmttyTxw(short nIndex, string pStr);
        bool SetNotify(short nIndex, short bNotify);
        bool IsConnected(short nIndex);
        void Disconnect(short nIndex);
        bool IsBusy(short nIndex);
        bool SendString(short nIndex, string pStr, short nLen);
        string GetAddress(short nIndex);
        bool PostMmttyMessageAsString(short nIndex, int wParam, string pStr);
    }

    public interface _DXMMTEvents
    {
        void OnPttEvent(short nIndex, short btx);
        void OnBusyEvent(short nIndex, short bBusy);
        void OnDisconnected(short nIndex);
        void OnCharRcvd(short nIndex, short bChar);
        void OnConnected(short nIndex);
        void OnMessageResult(short nIndex, int wParam, int lParam, int lResult);
        void OnNotifyNMMT(short nIndex, ref int pNMMT);
        void OnNotifyXY(short nIndex, ref int pXY);
        void OnNotifyFFT(short nIndex, ref short pFFT, short size, short sampfreq);
        void OnGetProfileName(short nIndex, short nProfile, string pStr);
    }

    public interface _DXMMBtn
    {
        string Caption { get; set; }
        uint TextColor { get; set; }
        bool Enabled { get; set; }
        bool State { get; set; }
        bool Toggled { get; set; }
        uint FaceColor { get; set; }
        stdole.StdFont Font { get; set; }
        bool Visible { get; set; }
        int hwnd { get; set; }
    }

    public interface _DXMMBtnEvents
    {
        void OnLButtonClick();
        void OnRButtonClick();
        void DblClick();
    }

    public interface _DXMMLvl
    {
        uint OnColor { get; set; }
        uint OffColor { get; set; }
        uint BackColor { get; set; }
        uint LineColor { get; set; }
        short BorderStyle { get; set; }
        bool Visible { get; set; }
        int hwnd { get; set; }
        void Draw(short sig, short sq);
        void DrawByNMMT(ref int pNMMT);
        void DrawByNMMR(ref int pNMMR);
        void Clear();
    }

    public interface _DXMMLvlEvents
    {
        void OnLMouseDown(short level);
        void OnLMouseUp(short level);
        void OnLMouseMove(short level);
        void OnRMouseDown(short level);
        void OnRMouseUp(short level);
        void OnRMouseMove(short level);
    }

    public interface _DXMMWater
    {
        uint BackColor { get; set; }
        uint SpectramColor { get; set; }
        short BaseFreq { get; set; }
        short WidthFreq { get; set; }
        short BorderStyle { get; set; }
        bool Visible { get; set; }
        int hwnd { get; set; }
        void Draw(ref short pFFT, short size, short sampfreq);
        void Clear();
    }

    public interface _DXMMWaterEvents
    {
        void OnLMouseDown(short freq);
        void OnLMouseUp(short freq);
        void OnLMouseMove(short freq);
        void OnRMouseDown(short freq);
        void OnRMouseMove(short freq);
        void OnRMouseUp(short freq);
    }

    public interface _DXMMXY
    {
        uint BackColor { get; set; }
        uint Color { get; set; }
        bool HighQuality { get; set; }
        short DemSampleFreq { get; set; }
        bool Invert { get; set; }
        short BorderStyle { get; set; }
        bool Visible { get; set; }
        int hwnd { get; set; }
        void Draw(ref int pXY);
        void Clear();
    }

    public interface _DXMMXYEvents
    {
        void OnLButtonClick(short x, short y);
        void OnRButtonClick(short x, short y);
    }
}
