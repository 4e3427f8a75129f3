/*
 * Declares managed views of a COM automation library: dual interfaces and coclass wrappers whose
 * extern members run inside the COM object, plus the enums and one struct passed through them.
 * Each call goes through the interop marshaler, which turns strings into BSTRs, object arguments
 * into VARIANTs, and COM enumerators into IEnumerator, so foreach works over the collection types.
 * Many values here are 32-bit integer codes that move unchanged between the enums and int
 * parameters such as annotationID. No type holds managed state, since every method here is either
 * an interface member or extern.
 */
using System;
using System.Collections;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace QTOLibrary
{
	/// <summary>
	/// In a ComImport interface the member order sets the vtable slots, so members must not be
	/// reordered, inserted or removed.
	/// </summary>
	[ComImport, Guid("7B63E33C-76F2-4891-A920-FBF4D91EE33F"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IQTTrack : IQTObject
	{
		/// <summary>
		/// Reads a property chosen by class and ID. Because valueBuffer is a ref int, the address
		/// of the caller's int is passed, and valueBufferSize tells the COM side how large that
		/// buffer is. outValueSize is [In, Out], so the COM side updates it. paramArray is also
		/// passed by address, with paramArrayCount giving its entry count. Every _GetObjectProperty
		/// in this file uses DispId 659737.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659737)]
		void _GetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int desiredFormat, [In, Out] ref int valueBuffer, [In] int valueBufferSize, [In, Out] ref int outValueSize, [In] ref int paramArray, [In] int paramArrayCount);
		/// <summary>
		/// This is the write counterpart of _GetObjectProperty. Here valueBuffer is [In] only, so
		/// nothing is copied back to the caller, and valueFlags takes the place of the out size.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659738)]
		void _SetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int valueFormat, [In] ref int valueBuffer, [In] int valueBufferSize, [In] int valueFlags, [In] ref int paramArray, [In] int paramArrayCount);
		/// <summary>
		/// The getter and the setter of one indexed COM property share DispId 1001. The string
		/// crosses as a BSTR, which the marshaler converts. annotationID takes the int form of an
		/// enum value, e.g. (int)QTAnnotationsEnum.qtAnnotationAlbum.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1001)][return: MarshalAs(UnmanagedType.BStr)]
		string get_Annotation([In] int annotationID);
		/// <summary>
		/// This DispId must stay the same as the one on get_Annotation, because the two accessors
		/// together form one property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1001)]
		void set_Annotation([In] int annotationID, [In, MarshalAs(UnmanagedType.BStr)] string pVal);
		/// <summary>
		/// QTPOINT comes back by value here, while set_Dimensions passes it by ref, that is, as a
		/// pointer to the caller's struct. Rectangle splits the same way with QTRECT.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1008)]
		QTPOINT get_Dimensions();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1008)]
		void set_Dimensions([In] ref QTPOINT pVal);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1015)]
		bool get_HasCharacteristic([In] QTTrackCharacteristicsEnum characteristicID);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1034)]
		QTRECT get_Rectangle();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1034)]
		void set_Rectangle([In] ref QTRECT pVal);
		/// <summary>
		/// This method has its own DispId instead of sharing 1001, so it is a plain method and not
		/// part of the Annotation property.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(1035)]
		void RemoveAnnotation([In] int id);
	}
	[ComImport, Guid("0C1EACCD-B10C-4930-83EB-F147E69F5572"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IQTTracks : IEnumerable
	{
		/// <summary>
		/// DispId -4 is the standard new-enumerator ID. The custom marshaler wraps the returned COM
		/// enumerator as an IEnumerator. The new modifier hides IEnumerable.GetEnumerator, so calls
		/// made through IQTTracks reach this COM member.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(-4)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
		/// <summary>
		/// Item travels as a VARIANT (UnmanagedType.Struct on object), so its type is checked on
		/// the COM side and not by the compiler.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659458)]
		void Remove([In, MarshalAs(UnmanagedType.Struct)] object Item);
	}
	/// <summary>
	/// IQTUtils does not derive from IQTObject, so it has no generic property pair. It only
	/// converts between ints and strings or error codes.
	/// </summary>
	[ComImport, Guid("3CEAE58F-44BD-4905-96DC-971D72780878"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IQTUtils
	{
		/// <summary>
		/// Returns a BSTR-marshaled string built from an int. StringToFourCharCode takes the
		/// opposite direction, from string to int.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659457)][return: MarshalAs(UnmanagedType.BStr)]
		string FourCharCodeToString([In] int fcc);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659458)]
		int StringToFourCharCode([In, MarshalAs(UnmanagedType.BStr)] string strFCC);
		/// <summary>
		/// Both the input and the result are plain ints, so no marshaling conversion happens on
		/// this call.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659459)]
		int QTErrorFromErrorCode([In] int ErrorCode);
	}
	/// <summary>
	/// IQTVRNode declares only the generic property pair, using the same DispIds as in IQTTrack.
	/// </summary>
	[ComImport, TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), Guid("B12C3545-BBDE-4664-A4C4-806FE12F15C3")]
	public interface IQTVRNode : IQTObject
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659737)]
		void _GetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int desiredFormat, [In, Out] ref int valueBuffer, [In] int valueBufferSize, [In, Out] ref int outValueSize, [In] ref int paramArray, [In] int paramArrayCount);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659738)]
		void _SetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int valueFormat, [In] ref int valueBuffer, [In] int valueBufferSize, [In] int valueFlags, [In] ref int paramArray, [In] int paramArrayCount);
	}
	/// <summary>
	/// This collection only enumerates; unlike IQTTracks it has no Remove.
	/// </summary>
	[ComImport, Guid("5F3B7CC7-CA8A-4F35-AC3C-D9DD0CC7D729"), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	public interface IQTVRNodes : IEnumerable
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(-4)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		new IEnumerator GetEnumerator();
	}
	/// <summary>
	/// Every member has an explicit value, so adding or reordering members does not change existing
	/// codes. These values are passed unchanged as the int annotationID of the Annotation methods,
	/// so they must not be edited.
	/// </summary>
	public enum QTAnnotationsEnum
	{
		qtAnnotationAlbum = 1634493037,
		qtAnnotationArtist = 1634890867,
		qtAnnotationArtwork = 1634890871,
		qtAnnotationAuthor = 1635087464,
		qtAnnotationComments = 1668115828,
		qtAnnotationComposer = 1668246896,
		qtAnnotationCopyright = 1668313716,
		qtAnnotationDescription = 1684370275,
		qtAnnotationDirector = 1685352306,
		qtAnnotationFullName = 1851878757,
		qtAnnotationGenre = 1734700658,
		qtAnnotationInformation = 1768842863,
		qtAnnotationOriginalFormat = 1869769062,
		qtAnnotationOriginalSource = 1869769075,
		qtAnnotationPerformers = 1885696614,
		qtAnnotationProducer = 1886547812,
		qtAnnotationSoftware = 1936680564,
		qtAnnotationWriter = 2003989618
	}
	/// <summary>
	/// ClassInterfaceType.None means no managed class interface is generated for this coclass, so
	/// callers reach it through its interfaces. Each extern virtual method runs on the COM object.
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), Guid("0098D378-843B-41A7-A261-77390BF749FA"), ComImport]
	public class QTChapterClass : IQTChapter, QTChapter
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659737)]
		public virtual extern void _GetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int desiredFormat, [In, Out] ref int valueBuffer, [In] int valueBufferSize, [In, Out] ref int outValueSize, [In] ref int paramArray, [In] int paramArrayCount);
		[DispId(659738), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _SetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int valueFormat, [In] ref int valueBuffer, [In] int valueBufferSize, [In] int valueFlags, [In] ref int paramArray, [In] int paramArrayCount);
	}
	/// <summary>
	/// Implementing IEnumerable together with the custom-marshaled GetEnumerator lets foreach walk
	/// the chapters.
	/// </summary>
	[Guid("841EC59E-226D-4D9A-AC1B-2E8AB594B6C7"), ClassInterface(ClassInterfaceType.None), ComImport]
	public class QTChaptersClass : IQTChapters, QTChapters, IEnumerable
	{
		[DispId(-4), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
	/// <summary>
	/// Values rise with speed. qtConnectionSpeedIntranet is int.MaxValue (2147483647), so any
	/// ordered comparison ranks it above every other member.
	/// </summary>
	public enum QTConnectionsSpeedsEnum
	{
		qtConnectionSpeed28_8Kbps = 2800,
		qtConnectionSpeed56Kbps = 5600,
		qtConnectionSpeed112Kbps = 11200,
		qtConnectionSpeed256Kbps = 25600,
		qtConnectionSpeed384Kbps = 38400,
		qtConnectionSpeed512Kbps = 51200,
		qtConnectionSpeed768Kbps = 76800,
		qtConnectionSpeed1Mbps = 100000,
		qtConnectionSpeed1_5Mbps = 150000,
		qtConnectionSpeedIntranet = 2147483647
	}
	/// <summary>
	/// These members have no explicit values, so they get 0 to 3 in declared order:
	/// SetErrorCodeOnly is 0 and ReturnErrorCode is 3. Inserting or reordering members shifts every
	/// later value.
	/// </summary>
	public enum QTErrorHandlingOptionsEnum
	{
		qtErrorHandlingSetErrorCodeOnly,
		qtErrorHandlingFireErrorEvent,
		qtErrorHandlingRaiseException,
		qtErrorHandlingReturnErrorCode
	}
	/// <summary>
	/// These are the event classes taken as the first argument of QTEventListenersClass.Add and
	/// Remove.
	/// </summary>
	public enum QTEventClassesEnum
	{
		qtEventClassAudio = 1635083369,
		qtEventClassSpatial = 1936745317,
		qtEventClassStateChange = 1937006964,
		qtEventClassTemporal = 1953066341,
		qtEventClassApplicationRequest = 1634758764,
		qtEventClassProgress = 1886545779
	}
	/// <summary>
	/// Some values equal members of other enums: qtEventAudioMuteDidChange and
	/// qtEventParamAudioMute are both 1836414053. A raw int alone therefore cannot tell which enum
	/// it came from.
	/// </summary>
	public enum QTEventIDsEnum
	{
		qtEventAudioVolumeDidChange = 1668706156,
		qtEventAudioMuteDidChange = 1836414053,
		qtEventAudioBalanceDidChange = 1650551923,
		qtEventSizeDidChange = 1936292453,
		qtEventRateWillChange = 1918989413,
		qtEventChapterListDidChange = 1667785072,
		qtEventCurrentChapterDidChange = 1668183405,
		qtEventLoadStateDidChange = 1819238756,
		qtEventMovieDidEnd = 1835363940,
		qtEventMovieSelectionDidChange = 1936024424,
		qtEventMovieWasEdited = 1701079412,
		qtEventTimeWillChange = 1668573549,
		qtEventEnterFullScreenRequest = 1718839151,
		qtEventExitFullScreenRequest = 1718838648,
		qtEventCloseWindowRequest = 1668050803,
		qtEventLinkToURLRequest = 1819636332,
		qtEventShowStatusStringRequest = 1937011827,
		qtEventShowMessageStringRequest = 1936552807,
		qtEventGetNextURLRequest = 1852143732,
		qtEventExportProgress = 1702391924
	}
	/// <summary>
	/// Sequential layout with Pack = 4 and four int fields gives a 16-byte struct whose field order
	/// is its binary layout. Reordering or inserting fields changes what native code reads.
	/// </summary>
	[StructLayout(LayoutKind.Sequential, Pack = 4), Guid("41CB181D-5877-4D2A-81F3-85CAB5306DB9")]
	public struct QTEventListener
	{
		public int EventClass;
		public int EventID;
		public int Flags;
		public int Context;
	}
	[ComImport, ClassInterface(ClassInterfaceType.None), Guid("200C1EF3-9EB9-4FC7-BF55-46F19EBDF96A")]
	public class QTEventListenersClass : IQTEventListeners, QTEventListeners
	{
		/// <summary>
		/// Flags and Context are optional VARIANTs. C# callers may leave them out, and a
		/// missing-argument marker is passed in their place.
		/// </summary>
		[DispId(659457), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Add([In] QTEventClassesEnum EventClass, [In] QTEventIDsEnum EventID, [MarshalAs(UnmanagedType.Struct), Optional, In] object Flags, [Optional, MarshalAs(UnmanagedType.Struct), In] object Context);
		/// <summary>
		/// Remove takes only the class and ID pair, not the Flags or Context that were given to
		/// Add.
		/// </summary>
		[DispId(659458), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Remove([In] QTEventClassesEnum EventClass, [In] QTEventIDsEnum EventID);
		[DispId(659459), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void RemoveAll();
	}
	[ComImport, Guid("4BD4ADEE-26BB-4874-9FC7-EA835F91ACED"), ClassInterface(ClassInterfaceType.None)]
	public class QTEventObjectClass : IQTEventObject, QTEventObject
	{
		/// <summary>
		/// Returns one parameter as a VARIANT unboxed to object, which the caller must cast.
		/// GetParams instead returns a CFObject interface.
		/// </summary>
		[DispId(659464), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetParam([In] QTEventObjectParametersEnum ParameterID);
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659465)][return: MarshalAs(UnmanagedType.Interface)]
		public virtual extern CFObject GetParams();
	}
	/// <summary>
	/// qtEventParamMovieTime equals qtEventClassTemporal (1953066341), and qtEventParamLoadState
	/// equals qtEventClassStateChange (1937006964). The parameter codes therefore overlap event
	/// class codes.
	/// </summary>
	public enum QTEventObjectParametersEnum
	{
		qtEventParamAudioVolume = 1987013741,
		qtEventParamAudioMute = 1836414053,
		qtEventParamAudioBalance = 1650551923,
		qtEventParamMovieTime = 1953066341,
		qtEventParamMovieRate = 1918989413,
		qtEventParamStatusString = 1937012083,
		qtEventParamStatusCode = 1935896420,
		qtEventParamMessageString = 1836282994,
		qtEventParamURL = 1970433119,
		qtEventParamLoadState = 1937006964,
		qtEventParamSelectionStart = 1936026739,
		qtEventParamSelectionDuration = 1936026724,
		qtEventParamChapterIndex = 1853189474,
		qtEventParamAmount = 1634561652
	}
	[ComImport, Guid("E46C7ED1-C750-4C41-A8BB-A0EE2B87C5C9"), ClassInterface(ClassInterfaceType.None)]
	public class QTExporterClass : IQTExporter, QTExporter
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659737)]
		public virtual extern void _GetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int desiredFormat, [In, Out] ref int valueBuffer, [In] int valueBufferSize, [In, Out] ref int outValueSize, [In] ref int paramArray, [In] int paramArrayCount);
		[DispId(659738), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _SetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int valueFormat, [In] ref int valueBuffer, [In] int valueBufferSize, [In] int valueFlags, [In] ref int paramArray, [In] int paramArrayCount);
		/// <summary>
		/// Takes any IQTObject. IQTTrack and IQTVRNode both derive from IQTObject, so either one
		/// can be passed as the source.
		/// </summary>
		[DispId(659458), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetDataSource([In, MarshalAs(UnmanagedType.Interface)] IQTObject pDataSource);
		/// <summary>
		/// The dialog and export methods use DispIds 8193 to 8196, a range separate from the 659xxx
		/// IDs of the other members.
		/// </summary>
		[DispId(8193), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowSettingsDialog();
		[DispId(8194), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void ShowExportDialog();
		[DispId(8195), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void BeginExport();
		[MethodImpl(MethodImplOptions.InternalCall), DispId(8196)]
		public virtual extern void CancelExport();
	}
	[ComImport, Guid("89D8BDCD-9C5F-4574-B578-8E23F9CBDD95"), ClassInterface(ClassInterfaceType.None)]
	public class QTExportersClass : IQTExporters, QTExporters, IEnumerable
	{
		[DispId(-4), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
		/// <summary>
		/// Item crosses as a VARIANT, the same as in IQTTracks.Remove, which shares DispId 659458.
		/// DispIds are per interface, so this sharing does not clash.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659458)]
		public virtual extern void Remove([In, MarshalAs(UnmanagedType.Struct)] object Item);
		/// <summary>
		/// Add takes no arguments and returns nothing.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659457)]
		public virtual extern void Add();
	}
	/// <summary>
	/// These are bit flags combined with |. Each nonzero member is a single power of two, so
	/// CaseSensitive | WrapAround is 2 | 8 = 10, while qtFindTextDefaultFlags (0) sets no bits. The
	/// enum has no [Flags] attribute, so ToString on a combination prints the number, not the
	/// names.
	/// </summary>
	public enum QTFindTextFlagsEnum
	{
		qtFindTextFlagCaseSensitive = 2,
		qtFindTextFlagReverseSearch = 4,
		qtFindTextFlagWrapAround = 8,
		/// <summary>
		/// The members from 65536 (0x10000) upward use higher bits than the first three, so the two
		/// groups never overlap when they are combined.
		/// </summary>
		qtFindTextDontGoToFoundTime = 65536,
		qtFindTextDontHiliteFoundText = 131072,
		qtFindTextOneTrackOnly = 262144,
		qtFindTextEnabledTracksOnly = 524288,
		qtFindTextDefaultFlags = 0
	}
	[ClassInterface(ClassInterfaceType.None), Guid("69B51ED1-7975-4EF5-A494-8C683A091790"), ComImport]
	public class QTHotspotClass : IQTHotspot, QTHotspot
	{
		[DispId(659737), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _GetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int desiredFormat, [In, Out] ref int valueBuffer, [In] int valueBufferSize, [In, Out] ref int outValueSize, [In] ref int paramArray, [In] int paramArrayCount);
		[DispId(659738), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void _SetObjectProperty([In] int propertyClass, [In] int propertyID, [In] int valueFormat, [In] ref int valueBuffer, [In] int valueBufferSize, [In] int valueFlags, [In] ref int paramArray, [In] int paramArrayCount);
	}
	[ClassInterface(ClassInterfaceType.None), ComImport, Guid("6F1F8C67-9046-4AAB-B199-9D95119568DF")]
	public class QTHotspotsClass : IQTHotspots, QTHotspots, IEnumerable
	{
		[DispId(-4), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType = "System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a")]
		public virtual extern IEnumerator GetEnumerator();
	}
	/// <summary>
	/// Of the coclasses in this file, only this one carries FCanCreate, so it can be created
	/// directly, e.g. new QTMatrixClass().
	/// </summary>
	[ClassInterface(ClassInterfaceType.None), ComImport, Guid("A882BDEE-BD01-4B16-9EAF-04B74A43DF7C"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
	public class QTMatrixClass : IQTMatrix, QTMatrix
	{
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659457)]
		public virtual extern void SetIdentity();
		[DispId(659458), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Translate([In] float OffsetX, [In] float OffsetY);
		/// <summary>
		/// Rotate, SetScale and Skew each take an AboutX, AboutY point as their centre, while
		/// Translate and SetIdentity take none.
		/// </summary>
		[DispId(659459), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Rotate([In] float Degrees, [In] float AboutX, [In] float AboutY);
		[DispId(659460), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetScale([In] float ScaleX, [In] float ScaleY, [In] float AboutX, [In] float AboutY);
		[DispId(659461), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Skew([In] float SkewX, [In] float SkewY, [In] float AboutX, [In] float AboutY);
		/// <summary>
		/// Both rectangles pass by ref, that is, as pointers, and are marked [In] only, so changes
		/// made on the COM side are not copied back.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall), DispId(659462)]
		public virtual extern void RectToRect([In] ref QTRECT SourceRect, [In] ref QTRECT DestRect);
		/// <summary>
		/// The elements cross as a VARIANT in both directions, so their array shape is not fixed by
		/// this signature.
		/// </summary>
		[DispId(659463), MethodImpl(MethodImplOptions.InternalCall)][return: MarshalAs(UnmanagedType.Struct)]
		public virtual extern object GetElements();
		[DispId(659464), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetElements([In, MarshalAs(UnmanagedType.Struct)] object pArray);
	}
	/// <summary>
	/// These members have implicit values 0 to 6 in declared order, e.g. qtScaleMatrixType is 2 and
	/// qtPerspectiveMatrixType is 6.
	/// </summary>
	public enum QTMatrixTypes
	{
		qtIdentityMatrixType,
		qtTranslateMatrixType,
		qtScaleMatrixType,
		qtScaleTranslateMatrixType,
		qtLinearMatrixType,
		qtLinearTranslateMatrixType,
		qtPerspectiveMatrixType
	}
}
