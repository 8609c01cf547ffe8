namespace AxXMMTLib
{
    public delegate void _DXMMTEvents_OnPttEventEventHandler(object sender, _DXMMTEvents_OnPttEventEvent e);
    public delegate void _DXMMTEvents_OnBusyEventEventHandler(object sender, _DXMMTEvents_OnBusyEventEvent e);
    public delegate void _DXMMTEvents_OnDisconnectedEventHandler(object sender, _DXMMTEvents_OnDisconnectedEvent e);
    public delegate void _DXMMTEvents_OnCharRcvdEventHandler(object sender, _DXMMTEvents_OnCharRcvdEvent e);
    public delegate void _DXMMTEvents_OnConnectedEventHandler(object sender, _DXMMTEvents_OnConnectedEvent e);
    public delegate void _DXMMTEvents_OnMessageResultEventHandler(object sender, _DXMMTEvents_OnMessageResultEvent e);
    public delegate void _DXMMTEvents_OnNotifyNMMTEventHandler(object sender, _DXMMTEvents_OnNotifyNMMTEvent e);
    public delegate void _DXMMTEvents_OnNotifyXYEventHandler(object sender, _DXMMTEvents_OnNotifyXYEvent e);
    public delegate void _DXMMTEvents_OnNotifyFFTEventHandler(object sender, _DXMMTEvents_OnNotifyFFTEvent e);
    public delegate void _DXMMTEvents_OnGetProfileNameEventHandler(object sender, _DXMMTEvents_OnGetProfileNameEvent e);

    public delegate void _DXMMWaterEvents_OnLMouseDownEventHandler(object sender, _DXMMWaterEvents_OnLMouseDownEvent e);
    public delegate void _DXMMWaterEvents_OnLMouseUpEventHandler(object sender, _DXMMWaterEvents_OnLMouseUpEvent e);
    public delegate void _DXMMWaterEvents_OnLMouseMoveEventHandler(object sender, _DXMMWaterEvents_OnLMouseMoveEvent e);
    public delegate void _DXMMWaterEvents_OnRMouseDownEventHandler(object sender, _DXMMWaterEvents_OnRMouseDownEvent e);
    public delegate void _DXMMWaterEvents_OnRMouseMoveEventHandler(object sender, _DXMMWaterEvents_OnRMouseMoveEvent e);
    public delegate void _DXMMWaterEvents_OnRMouseUpEventHandler(object sender, _DXMMWaterEvents_OnRMouseUpEvent e);
}
