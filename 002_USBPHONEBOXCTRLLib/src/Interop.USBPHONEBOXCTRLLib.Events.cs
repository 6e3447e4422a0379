/*
 * Declares the managed view of a USB phone box COM control. The _DUsbPhoneBoxCtrl interface
 * exposes three properties by dispatch id. UsbPhoneBoxCtrl joins that interface with the event
 * interface _DUsbPhoneBoxCtrlEvents_Event, and its CoClass attribute makes `new UsbPhoneBoxCtrl()`
 * create a UsbPhoneBoxCtrlClass. The ComEventInterface attribute ties the event interface to
 * _DUsbPhoneBoxCtrlEvents_EventProvider, whose explicit event accessors pass each handler to its
 * matching add_ or remove_ method. ReleaseEventSinks holds a lock on the provider while it
 * disconnects every sink helper by its cookie and then releases the connection point. The property
 * accessors and the class's extern members have no managed bodies: the runtime supplies them and
 * forwards each call to the COM object.
 */
namespace USBPHONEBOXCTRLLib
{
    public partial interface _DUsbPhoneBoxCtrl
    {
        /// <summary>
        /// Dispatch id 0 is the COM value member (DISPID_VALUE), so a late-bound caller that reads
        /// or assigns the control's default value reaches this property; EnableWatchDog below is a
        /// separate member at id 1.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        int _EnableWatchDog
        {
            // InternalCall with MethodCodeType.Runtime leaves the accessor without a managed body;
            // the runtime's COM interop supplies it and forwards the call to the control, and a
            // failing HRESULT from the control comes back as an exception.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(0)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(0)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(1)]
        int EnableWatchDog
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        /// <summary>
        /// Declared short, so the value travels as a 16-bit integer; it is settable as well as
        /// readable through dispatch id 2.
        /// </summary>
        [System.Runtime.InteropServices.DispId(2)]
        short OcxVersion
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
        
    }
    
    /// <summary>
    /// Coclass interface: the default interface together with the events of the source interface.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.Guid("91367A7C-5602-4747-8177-5FC4AE1FE3AC")]
    [System.Runtime.InteropServices.CoClass(typeof(USBPHONEBOXCTRLLib.UsbPhoneBoxCtrlClass))]
    public interface UsbPhoneBoxCtrl : USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrl, USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event
    {
    }
    
    /// <summary>
    /// Managed events of the source interface; the event provider connects each handler to the
    /// control's connection point.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterface(typeof(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents), typeof(USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_EventProvider))]
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    [System.Runtime.InteropServices.ComVisible(false)]
    public interface _DUsbPhoneBoxCtrlEvents_Event
    {
        /// <summary>
        /// Each event's delegate type fixes its handler's signature; adding a handler goes to the
        /// provider named in the ComEventInterface attribute above, not to the control directly.
        /// </summary>
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler OnComingCall;
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler UsbPlug;
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler UsbPhoneKeyPress;
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler UsbPhoneEvent;
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler PhoneHandoff;
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEventHandler Ring;
        
    }
    
    internal sealed partial class _DUsbPhoneBoxCtrlEvents_EventProvider
    {
        /// <summary>
        /// Explicit implementation, so these accessors are reachable only through
        /// _DUsbPhoneBoxCtrlEvents_Event; each hands the delegate unchanged to the provider's
        /// matching add_ or remove_ method, and the five events below follow the same pattern with
        /// their own methods.
        /// </summary>
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event.OnComingCall
        {
            add { this.add_OnComingCall(value); }
            remove { this.remove_OnComingCall(value); }
        }
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event.UsbPlug
        {
            add { this.add_UsbPlug(value); }
            remove { this.remove_UsbPlug(value); }
        }
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event.UsbPhoneKeyPress
        {
            add { this.add_UsbPhoneKeyPress(value); }
            remove { this.remove_UsbPhoneKeyPress(value); }
        }
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event.UsbPhoneEvent
        {
            add { this.add_UsbPhoneEvent(value); }
            remove { this.remove_UsbPhoneEvent(value); }
        }
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event.PhoneHandoff
        {
            add { this.add_PhoneHandoff(value); }
            remove { this.remove_PhoneHandoff(value); }
        }
        
        event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEventHandler USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_Event.Ring
        {
            add { this.add_Ring(value); }
            remove { this.remove_Ring(value); }
        }
        
        /// <summary>
        /// Unadvises every sink still connected and releases the connection point, so the next
        /// add_ method starts again from Init.
        /// </summary>
        private void ReleaseEventSinks()
        {
            // Locks the provider object itself, so other code that locks it cannot change the sink
            // list or the connection point while they are being torn down.
            System.Threading.Monitor.Enter(this);
            try
            {
                // The list is null when no sink was ever added or an earlier call already released
                // them, which makes a repeated call a no-op.
                if ((this.m_aEventSinkHelpers != null))
                {
                    foreach (USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_SinkHelper eventSinkHelper in this.m_aEventSinkHelpers)
                    {
                        // Each helper's cookie is the one Advise returned for its connection.
                        // These calls must come before the connection point is released below,
                        // because they go through it.
                        this.m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
                    }
                    // Clearing the list stops a later call from unadvising the same cookies a
                    // second time.
                    this.m_aEventSinkHelpers = null;
                }
                if ((this.m_ConnectionPoint != null))
                {
                    // ReleaseComObject drops this wrapper's reference to the connection point.
                    // Nulling the field afterwards keeps the released wrapper from being used
                    // again, which would throw InvalidComObjectException.
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                    this.m_ConnectionPoint = null;
                }
            }
            finally
            {
                // Runs even if an Unadvise throws. The exception then passes on with the lock
                // released, but the sink list and connection point stay set.
                System.Threading.Monitor.Exit(this);
            }
        }
    }
    
    public partial class UsbPhoneBoxCtrlClass
    {
        /// <summary>
        /// The class repeats the interface's dispatch ids 0, 1 and 2, so a call through
        /// UsbPhoneBoxCtrlClass and one through _DUsbPhoneBoxCtrl reach the same control member.
        /// </summary>
        [System.Runtime.InteropServices.DispId(0)]
        public virtual extern int _EnableWatchDog
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(0)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(0)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(1)]
        public virtual extern int EnableWatchDog
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(1)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(1)]
            set;
        }
        
        [System.Runtime.InteropServices.DispId(2)]
        public virtual extern short OcxVersion
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(2)]
            get;
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall, MethodCodeType = System.Runtime.CompilerServices.MethodCodeType.Runtime)]
            [System.Runtime.InteropServices.DispId(2)]
            set;
        }
        
        /// <summary>
        /// The six events repeat those of _DUsbPhoneBoxCtrlEvents_Event by name and delegate type;
        /// being extern, their add and remove accessors come from the runtime rather than from
        /// managed code here.
        /// </summary>
        public virtual extern event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_OnComingCallEventHandler OnComingCall;
        
        public virtual extern event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPlugEventHandler UsbPlug;
        
        public virtual extern event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneKeyPressEventHandler UsbPhoneKeyPress;
        
        public virtual extern event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_UsbPhoneEventEventHandler UsbPhoneEvent;
        
        public virtual extern event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_PhoneHandoffEventHandler PhoneHandoff;
        
        public virtual extern event USBPHONEBOXCTRLLib._DUsbPhoneBoxCtrlEvents_RingEventHandler Ring;
        
    }
}
