/*
 * Connects a COM object's outgoing event interface to .NET delegates, and declares the managed
 * views of its COM classes, interfaces and one enum. When a handler is added, the event provider
 * looks up the connection point for _IQTObjectEvents on the container it was built with. It then
 * advises that point with a new sink helper and keeps the helper, with its cookie, in a list.
 * Removing a handler finds its helper by delegate equality, unadvises it with that cookie and,
 * once no helper is left, releases the connection point. The COM side calls QTEvent or Error on
 * every advised sink, and each sink forwards the call to the delegate it holds. The ComImport
 * types have no managed bodies: their GUIDs, DispIds, marshaling attributes and declaration order
 * tell the runtime how to reach the COM object.
 */
namespace QTOLibrary
{
    /// <summary>
    /// Sink object handed to the COM connection point, which calls its two methods through
    /// _IQTObjectEvents. ClassInterfaceType.None exposes only that interface. Each instance carries
    /// a single handler and the cookie needed to disconnect it.
    /// </summary>
    [System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FHidden), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IQTObjectEvents_SinkHelper : _IQTObjectEvents
    {
        /// <summary>
        /// Set by add_QTEvent after Advise returns. It stays null in helpers made by add_Error, so
        /// QTEvent calls that reach those helpers do nothing.
        /// </summary>
        public _IQTObjectEvents_QTEventEventHandler m_QTEventDelegate;
        /// <summary>
        /// Counterpart of m_QTEventDelegate, set only by add_Error and null in every helper made by
        /// add_QTEvent.
        /// </summary>
        public _IQTObjectEvents_ErrorEventHandler m_ErrorDelegate;
        /// <summary>
        /// Token returned by IConnectionPoint.Advise. The provider passes it back to Unadvise to
        /// disconnect exactly this sink. It stays 0 until Advise returns.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Advise subscribes a sink to the whole interface, so the COM object calls this on every
        /// helper, including helpers registered only for Error. The null check skips those, and
        /// also skips any call that arrives between Advise and the delegate being assigned.
        /// CancelEvent is passed by ref, so a value the handler sets flows back to the COM caller.
        /// </summary>
        public void QTEvent(int EventClass, int EventID, int EventFlags, QTEventObject Context, ref bool CancelEvent)
        {
            if (this.m_QTEventDelegate != null)
            {
                this.m_QTEventDelegate.Invoke(EventClass, EventID, EventFlags, Context, ref CancelEvent);
            }
        }

        /// <summary>
        /// Forwards the error code unchanged, and only from helpers that add_Error filled in.
        /// Helpers made for QTEvent ignore it.
        /// </summary>
        public void Error(int dwError)
        {
            if (this.m_ErrorDelegate != null)
            {
                this.m_ErrorDelegate.Invoke(dwError);
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly, such as the provider, creates helpers. All
        /// fields start empty; the add_ methods fill in the cookie and one delegate after Advise.
        /// </summary>
        internal _IQTObjectEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_QTEventDelegate = null;
            this.m_ErrorDelegate = null;
        }
    }

    internal sealed partial class _IQTObjectEvents_EventProvider : _IQTObjectEvents_Event, System.IDisposable
    {
        /// <summary>
        /// Set once by the constructor and never cleared. Init looks the connection point up on it
        /// again each time the point has been released.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one helper per successful add, for both events together. It is null before the
        /// first add and again after the last remove, which is why the remove_ methods test it
        /// before searching.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means not connected. The add_ methods test it to decide whether to run Init, and
        /// the remove_ methods release and clear it when the last helper goes.
        /// </summary>
        private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;
        /// <summary>
        /// Lazy setup, run by the first add and again by any add after a full release. It obtains
        /// the connection point and a fresh empty list, so the two fields become non-null together.
        /// </summary>
        private void Init()
        {
            System.Guid connectionPointGuid = typeof(_IQTObjectEvents).GUID;
            // FindConnectionPoint looks up the outgoing interface by this identifier, the IID of
            // _IQTObjectEvents.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref connectionPointGuid, out this.m_ConnectionPoint);
            // The list is created here rather than in the constructor. After the last remove sets
            // it to null, the next add rebuilds it along with the connection point.
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Add accessor for QTEvent. It holds the provider's monitor, so adds and removes cannot
        /// interleave with Init or with the release of the connection point. Every call advises a
        /// separate sink, even for a delegate already added, so adding the same handler twice makes
        /// it run twice per event.
        /// </summary>
        public void add_QTEvent(_IQTObjectEvents_QTEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IQTObjectEvents_SinkHelper sinkHelper = new _IQTObjectEvents_SinkHelper();
                int dwCookie;
                // If Advise throws, the helper is never put in the list. The finally block still
                // releases the monitor.
                this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                sinkHelper.m_dwCookie = dwCookie;
                sinkHelper.m_QTEventDelegate = handler;
                // The list entry is what remove_QTEvent searches later. Without it the cookie
                // would be lost and this sink could not be unadvised.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes only the first helper whose delegate equals handler; delegate equality compares
        /// target and method. A handler added twice therefore needs two removes. An unknown
        /// handler, or a call made before any add, changes nothing.
        /// </summary>
        public void remove_QTEvent(_IQTObjectEvents_QTEventEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    // Read before RemoveAt, so count includes the helper about to be removed. It
                    // also bounds the loop, which breaks straight after a removal, so the
                    // shrinking list is never indexed past its end.
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQTObjectEvents_SinkHelper sinkHelper = (_IQTObjectEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        if (sinkHelper.m_QTEventDelegate != null && sinkHelper.m_QTEventDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // A count of 1 means the removed helper was the last one. After two
                            // adds, for example, the first remove sees count 2 and keeps the
                            // connection; the second sees count 1 and releases it. Helpers for
                            // Error share the list and count here too.
                            if (count <= 1)
                            {
                                // Drops the runtime's reference to the connection point. Nulling
                                // both fields sends the next add back through Init.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors add_QTEvent but stores the handler in m_ErrorDelegate. Error and QTEvent
        /// subscriptions share one list, one connection point and one monitor.
        /// </summary>
        public void add_Error(_IQTObjectEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_ConnectionPoint == null)
                {
                    this.Init();
                }
                _IQTObjectEvents_SinkHelper sinkHelper = new _IQTObjectEvents_SinkHelper();
                int dwCookie;
                this.m_ConnectionPoint.Advise(sinkHelper, out dwCookie);
                sinkHelper.m_dwCookie = dwCookie;
                sinkHelper.m_ErrorDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors remove_QTEvent, matching on m_ErrorDelegate instead. Its count includes QTEvent
        /// helpers, so the connection is released only when no subscription of either kind remains.
        /// </summary>
        public void remove_Error(_IQTObjectEvents_ErrorEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if (this.m_aEventSinkHelpers != null)
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    for (int i = 0; i < count; i++)
                    {
                        _IQTObjectEvents_SinkHelper sinkHelper = (_IQTObjectEvents_SinkHelper)this.m_aEventSinkHelpers[i];
                        if (sinkHelper.m_ErrorDelegate != null && sinkHelper.m_ErrorDelegate.Equals(handler))
                        {
                            this.m_aEventSinkHelpers.RemoveAt(i);
                            this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if (count <= 1)
                            {
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                            }
                            break;
                        }
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The cast throws InvalidCastException if container does not implement
        /// IConnectionPointContainer. No connection is made here; that waits for the first add.
        /// </summary>
        public _IQTObjectEvents_EventProvider(object container)
        {
            this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }

        public void Dispose()
        {
            this.Finalize();
            System.GC.SuppressFinalize(this);
        }
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// The extern InternalCall methods have no managed body: the runtime forwards each call to the
    /// COM object. Their DispIds must match those declared on ICFObject.
    /// </summary>
    [System.Runtime.InteropServices.Guid("60EB3672-E108-48E5-8F14-9E3DC7D618E0"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Reflection.DefaultMember("Value"), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImport]
    public class CFObjectClass : ICFObject, CFObject
    {
        /// <summary>
        /// UnmanagedType.Struct marshals each object argument as a VARIANT, so any value the
        /// runtime can convert to a VARIANT may be passed. KeyOrIndex is marked optional.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659460), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void AddItem([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object newItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object KeyOrIndex);
        /// <summary>
        /// Takes its key or index in the same VARIANT form that AddItem uses for KeyOrIndex.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659461), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveItem([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object KeyOrIndex);
        [System.Runtime.InteropServices.DispId(659462), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAllItems();
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// The values are implicit, 0 through 6 in declaration order. CFObjectTypeInvalid is 0, so a
    /// default-initialized variable reads as invalid, and CFObjectTypeData is 6. Inserting or
    /// reordering members would change every later value.
    /// </summary>
    public enum CFObjectTypesEnum
    {
        CFObjectTypeInvalid,
        CFObjectTypeBoolean,
        CFObjectTypeString,
        CFObjectTypeNumber,
        CFObjectTypeArray,
        CFObjectTypeDictionary,
        CFObjectTypeData
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// The GUID is the class identifier the runtime uses to locate and create the COM class behind
    /// this type. Apart from the accessor below, every call goes through the implemented
    /// interfaces.
    /// </summary>
    [System.Runtime.InteropServices.Guid("14E8B49D-DB67-4B32-9CCB-0F3416866ADC"), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImport]
    public class CFObjectsClass : ICFObjects, CFObjects
    {
        /// <summary>
        /// SpecialName marks this as a property accessor rather than a plain method. The key
        /// crosses as a VARIANT, and the result comes back as an interface pointer wrapped as
        /// CFObject. IQTEventObject.GetParam carries the same DispId, which is allowed because
        /// DispIds only need to be unique within one interface.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659464), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.CompilerServices.SpecialName]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        public virtual extern CFObject get_ItemByKey([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object itemKey);
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// Creatable COM class that exposes IQTError. As in CFObjectClass, its extern methods are
    /// forwarded to the COM object, and their DispIds match those on IQTError.
    /// </summary>
    [System.Runtime.InteropServices.Guid("BF72FADC-9E2E-47C3-82FE-DE38FE50168C"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate), System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    [System.Runtime.InteropServices.ComImport]
    public class ErrorClass : IQTError, Error
    {
        [System.Runtime.InteropServices.DispId(786441), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        /// <summary>
        /// FHidden keeps this member out of browsers while it remains callable.
        /// </summary>
        [System.Runtime.InteropServices.DispId(786433), System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        public virtual extern void _SetErrorInfo(int ErrorCode, int SourceClass, int SourceReferenceType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string SourceReference);
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// FDual and FDispatchable let calls go through the vtable or through IDispatch, so the DispIds
    /// must keep matching the type library.
    /// </summary>
    [System.Runtime.InteropServices.Guid("47ECAC10-2F4B-4F79-8702-ECE38A887E8A"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable), System.Reflection.DefaultMember("Value")]
    [System.Runtime.InteropServices.ComImport]
    public interface ICFObject
    {
        /// <summary>
        /// For calls through the vtable, the slot each method uses follows its declaration order
        /// here, while IDispatch calls go by DispId. Moving a declaration would therefore call a
        /// different COM method even if its DispId stays right.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659460)]
        void AddItem([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object newItem, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object KeyOrIndex);
        [System.Runtime.InteropServices.DispId(659461)]
        void RemoveItem([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object KeyOrIndex);
        [System.Runtime.InteropServices.DispId(659462)]
        void RemoveAllItems();
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// Dual interface with a single accessor. CFObjectsClass repeats that accessor with the same
    /// DispId and marshaling.
    /// </summary>
    [System.Runtime.InteropServices.Guid("A3732EA4-F490-4F30-8C7B-37750215D11F"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable), System.Runtime.InteropServices.ComImport]
    public interface ICFObjects
    {
        /// <summary>
        /// Takes the key as a VARIANT and returns the item as an interface pointer, so the caller
        /// receives a runtime wrapper typed as CFObject.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659464), System.Runtime.CompilerServices.SpecialName]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CFObject get_ItemByKey([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object itemKey);
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// A ComImport interface builds its vtable only from the members it declares. These two members
    /// therefore fix the slots callers reach, and they appear in the same order and with the same
    /// DispIds in IQTExporter and IQTHotspot.
    /// </summary>
    [System.Runtime.InteropServices.Guid("2A7BCC60-AE86-4707-81A9-CD2227BBD97A"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTChapter : IQTObject
    {
        /// <summary>
        /// Each ref int passes the address of one caller-owned int, not a copy of its value.
        /// valueBuffer and outValueSize are in/out, so the COM side can write back into them.
        /// paramArray is input only and travels with paramArrayCount.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659737)]
        void _GetObjectProperty([System.Runtime.InteropServices.In] int propertyClass, [System.Runtime.InteropServices.In] int propertyID, [System.Runtime.InteropServices.In] int desiredFormat, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int valueBuffer, [System.Runtime.InteropServices.In] int valueBufferSize, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int outValueSize, [System.Runtime.InteropServices.In] ref int paramArray, [System.Runtime.InteropServices.In] int paramArrayCount);
        /// <summary>
        /// Unlike the getter, every argument here is input only, so nothing is written back into
        /// the caller's ints.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659738)]
        void _SetObjectProperty([System.Runtime.InteropServices.In] int propertyClass, [System.Runtime.InteropServices.In] int propertyID, [System.Runtime.InteropServices.In] int valueFormat, [System.Runtime.InteropServices.In] ref int valueBuffer, [System.Runtime.InteropServices.In] int valueBufferSize, [System.Runtime.InteropServices.In] int valueFlags, [System.Runtime.InteropServices.In] ref int paramArray, [System.Runtime.InteropServices.In] int paramArrayCount);
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("F0B2D3E8-7B9C-407A-9F82-C56E3F9533D0"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTChapters : System.Collections.IEnumerable
    {
        /// <summary>
        /// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler wraps the COM enumerator
        /// this returns as a .NET IEnumerator, so foreach works over the collection. The new
        /// modifier hides IEnumerable.GetEnumerator, so this declaration, with its marshaling, is
        /// the one called.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.InteropServices.DispId(-4)]
        new System.Collections.IEnumerator GetEnumerator();
    }
}
namespace QTOLibrary
{
    /// <summary>
    /// Interface that ErrorClass implements. Its two DispIds are the ones the class's extern
    /// methods repeat.
    /// </summary>
    [System.Runtime.InteropServices.Guid("70E6D439-F975-4969-83C5-855534600B3A"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTError
    {
        [System.Runtime.InteropServices.DispId(786441)]
        void Clear();
        /// <summary>
        /// SourceReference crosses as a BSTR. The three int arguments pass by value.
        /// </summary>
        [System.Runtime.InteropServices.DispId(786433), System.Runtime.InteropServices.TypeLibFunc(System.Runtime.InteropServices.TypeLibFuncFlags.FHidden)]
        void _SetErrorInfo(int ErrorCode, int SourceClass, int SourceReferenceType, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string SourceReference);
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("D464A8C3-5BC8-48FB-B1F6-7EA0A32E9BB8"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTEventListeners
    {
        /// <summary>
        /// The two enum arguments cross as their underlying int values. Flags and Context are
        /// optional VARIANTs.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659457)]
        void Add([System.Runtime.InteropServices.In] QTEventClassesEnum EventClass, [System.Runtime.InteropServices.In] QTEventIDsEnum EventID, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Flags, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Optional, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Context);
        /// <summary>
        /// Takes only the class and ID pair; none of the Flags or Context given to Add is passed
        /// here.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659458)]
        void Remove([System.Runtime.InteropServices.In] QTEventClassesEnum EventClass, [System.Runtime.InteropServices.In] QTEventIDsEnum EventID);
        /// <summary>
        /// Takes no arguments, unlike Add and Remove, which both need an event class and ID.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659459)]
        void RemoveAll();
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("F10FB760-2AFB-48B4-AD2E-800865A23232"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTEventObject
    {
        /// <summary>
        /// The VARIANT result arrives as an object whose runtime type depends on what the COM side
        /// put in it, so callers must cast.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659464)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetParam([System.Runtime.InteropServices.In] QTEventObjectParametersEnum ParameterID);
        /// <summary>
        /// Returns an interface pointer wrapped as CFObject, the same type that
        /// ICFObjects.get_ItemByKey hands out.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659465)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)]
        CFObject GetParams();
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("0CCD18D4-4DE3-4CB6-9DB7-4232A8A066D3"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTExporter : IQTObject
    {
        /// <summary>
        /// Declared first, in the same order and with the same DispIds as in IQTChapter and
        /// IQTHotspot, so these keep the leading vtable slots ahead of the export members.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659737)]
        void _GetObjectProperty([System.Runtime.InteropServices.In] int propertyClass, [System.Runtime.InteropServices.In] int propertyID, [System.Runtime.InteropServices.In] int desiredFormat, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int valueBuffer, [System.Runtime.InteropServices.In] int valueBufferSize, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int outValueSize, [System.Runtime.InteropServices.In] ref int paramArray, [System.Runtime.InteropServices.In] int paramArrayCount);
        [System.Runtime.InteropServices.DispId(659738)]
        void _SetObjectProperty([System.Runtime.InteropServices.In] int propertyClass, [System.Runtime.InteropServices.In] int propertyID, [System.Runtime.InteropServices.In] int valueFormat, [System.Runtime.InteropServices.In] ref int valueBuffer, [System.Runtime.InteropServices.In] int valueBufferSize, [System.Runtime.InteropServices.In] int valueFlags, [System.Runtime.InteropServices.In] ref int paramArray, [System.Runtime.InteropServices.In] int paramArrayCount);
        /// <summary>
        /// The data source crosses as an interface pointer to the given IQTObject.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659458)]
        void SetDataSource([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Interface)] IQTObject pDataSource);
        [System.Runtime.InteropServices.DispId(8193)]
        void ShowSettingsDialog();
        [System.Runtime.InteropServices.DispId(8194)]
        void ShowExportDialog();
        [System.Runtime.InteropServices.DispId(8195)]
        void BeginExport();
        [System.Runtime.InteropServices.DispId(8196)]
        void CancelExport();
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("88B370F8-683E-4403-855E-0783E2A7CE34"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTExporters : System.Collections.IEnumerable
    {
        /// <summary>
        /// Same enumerator pattern as IQTChapters: DISPID_NEWENUM plus the custom marshaler that
        /// turns the COM enumerator into an IEnumerator.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.InteropServices.DispId(-4)]
        new System.Collections.IEnumerator GetEnumerator();
        /// <summary>
        /// Remove is declared before Add even though its DispId is higher. Vtable calls use this
        /// declaration order, so swapping the two would send vtable calls to the wrong method.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659458)]
        void Remove([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object Item);
        /// <summary>
        /// Takes no arguments, unlike Remove, which needs a VARIANT item.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659457)]
        void Add();
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("7F9B97B0-D0D0-4036-815B-4E2A874CCD4B"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTHotspot : IQTObject
    {
        /// <summary>
        /// Same shared pair as in IQTChapter; keeping them first and in this order keeps vtable
        /// slots aligned with the COM object.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659737)]
        void _GetObjectProperty([System.Runtime.InteropServices.In] int propertyClass, [System.Runtime.InteropServices.In] int propertyID, [System.Runtime.InteropServices.In] int desiredFormat, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int valueBuffer, [System.Runtime.InteropServices.In] int valueBufferSize, [System.Runtime.InteropServices.In, System.Runtime.InteropServices.Out] ref int outValueSize, [System.Runtime.InteropServices.In] ref int paramArray, [System.Runtime.InteropServices.In] int paramArrayCount);
        [System.Runtime.InteropServices.DispId(659738)]
        void _SetObjectProperty([System.Runtime.InteropServices.In] int propertyClass, [System.Runtime.InteropServices.In] int propertyID, [System.Runtime.InteropServices.In] int valueFormat, [System.Runtime.InteropServices.In] ref int valueBuffer, [System.Runtime.InteropServices.In] int valueBufferSize, [System.Runtime.InteropServices.In] int valueFlags, [System.Runtime.InteropServices.In] ref int paramArray, [System.Runtime.InteropServices.In] int paramArrayCount);
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("C210E589-6B11-41F3-BFD6-79FDF3A206D6"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTHotspots : System.Collections.IEnumerable
    {
        /// <summary>
        /// Same enumerator declaration as the other collections; foreach over IQTHotspots depends
        /// on this custom marshaler.
        /// </summary>
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")][System.Runtime.InteropServices.DispId(-4)]
        new System.Collections.IEnumerator GetEnumerator();
    }
}
namespace QTOLibrary
{
    [System.Runtime.InteropServices.Guid("516DB716-A2D9-4E0C-B724-3B70A2724DE9"), System.Runtime.InteropServices.TypeLibType(System.Runtime.InteropServices.TypeLibTypeFlags.FDual | System.Runtime.InteropServices.TypeLibTypeFlags.FDispatchable)]
    [System.Runtime.InteropServices.ComImport]
    public interface IQTMatrix
    {
        /// <summary>
        /// Each call in this interface goes to the COM object; no matrix state is held on the
        /// managed side.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659457)]
        void SetIdentity();
        [System.Runtime.InteropServices.DispId(659458)]
        void Translate([System.Runtime.InteropServices.In] float OffsetX, [System.Runtime.InteropServices.In] float OffsetY);
        /// <summary>
        /// The three float arguments pass by value as single-precision numbers.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659459)]
        void Rotate([System.Runtime.InteropServices.In] float Degrees, [System.Runtime.InteropServices.In] float AboutX, [System.Runtime.InteropServices.In] float AboutY);
        [System.Runtime.InteropServices.DispId(659460)]
        void SetScale([System.Runtime.InteropServices.In] float ScaleX, [System.Runtime.InteropServices.In] float ScaleY, [System.Runtime.InteropServices.In] float AboutX, [System.Runtime.InteropServices.In] float AboutY);
        [System.Runtime.InteropServices.DispId(659461)]
        void Skew([System.Runtime.InteropServices.In] float SkewX, [System.Runtime.InteropServices.In] float SkewY, [System.Runtime.InteropServices.In] float AboutX, [System.Runtime.InteropServices.In] float AboutY);
        /// <summary>
        /// Each ref QTRECT passes the address of the caller's struct rather than a copy. In marks
        /// both as input only, so nothing is written back.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659462)]
        void RectToRect([System.Runtime.InteropServices.In] ref QTRECT SourceRect, [System.Runtime.InteropServices.In] ref QTRECT DestRect);
        /// <summary>
        /// The VARIANT result arrives as an object, so the caller must cast it to the runtime type
        /// it holds.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659463)]
        [return: System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)]
        object GetElements();
        /// <summary>
        /// The argument is marshaled as a VARIANT, the same form that GetElements returns.
        /// </summary>
        [System.Runtime.InteropServices.DispId(659464)]
        void SetElements([System.Runtime.InteropServices.In, System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.Struct)] object pArray);
    }
}
