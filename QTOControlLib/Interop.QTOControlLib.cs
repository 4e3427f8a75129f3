/*
 * Declares the managed view of a COM dispatch event interface, plus one delegate type for each of
 * its seven methods. The COM side calls into the interface by dispatch ID, and the runtime routes
 * each call to the matching method. Each delegate has the same parameters as one interface method,
 * so a managed handler can take the arguments exactly as the COM caller sent them.
 */
namespace QTOControlLib {
    
    
    /// <summary>
    /// ComImport together with the Guid ties this interface to an existing COM interface identified
    /// by that GUID. InterfaceIsIDispatch means calls come through IDispatch::Invoke rather than a
    /// vtable, so the DispId on each method decides which call arrives where, not the method's
    /// position in this list.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.GuidAttribute("614E1495-1014-44F8-B350-5344C0770C1E")]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _IQTControlEvents {
        
        /// <summary>
        /// Calls with dispatch ID 1 land here, so that ID must stay in step with the COM side.
        /// EventObject arrives as a COM interface pointer wrapped for managed use. Cancel is
        /// marshalled in both directions, so whatever value a handler leaves in it is passed back
        /// to the caller.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(1)]
        void QTEvent(
                        [System.Runtime.InteropServices.In()] int EventClass, 
                        [System.Runtime.InteropServices.In()] int EventID, 
                        [System.Runtime.InteropServices.In()] int Phase, 
                        [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] QTOLibrary.QTEventObject EventObject, 
                        [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel);
        
        /// <summary>
        /// Dispatch ID 2 carries two 32-bit integers.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        void SizeChanged(
                        [System.Runtime.InteropServices.In()] int Width, 
                        [System.Runtime.InteropServices.In()] int Height);
        
        /// <summary>
        /// These parameters have no In attribute, but by-value parameters are marshalled in only by
        /// default, so this behaves the same as the methods that mark them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        void Error(int ErrorCode, int Origin);
        
        /// <summary>
        /// StatusMessage crosses as a BSTR and reaches managed code as a string. The two integer
        /// codes are passed through unchanged.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        void StatusUpdate(
                        int StatusCodeType, 
                        int StatusCode, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string StatusMessage);
        
        /// <summary>
        /// The mouse methods (IDs 5 to 7) all take four 16-bit values. A coordinate such as x =
        /// 40000 cannot be represented, because short holds only -32768 to 32767.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        void MouseDown(
                        [System.Runtime.InteropServices.In()] short Button, 
                        [System.Runtime.InteropServices.In()] short Shift, 
                        [System.Runtime.InteropServices.In()] short x, 
                        [System.Runtime.InteropServices.In()] short y);
        
        /// <summary>
        /// Has the same four-short shape as MouseDown. Only dispatch ID 6 tells the two calls
        /// apart.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        void MouseUp(
                        [System.Runtime.InteropServices.In()] short Button, 
                        [System.Runtime.InteropServices.In()] short Shift, 
                        [System.Runtime.InteropServices.In()] short x, 
                        [System.Runtime.InteropServices.In()] short y);
        
        /// <summary>
        /// Dispatch ID 7 uses the same parameter layout as the other mouse methods.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        void MouseMove(
                        [System.Runtime.InteropServices.In()] short Button, 
                        [System.Runtime.InteropServices.In()] short Shift, 
                        [System.Runtime.InteropServices.In()] short x, 
                        [System.Runtime.InteropServices.In()] short y);
    }
    
    /// <summary>
    /// ComVisible(false) keeps these delegate types hidden from COM. Each delegate's name joins the
    /// interface name, the method name and "EventHandler", and its parameters mirror that method.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_ErrorEventHandler(int ErrorCode, int Origin);
    
    /// <summary>
    /// Mirrors MouseDown parameter for parameter.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_MouseDownEventHandler(
                        [System.Runtime.InteropServices.In()] short Button, 
                        [System.Runtime.InteropServices.In()] short Shift, 
                        [System.Runtime.InteropServices.In()] short x, 
                        [System.Runtime.InteropServices.In()] short y);
    
    /// <summary>
    /// Mirrors MouseMove, including the In marks on each short.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_MouseMoveEventHandler(
                        [System.Runtime.InteropServices.In()] short Button, 
                        [System.Runtime.InteropServices.In()] short Shift, 
                        [System.Runtime.InteropServices.In()] short x, 
                        [System.Runtime.InteropServices.In()] short y);
    
    /// <summary>
    /// Mirrors MouseUp. Its signature is identical to the other two mouse delegates, but the three
    /// are still distinct types.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_MouseUpEventHandler(
                        [System.Runtime.InteropServices.In()] short Button, 
                        [System.Runtime.InteropServices.In()] short Shift, 
                        [System.Runtime.InteropServices.In()] short x, 
                        [System.Runtime.InteropServices.In()] short y);
    
    /// <summary>
    /// The ref Cancel parameter keeps the two-way marshalling of QTEvent, so a handler bound
    /// through this delegate can still hand a value back.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_QTEventEventHandler(
                        [System.Runtime.InteropServices.In()] int EventClass, 
                        [System.Runtime.InteropServices.In()] int EventID, 
                        [System.Runtime.InteropServices.In()] int Phase, 
                        [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] QTOLibrary.QTEventObject EventObject, 
                        [System.Runtime.InteropServices.In()] [System.Runtime.InteropServices.Out()] ref bool Cancel);
    
    /// <summary>
    /// Mirrors SizeChanged, with its two integer parameters.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_SizeChangedEventHandler(
                        [System.Runtime.InteropServices.In()] int Width, 
                        [System.Runtime.InteropServices.In()] int Height);
    
    /// <summary>
    /// Keeps the BStr marshalling of StatusUpdate, so the message is converted the same way whether
    /// the handler is reached through the interface or through this delegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IQTControlEvents_StatusUpdateEventHandler(
                        int StatusCodeType, 
                        int StatusCode, 
                        [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string StatusMessage);
}
