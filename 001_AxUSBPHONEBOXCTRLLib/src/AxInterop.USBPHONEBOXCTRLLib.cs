/*
 * Wraps a COM control for a USB phone box so a Windows Forms app can host it, read its properties,
 * call its methods and receive its events as .NET events. Calls go outward: each property or
 * method checks that the control's interface is attached in `ocx`, then forwards the call
 * unchanged. Events come back in: the control calls `AxUsbPhoneBoxCtrlEventMulticaster`, which
 * packs the arguments into an event object and calls the matching internal `Raise` method on the
 * wrapper. The `Raise` method then invokes whatever delegates subscribers have added through the
 * public events. `AxHost` sets up the link by calling `AttachInterfaces` and `CreateSink` once the
 * control exists, and removes it through `DetachSink`.
 */
#pragma warning disable 1591

namespace AxUSBPHONEBOXCTRLLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Represents the ActiveX control container for the USBPHONEBOXCTRL Class.
    /// </summary>
    [DefaultProperty("_EnableWatchDog")]
    [System.Windows.Forms.AxHost.ClsidAttribute("{9b5942a6-fe19-49f2-afb3-97db09fc20e6}")]
    [DesignTimeVisible(true)]
    [DefaultEvent("OnComingCall")]
    public class AxUsbPhoneBoxCtrl : System.Windows.Forms.AxHost
    {
        
        /// <summary>
        /// Typed interface to the hosted control, set in `AttachInterfaces`. While it is null,
        /// every property and method throws `InvalidActiveXStateException` and does not reach the
        /// control.
        /// </summary>
        private USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrl ocx;
        
        /// <summary>
        /// Sink object that the control calls when it fires events. It is created in `CreateSink`
        /// and keeps a reference back to this wrapper so it can raise the .NET events.
        /// </summary>
        private AxUsbPhoneBoxCtrlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Connection-point link that hooks `eventMulticaster` to the control's event interface.
        /// `DetachSink` uses it to unhook the sink again.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Each of the six handler fields holds the combined subscriber list for one event. A field
        /// is null when no one has subscribed, and the matching `Raise` method checks for that
        /// before invoking it.
        /// </summary>
        private _DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler onComingCallHandler;

        private _DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler usbPlugHandler;

        private _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler usbPhoneKeyPressHandler;

        private _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler usbPhoneEventHandler;

        private _DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler phoneHandoffHandler;

        private _DUsbPhoneBoxCtrlEvents_RingEventHandler ringHandler;

        /// <summary>
        /// The CLSID string passed to `AxHost` tells the base class which COM control to create. No
        /// other setup happens here, so `ocx` stays null until `AxHost` calls `AttachInterfaces`.
        /// </summary>
        public AxUsbPhoneBoxCtrl() : 
                base("9b5942a6-fe19-49f2-afb3-97db09fc20e6")
        {
            // Registering `AboutBox` lets the designer's About command reach the control. Like any
            // other member, it throws if the control is not attached yet.
            this.SetAboutBoxDelegate(new System.Windows.Forms.AxHost.AboutBoxDelegate(this.AboutBox));
        }

        /// <summary>
        /// The Hidden serialization setting keeps the designer from writing this value into form
        /// setup code, so it is only read and written on the live control. `DispId` 0 matches the
        /// control's dispatch id, and the class-level `DefaultProperty` names this property.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(0)]
        public virtual int _EnableWatchDog
        {
            get
            {
                // The exception names the member and the kind of access (here a property get), so
                // the caller can see which call was made before the control was attached.
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("_EnableWatchDog", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx._EnableWatchDog;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("_EnableWatchDog", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx._EnableWatchDog = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(1)]
        public virtual int EnableWatchDog
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EnableWatchDog", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EnableWatchDog;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("EnableWatchDog", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EnableWatchDog = value;
            }
        }

        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(2)]
        public virtual short OcxVersion
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OcxVersion", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OcxVersion;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new AxHost.InvalidActiveXStateException("OcxVersion", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OcxVersion = value;
            }
        }

        /// <summary>
        /// `MethodImplOptions.Synchronized` makes add and remove lock on this instance, so
        /// concurrent subscriptions do not lose each other. `Delegate.Combine` builds a new
        /// delegate rather than changing the old one. Removing a handler that was never added
        /// leaves the list as it was, and removing the last one sets the field back to null.
        /// </summary>
        public event _DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler OnComingCall
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.onComingCallHandler = ((_DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler)(System.Delegate.Combine(this.onComingCallHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.onComingCallHandler = ((_DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler)(System.Delegate.Remove(this.onComingCallHandler, value)));
            }
        }

        public event _DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler UsbPlug
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.usbPlugHandler = ((_DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler)(System.Delegate.Combine(this.usbPlugHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.usbPlugHandler = ((_DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler)(System.Delegate.Remove(this.usbPlugHandler, value)));
            }
        }

        public event _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler UsbPhoneKeyPress
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.usbPhoneKeyPressHandler = ((_DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler)(System.Delegate.Combine(this.usbPhoneKeyPressHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.usbPhoneKeyPressHandler = ((_DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler)(System.Delegate.Remove(this.usbPhoneKeyPressHandler, value)));
            }
        }

        public event _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler UsbPhoneEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.usbPhoneEventHandler = ((_DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler)(System.Delegate.Combine(this.usbPhoneEventHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.usbPhoneEventHandler = ((_DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler)(System.Delegate.Remove(this.usbPhoneEventHandler, value)));
            }
        }

        public event _DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler PhoneHandoff
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.phoneHandoffHandler = ((_DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler)(System.Delegate.Combine(this.phoneHandoffHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.phoneHandoffHandler = ((_DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler)(System.Delegate.Remove(this.phoneHandoffHandler, value)));
            }
        }

        public event _DUsbPhoneBoxCtrlEvents_RingEventHandler Ring
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                this.ringHandler = ((_DUsbPhoneBoxCtrlEvents_RingEventHandler)(System.Delegate.Combine(this.ringHandler, value)));
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                this.ringHandler = ((_DUsbPhoneBoxCtrlEvents_RingEventHandler)(System.Delegate.Remove(this.ringHandler, value)));
            }
        }

        /// <summary>
        /// The methods from here on all follow one pattern: check that `ocx` is attached, then pass
        /// the arguments and return value through without any checking or conversion in the
        /// wrapper. `deviceId` has whatever meaning the control gives it.
        /// </summary>
        public virtual short GetUsbPhoneHwVersion(int deviceId)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetUsbPhoneHwVersion", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetUsbPhoneHwVersion(deviceId);
        }

        /// <summary>
        /// The wrapper does not check or translate either number; both go to the control and its
        /// string comes back as is.
        /// </summary>
        public virtual string GetStatusString(int statuCode, int language)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetStatusString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetStatusString(statuCode, language);
        }

        public virtual void HandFreeOn(int deviceId)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("HandFreeOn", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HandFreeOn(deviceId);
        }

        public virtual void HandFreeOff(int deviceId)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("HandFreeOff", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.HandFreeOff(deviceId);
        }

        public virtual void SetDtmfTiming(int deviceId, short timing)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetDtmfTiming", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetDtmfTiming(deviceId, timing);
        }

        public virtual void PhoneRFunction(int deviceId, short offTiming)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PhoneRFunction", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.PhoneRFunction(deviceId, offTiming);
        }

        /// <summary>
        /// The `short` status comes straight from the control. The same kind of value arrives in
        /// the `UsbPlug` event's `phoneStatus` field.
        /// </summary>
        public virtual short GetPhoneStatus(int deviceId)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetPhoneStatus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetPhoneStatus(deviceId);
        }

        public virtual string GetKeyCodeString(short keyCode, short language)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetKeyCodeString", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetKeyCodeString(keyCode, language);
        }

        /// <summary>
        /// The number and its length are passed as separate arguments, and the wrapper does not
        /// compare `dialLength` with the string's length.
        /// </summary>
        public virtual void DialNumber(int deviceId, string szDialNumber, short dialLength)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("DialNumber", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.DialNumber(deviceId, szDialNumber, dialLength);
        }

        public virtual int GetCurrentSelDevice()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetCurrentSelDevice", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetCurrentSelDevice();
        }

        /// <summary>
        /// The control's `int` result is returned as is, and any meaning it has is set by the
        /// control.
        /// </summary>
        public virtual int SetCurSetDevice(int deviceId)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCurSetDevice", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetCurSetDevice(deviceId);
        }

        /// <summary>
        /// Hands both objects to the control unchanged. This route is separate from the
        /// connection-point events wired up in `CreateSink`.
        /// </summary>
        public virtual void SetCallBack(object eventCallBackFunc, object comingcallCallBackFunc)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetCallBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetCallBack(eventCallBackFunc, comingcallCallBackFunc);
        }

        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        /// `AxHost` calls this once the control exists. The multicaster is created first because
        /// the cookie connects that exact object to the control's event interface. Any exception is
        /// caught and discarded, so if connecting fails the events never fire, while the properties
        /// and methods still work.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxUsbPhoneBoxCtrlEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Unhooks the sink so the control stops calling the multicaster. Any exception from
        /// `Disconnect` is discarded.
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
        /// Casts the control object returned by `GetOcx` to the typed interface. If the cast
        /// throws, the exception is discarded and `ocx` stays null, so every member then fails with
        /// `InvalidActiveXStateException`.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrl)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Called by the multicaster when the control fires the event. It does nothing when there
        /// are no subscribers. The sender it receives is this wrapper, so handlers see the hosting
        /// control rather than the sink.
        /// </summary>
        internal void RaiseOnOnComingCall(object sender, _DUsbPhoneBoxCtrlEvents_OnComingCallEvent e)
        {
            if ((this.onComingCallHandler != null))
            {
                this.onComingCallHandler(sender, e);
            }
        }

        internal void RaiseOnUsbPlug(object sender, _DUsbPhoneBoxCtrlEvents_UsbPlugEvent e)
        {
            if ((this.usbPlugHandler != null))
            {
                this.usbPlugHandler(sender, e);
            }
        }

        internal void RaiseOnUsbPhoneKeyPress(object sender, _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEvent e)
        {
            if ((this.usbPhoneKeyPressHandler != null))
            {
                this.usbPhoneKeyPressHandler(sender, e);
            }
        }

        internal void RaiseOnUsbPhoneEvent(object sender, _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent e)
        {
            if ((this.usbPhoneEventHandler != null))
            {
                this.usbPhoneEventHandler(sender, e);
            }
        }

        internal void RaiseOnPhoneHandoff(object sender, _DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent e)
        {
            if ((this.phoneHandoffHandler != null))
            {
                this.phoneHandoffHandler(sender, e);
            }
        }

        internal void RaiseOnRing(object sender, _DUsbPhoneBoxCtrlEvents_RingEvent e)
        {
            if ((this.ringHandler != null))
            {
                this.ringHandler(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Carries the `OnComingCall` arguments to subscribers as public fields, copied in the order
    /// the control supplies them. Handlers may change the fields, but the multicaster never reads
    /// them back, so changes do not reach the control.
    /// </summary>
    public class _DUsbPhoneBoxCtrlEvents_OnComingCallEvent
    {
        public int deviceId;
        
        public System.DateTime callTime;
        
        public string callNumber;
        
        public string callName;

        public _DUsbPhoneBoxCtrlEvents_OnComingCallEvent(int deviceId, System.DateTime callTime, string callNumber, string callName)
        {
            this.deviceId = deviceId;
            this.callTime = callTime;
            this.callNumber = callNumber;
            this.callName = callName;
        }
    }
    
    /// <summary>
    /// Arguments of the `UsbPlug` event: which device and the status value the control reports with
    /// it.
    /// </summary>
    public class _DUsbPhoneBoxCtrlEvents_UsbPlugEvent
    {
        public int deviceId;
        
        public short phoneStatus;

        public _DUsbPhoneBoxCtrlEvents_UsbPlugEvent(int deviceId, short phoneStatus)
        {
            this.deviceId = deviceId;
            this.phoneStatus = phoneStatus;
        }
    }
    
    /// <summary>
    /// Arguments of the `UsbPhoneKeyPress` event. The `keyCode` is the same kind of value that
    /// `GetKeyCodeString` accepts.
    /// </summary>
    public class _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEvent
    {
        public int deviceId;
        
        public short keyCode;

        public _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEvent(int deviceId, short keyCode)
        {
            this.deviceId = deviceId;
            this.keyCode = keyCode;
        }
    }
    
    /// <summary>
    /// Arguments of the `UsbPhoneEvent` event. `phoneEventCode` and `param` are passed on
    /// uninterpreted.
    /// </summary>
    public class _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent
    {
        public int deviceId;
        
        public int phoneEventCode;
        
        public int param;

        public _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent(int deviceId, int phoneEventCode, int param)
        {
            this.deviceId = deviceId;
            this.phoneEventCode = phoneEventCode;
            this.param = param;
        }
    }
    
    /// <summary>
    /// The `PhoneHandoff` event carries only the device id.
    /// </summary>
    public class _DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent
    {
        public int deviceId;

        public _DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent(int deviceId)
        {
            this.deviceId = deviceId;
        }
    }
    
    /// <summary>
    /// The `Ring` event carries only the device id.
    /// </summary>
    public class _DUsbPhoneBoxCtrlEvents_RingEvent
    {
        public int deviceId;

        public _DUsbPhoneBoxCtrlEvents_RingEvent(int deviceId)
        {
            this.deviceId = deviceId;
        }
    }
    
    /// <summary>
    /// Implements the control's event interface so it can be hooked up through the connection
    /// point. `ClassInterfaceType.None` keeps COM from seeing an extra class interface, so the
    /// control sees only the event interface. Each method wraps its arguments in an event object
    /// and raises it through the parent wrapper.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxUsbPhoneBoxCtrlEventMulticaster : USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents
    {
        
        /// <summary>
        /// The wrapper whose internal `Raise` methods are called. It is also passed as the sender
        /// of every event.
        /// </summary>
        private AxUsbPhoneBoxCtrl parent;

        public AxUsbPhoneBoxCtrlEventMulticaster(AxUsbPhoneBoxCtrl parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// The control calls this. The event object is built first so that every subscriber
        /// receives the same instance.
        /// </summary>
        public virtual void OnComingCall(int deviceId, System.DateTime callTime, string callNumber, string callName)
        {
            AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEvent e = new AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEvent(deviceId, callTime, callNumber, callName);
            this.parent.RaiseOnOnComingCall(this.parent, e);
        }

        public virtual void UsbPlug(int deviceId, short phoneStatus)
        {
            AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEvent e = new AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEvent(deviceId, phoneStatus);
            this.parent.RaiseOnUsbPlug(this.parent, e);
        }

        public virtual void UsbPhoneKeyPress(int deviceId, short keyCode)
        {
            AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEvent e = new AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEvent(deviceId, keyCode);
            this.parent.RaiseOnUsbPhoneKeyPress(this.parent, e);
        }

        /// <summary>
        /// Both codes are wrapped without any change, so handlers get exactly what the control
        /// sent.
        /// </summary>
        public virtual void UsbPhoneEvent(int deviceId, int phoneEventCode, int param)
        {
            AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent e = new AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent(deviceId, phoneEventCode, param);
            this.parent.RaiseOnUsbPhoneEvent(this.parent, e);
        }

        public virtual void PhoneHandoff(int deviceId)
        {
            AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent e = new AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent(deviceId);
            this.parent.RaiseOnPhoneHandoff(this.parent, e);
        }

        public virtual void Ring(int deviceId)
        {
            AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEvent e = new AxUSBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEvent(deviceId);
            this.parent.RaiseOnRing(this.parent, e);
        }
    }

    /// <summary>
    /// Every event delegate follows the usual (sender, args) shape. The sender is always the
    /// `AxUsbPhoneBoxCtrl` that hosts the control.
    /// </summary>
    public delegate void _DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler(object sender, _DUsbPhoneBoxCtrlEvents_OnComingCallEvent e);

    public delegate void _DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler(object sender, _DUsbPhoneBoxCtrlEvents_PhoneHandoffEvent e);

    public delegate void _DUsbPhoneBoxCtrlEvents_RingEventHandler(object sender, _DUsbPhoneBoxCtrlEvents_RingEvent e);

    public delegate void _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler(object sender, _DUsbPhoneBoxCtrlEvents_UsbPhoneEventEvent e);

    public delegate void _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler(object sender, _DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEvent e);

    public delegate void _DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler(object sender, _DUsbPhoneBoxCtrlEvents_UsbPlugEvent e);
}
#pragma warning restore 1591
