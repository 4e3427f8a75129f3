/*
 * Lets callers write new QTSettings() and similar for each QuickTime COM class: the compiler turns
 * that into creating the class named in CoClass, and the object is then asked for the Guid shown.
 * Where the base interface appears in objectinterfaces.cs, the Guid here matches it, as with
 * IQTQuickTime, IQTSettings, IQTStream and IQTStreams. Only QTQuickTime also inherits
 * _IQTObjectEvents_Event, so it alone exposes the QTEvent and Error events.
 */
using System.Runtime.InteropServices;

namespace QTOLibrary
{
	/// <summary>
	/// The coclass interfaces: each names its class's default interface, with that interface's Guid,
	/// and CoClass ties it to the class that COM creates. They declare no members of their own.
	/// </summary>
	[ComImport, Guid("6D307784-BE9F-46D9-A8DA-21EFD156F3CA"), CoClass(typeof(QTQuickTimeClass))]
	public interface QTQuickTime : IQTQuickTime, _IQTObjectEvents_Event
	{
	}
	/// <summary>
	/// Error inherits only IQTError, so unlike QTQuickTime it does not take the
	/// _IQTObjectEvents_Event events.
	/// </summary>
	[ComImport, Guid("70E6D439-F975-4969-83C5-855534600B3A"), CoClass(typeof(ErrorClass))]
	public interface Error : IQTError
	{
	}
	[ComImport, Guid("F10FB760-2AFB-48B4-AD2E-800865A23232"), CoClass(typeof(QTEventObjectClass))]
	public interface QTEventObject : IQTEventObject
	{
	}
	[ComImport, Guid("47ECAC10-2F4B-4F79-8702-ECE38A887E8A"), CoClass(typeof(CFObjectClass))]
	public interface CFObject : ICFObject
	{
	}
	[ComImport, Guid("A3732EA4-F490-4F30-8C7B-37750215D11F"), CoClass(typeof(CFObjectsClass))]
	public interface CFObjects : ICFObjects
	{
	}
	/// <summary>
	/// This Guid equals IQTSettings' Guid. If the two drift apart, the new object is asked for an
	/// interface it was not built around.
	/// </summary>
	[ComImport, Guid("7C1139DF-A316-4C15-AD77-E32381887D08"), CoClass(typeof(QTSettingsClass))]
	public interface QTSettings : IQTSettings
	{
	}
	[ComImport, Guid("3CEAE58F-44BD-4905-96DC-971D72780878"), CoClass(typeof(QTUtilsClass))]
	public interface QTUtils : IQTUtils
	{
	}
	[ComImport, Guid("B12C3545-BBDE-4664-A4C4-806FE12F15C3"), CoClass(typeof(QTVRNodeClass))]
	public interface QTVRNode : IQTVRNode
	{
	}
	[ComImport, Guid("5F3B7CC7-CA8A-4F35-AC3C-D9DD0CC7D729"), CoClass(typeof(QTVRNodesClass))]
	public interface QTVRNodes : IQTVRNodes
	{
	}
	[ComImport, Guid("7B63E33C-76F2-4891-A920-FBF4D91EE33F"), CoClass(typeof(QTTrackClass))]
	public interface QTTrack : IQTTrack
	{
	}
	[ComImport, Guid("0C1EACCD-B10C-4930-83EB-F147E69F5572"), CoClass(typeof(QTTracksClass))]
	public interface QTTracks : IQTTracks
	{
	}
	/// <summary>
	/// This Guid is the same as IQTStream's, so the created object is queried for IQTStream itself.
	/// </summary>
	[ComImport, Guid("BEE6A65B-92EB-4F66-8793-749905A024F4"), CoClass(typeof(QTStreamClass))]
	public interface QTStream : IQTStream
	{
	}
	/// <summary>
	/// IQTStreams derives from IEnumerable through a DISPID_NEWENUM GetEnumerator, so foreach can
	/// walk a QTStreams.
	/// </summary>
	[ComImport, Guid("D75A4EFE-6E14-4338-8800-2E7A91C07BE4"), CoClass(typeof(QTStreamsClass))]
	public interface QTStreams : IQTStreams
	{
	}
	[ComImport, Guid("2A7BCC60-AE86-4707-81A9-CD2227BBD97A"), CoClass(typeof(QTChapterClass))]
	public interface QTChapter : IQTChapter
	{
	}
	[ComImport, Guid("F0B2D3E8-7B9C-407A-9F82-C56E3F9533D0"), CoClass(typeof(QTChaptersClass))]
	public interface QTChapters : IQTChapters
	{
	}
	[ComImport, Guid("D464A8C3-5BC8-48FB-B1F6-7EA0A32E9BB8"), CoClass(typeof(QTEventListenersClass))]
	public interface QTEventListeners : IQTEventListeners
	{
	}
	[ComImport, Guid("0CCD18D4-4DE3-4CB6-9DB7-4232A8A066D3"), CoClass(typeof(QTExporterClass))]
	public interface QTExporter : IQTExporter
	{
	}
	[ComImport, Guid("88B370F8-683E-4403-855E-0783E2A7CE34"), CoClass(typeof(QTExportersClass))]
	public interface QTExporters : IQTExporters
	{
	}
	[ComImport, Guid("7F9B97B0-D0D0-4036-815B-4E2A874CCD4B"), CoClass(typeof(QTHotspotClass))]
	public interface QTHotspot : IQTHotspot
	{
	}
	[ComImport, Guid("C210E589-6B11-41F3-BFD6-79FDF3A206D6"), CoClass(typeof(QTHotspotsClass))]
	public interface QTHotspots : IQTHotspots
	{
	}
	/// <summary>
	/// As with the other interfaces, new QTMatrix() gives IQTMatrix's members directly, with no
	/// cast needed.
	/// </summary>
	[ComImport, Guid("516DB716-A2D9-4E0C-B724-3B70A2724DE9"), CoClass(typeof(QTMatrixClass))]
	public interface QTMatrix : IQTMatrix
	{
	}
}
