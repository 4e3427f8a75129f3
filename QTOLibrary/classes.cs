/*
 * Declares managed bindings for a set of COM classes, interfaces and enums so .NET code can create
 * and call those objects. Every class and interface carries ComImport and a Guid, and every method
 * is an extern runtime stub, so no managed logic runs here: the runtime forwards each call to the
 * COM object. Strings cross as BSTRs, optional or untyped arguments as VARIANTs, and collection
 * enumerators go through a custom marshaler. Event interfaces and matching delegates carry error
 * and event callbacks back to managed handlers, and the two enums supply the integer codes that
 * some methods take.
 */
namespace QTOLibrary
{
    using System;
    using System.Collections;
    using System.Runtime.ExceptionServices;
    using System.Runtime.InteropServices;
    using System.Runtime.Versioning;
    using System.Runtime.CompilerServices;
    
    
    /// <summary>
    /// Wraps a creatable COM class for conversion helpers; with ClassInterfaceType.None no class
    /// interface is generated, so callers reach these members through the implemented interfaces,
    /// and the Guid must match the registered class or creating it with new fails.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [Guid("C69EBBD4-3B66-4BF6-BE1B-E2B44C5154B2")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QTUtilsClass : IQTUtils, QTUtils
    {
        
        /// <summary>
        /// The runtime copies the returned BSTR into a managed string and frees the native one, so
        /// callers never release it themselves.
        /// </summary>
        [DispId(659457)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string FourCharCodeToString([In()] int fcc);
        
        /// <summary>
        /// Inverse direction of FourCharCodeToString: the managed string is marshaled in as a BSTR
        /// and the result comes back as a plain 32-bit int.
        /// </summary>
        [DispId(659458)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int StringToFourCharCode([In()] [MarshalAs(UnmanagedType.BStr)] string strFCC);
        
        [DispId(659459)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern int QTErrorFromErrorCode([In()] int ErrorCode);
    }
    
    
    /// <summary>
    /// Because this interface is IUnknown-based, calls bind by vtable slot in declaration order, so
    /// reordering, inserting or removing methods here sends calls to the wrong native entry.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("EB0DCF74-D462-4FF6-855C-C40BB17CB8DA")]
    [ComImport()]
    public interface _IQTBaseObjectPriv
    {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _FireErrorEvent([In()] int ErrorCode);
        
        [return: MarshalAs(UnmanagedType.Interface)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        Error _GetErrorObject();
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        int _GetErrorHandlingOption();
        
        /// <summary>
        /// Cancel is passed by reference in both directions, so a value set on the native side is
        /// copied back into the caller's variable after the call.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _FireQTEvent([In()] int MsgClass, [In()] int MsgID, [In()] int Flags, [In()] int MsgRef, [In()] [Out()] ref bool Cancel);
    }
    
    
    /// <summary>
    /// Handler type for the Error callback of _IQTObjectEvents; its single int parameter matches
    /// that method's signature, which the event binding relies on.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IQTObjectEvents_ErrorEventHandler(int ErrorCode);
    
    
    /// <summary>
    /// Handler type for the QTEvent callback; the parameter list mirrors _IQTObjectEvents.QTEvent,
    /// and a handler that sets Cancel returns that value to the object that raised the event.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IQTObjectEvents_QTEventEventHandler([In()] int EventClass, [In()] int EventID, [In()] int Flags, [MarshalAs(UnmanagedType.Interface)] [In()] QTEventObject EventObject, [In()] [Out()] ref bool Cancel);
    
    
    /// <summary>
    /// Outgoing event interface dispatched through IDispatch, so calls bind by DispId rather than
    /// by order; QTEvent is DispId 1 and Error is DispId 2, and changing either breaks delivery.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FDispatchable)]
    [Guid("706BC692-B613-4B6E-97E7-2C2104C1D06E")]
    [InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    [ComImport()]
    public interface _IQTObjectEvents
    {
        
        [DispId(1)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void QTEvent([In()] int EventClass, [In()] int EventID, [In()] int Flags, [In()] [MarshalAs(UnmanagedType.Interface)] QTEventObject EventObject, [In()] [Out()] ref bool Cancel);
        
        [DispId(2)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void Error(int ErrorCode);
    }
    
    
    /// <summary>
    /// Another IUnknown-based interface, so its two methods are bound by vtable position just as in
    /// _IQTBaseObjectPriv.
    /// </summary>
    [InterfaceType(ComInterfaceType.InterfaceIsIUnknown)]
    [Guid("B3C1F670-4DB1-4508-82C8-8C125D39C7A8")]
    [ComImport()]
    public interface _IQTControlFireEvent
    {
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _Fire_QTEvent([In()] int EventClass, [In()] int EventID, [In()] int Flags, [MarshalAs(UnmanagedType.Interface)] [In()] QTEventObject EventObject, [In()] [Out()] ref bool Cancel);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void _Fire_Error([In()] int ErrorCode, int Origin);
    }
    
    
    /// <summary>
    /// Settings object whose property get and set use the same DispIds, 659737 and 659738, as the
    /// node, track and stream classes below.
    /// </summary>
    [Guid("2063DEEB-6B23-40FD-AE0E-49C4FD41AA35")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QTSettingsClass : IQTSettings, QTSettings
    {
        
        /// <summary>
        /// Callers pass the first int of a buffer by reference along with its size; outValueSize is
        /// written back with the size the native side reports, and paramArray plus paramArrayCount
        /// describe extra arguments.
        /// </summary>
        [DispId(659737)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [Out()] [In()] ref int valueBuffer, [In()] int valueBufferSize, [Out()] [In()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        [DispId(659738)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        /// <summary>
        /// get_MediaKey and set_MediaKey share DispId 659475, which makes them the read and write
        /// accessors of one indexed property keyed by keyName.
        /// </summary>
        [DispId(659475)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_MediaKey([In()] [MarshalAs(UnmanagedType.BStr)] string keyName);
        
        [DispId(659475)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_MediaKey([In()] [MarshalAs(UnmanagedType.BStr)] string keyName, [In()] [MarshalAs(UnmanagedType.BStr)] string pVal);
        
        [DispId(659477)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void DeleteMediaKey([In()] [MarshalAs(UnmanagedType.BStr)] string keyName);
        
        /// <summary>
        /// The flags parameter is marshaled as a VARIANT and marked Optional, so callers may leave
        /// it out instead of choosing a value.
        /// </summary>
        [DispId(659476)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void EmptyDownloadCache([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object inFlags);
    }
    
    
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("8BD76371-A323-44BE-96C6-6568BC5D5BEE")]
    [ComImport()]
    public class QTVRNodeClass : IQTVRNode, QTVRNode
    {
        
        [DispId(659737)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [Out()] [In()] ref int valueBuffer, [In()] int valueBufferSize, [Out()] [In()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        [DispId(659738)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
    }
    
    
    /// <summary>
    /// DispId -4 is the standard DISPID_NEWENUM, so the runtime fetches the native enumerator
    /// through it; the custom marshaler turns that into an IEnumerator so managed code can use
    /// foreach over the collection.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("D428018D-8748-4E6B-A934-0C2DC5DE8382")]
    [ComImport()]
    public class QTVRNodesClass : IQTVRNodes, QTVRNodes, IEnumerable
    {
        
        /// <summary>
        /// The MarshalType string names the marshaler by its full assembly-qualified name, so it
        /// must resolve to a loadable assembly at runtime or the first enumeration call fails.
        /// </summary>
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern IEnumerator GetEnumerator();
    }
    
    
    [Guid("FB097A8B-16D5-43D2-B250-7255C5A89FA3")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QTTracksClass : IQTTracks, QTTracks, IEnumerable
    {
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern IEnumerator GetEnumerator();
        
        /// <summary>
        /// Item is marshaled as a VARIANT, so any value the COM marshaler can box into one is
        /// accepted and interpreted by the native collection.
        /// </summary>
        [DispId(659458)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Remove([In()] [MarshalAs(UnmanagedType.Struct)] object Item);
    }
    
    
    /// <summary>
    /// Track object that exposes property access both publicly and through IQTObject; the explicit
    /// implementations further down handle calls made through an IQTObject reference.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("77CC2139-8CC0-4528-91FC-F91154554A37")]
    [ComImport()]
    public class QTTrackClass : IQTTrack, QTTrack, IQTObject
    {
        
        [DispId(659737)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [Out()] [In()] ref int valueBuffer, [In()] int valueBufferSize, [Out()] [In()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        [DispId(659738)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        /// <summary>
        /// Getter and setter share DispId 1001 and take annotationID as an index, so they act as
        /// one indexed string property.
        /// </summary>
        [DispId(1001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_Annotation([In()] int annotationID);
        
        [DispId(1001)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Annotation([In()] int annotationID, [In()] [MarshalAs(UnmanagedType.BStr)] string pVal);
        
        /// <summary>
        /// The point struct is returned by value; the matching setter takes it by reference, so the
        /// native side reads the caller's copy in place.
        /// </summary>
        [DispId(1008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern QTPOINT get_Dimensions();
        
        [DispId(1008)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Dimensions([In()] ref QTPOINT pVal);
        
        /// <summary>
        /// characteristicID is passed as the enum's underlying int, so a value cast from an int
        /// outside QTTrackCharacteristicsEnum still reaches the native call unchecked.
        /// </summary>
        [DispId(1015)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool get_HasCharacteristic([In()] QTTrackCharacteristicsEnum characteristicID);
        
        [DispId(1034)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern QTRECT get_Rectangle();
        
        [DispId(1034)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Rectangle([In()] ref QTRECT pVal);
        
        [DispId(1035)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAnnotation([In()] int id);
        
        /// <summary>
        /// Explicit IQTObject implementation; it and its setter twin are separate slots from the
        /// public virtual methods above, though both are bound by the runtime to the COM object.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IQTObject._GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [Out()] [In()] ref int valueBuffer, [In()] int valueBufferSize, [Out()] [In()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        extern void IQTObject._SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
    }
    
    
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("2684CAD6-07AE-4B04-A0DC-330729B26255")]
    [ComImport()]
    public class QTStreamsClass : IQTStreams, QTStreams, IEnumerable
    {
        
        [DispId(-4)]
        [return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern IEnumerator GetEnumerator();
    }
    
    
    [Guid("41E7F020-A9DF-4C2E-A063-E0945AF5CFE3")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport()]
    public class QTStreamClass : IQTStream, QTStream
    {
        
        [DispId(659737)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [Out()] [In()] ref int valueBuffer, [In()] int valueBufferSize, [Out()] [In()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
        
        [DispId(659738)]
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
    }
    
    
    /// <summary>
    /// Each member is a fixed 32-bit code handed to get_HasCharacteristic; the values are distinct
    /// and not bit flags, so test them by equality, never by masking.
    /// </summary>
    public enum QTTrackCharacteristicsEnum
    {
        
        qtTrackCharacteristicHasVideo = 1702454643,
        
        qtTrackCharacteristicIsInteractive = 1064595321,
        
        qtTrackCharacteristicIsStreaming = 1937011263,
        
        qtTrackCharacteristicHasAudio = 1700885107,
        
        qtTrackCharacteristicHasDuration = 1685418559,
        
        qtTrackCharacteristicHasText = 1954051135,
        
        qtTrackCharacteristicCanSendVideo = 1937138751,
        
        qtTrackCharacteristicNonLinear = 1852598591,
        
        qtTrackCharacteristicCanStep = 1937010751,
        
        qtTrackCharacteristicHasSkinData = 1936420415,
        
        qtTrackCharacteristicProvidesKeyFocus = 1801812287,
        
        qtTrackCharacteristicHasVideoFrameRate = 1986425407,
        
        qtTrackCharacteristicHasMPEG = 1835495487,
    }
    
    
    /// <summary>
    /// Members after StraightAlpha take implicit values, so PreWhiteAlpha is 257, PreBlackAlpha
    /// 258, Composition 259, StraightAlphaBlend 260 and PreMulColorAlpha 261; inserting a member in
    /// that run shifts every later value.
    /// </summary>
    public enum QTTransferModesEnum
    {
        
        /// <summary>
        /// With no initializer this first member is 0.
        /// </summary>
        qtTransferModeNone,
        
        qtTransferModeBlend = 32,
        
        qtTransferModeDitherCopy = 64,
        
        qtTransferModeStraightAlpha = 256,
        
        /// <summary>
        /// Implicitly 257, one more than qtTransferModeStraightAlpha.
        /// </summary>
        qtTransferModePreWhiteAlpha,
        
        qtTransferModePreBlackAlpha,
        
        qtTransferModeComposition,
        
        qtTransferModeStraightAlphaBlend,
        
        /// <summary>
        /// Implicitly 261, the last in the run that starts at 256.
        /// </summary>
        qtTransferModePreMulColorAlpha,
    }
}
