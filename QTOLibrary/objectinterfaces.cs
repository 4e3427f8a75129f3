/*
 * Declares COM interfaces that the runtime binds to unmanaged objects by Guid, so a COM object can
 * be cast to one of them and its members called. IQTObject supplies a generic property get/set
 * pair. Each derived interface repeats that pair first, because COM vtable slots follow
 * declaration order and a ComImport interface does not inherit its base's slots. IQTStreams
 * exposes a COM enumerator so foreach can walk a collection.
 */
namespace QTOLibrary
{
	using System.Runtime.InteropServices;
	using System;
	using System.Runtime.CompilerServices;
	
	/// <summary>
	/// The Dual and Dispatchable flags let the interface be called through its vtable or through
	/// IDispatch by DispId.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("508F76F6-A356-4779-A592-89AA398670BA")]
	[ComImport()]
	public interface IQTObject
	{
		
		/// <summary>
		/// Has no managed body, so the runtime forwards the call to the COM object. Because
		/// valueBuffer and paramArray are passed by ref, the native side receives the address of
		/// the caller's int. valueBufferSize and paramArrayCount travel by value beside them, and
		/// outValueSize is In/Out, so the native side can change it.
		/// </summary>
		[DispId(659737)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [In()] [Out()] ref int valueBuffer, [In()] int valueBufferSize, [In()] [Out()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
		/// <summary>
		/// Mirrors the getter, except that valueBuffer is in-only, so changes the native side makes
		/// to it are not copied back.
		/// </summary>
		[DispId(659738)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
	}
	
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("6D307784-BE9F-46D9-A8DA-21EFD156F3CA")]
	[ComImport()]
	public interface IQTQuickTime : IQTObject
	{
		
		/// <summary>
		/// Redeclared with new and the same DispId so that this pair fills the first vtable slots
		/// of IQTQuickTime, as it does in IQTObject. Without it, get_ComponentVersion would land on
		/// the wrong slot.
		/// </summary>
		[DispId(659737)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [In()] [Out()] ref int valueBuffer, [In()] int valueBufferSize, [In()] [Out()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
		[DispId(659738)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
		
		/// <summary>
		/// A read-only property getter. Its three ints go by value, and the int result is taken
		/// from the COM method's return value.
		/// </summary>
		[DispId(4103)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		int get_ComponentVersion([In()] int Type, [In()] int SubType, [In()] int Manufacturer);
	}
	
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("7C1139DF-A316-4C15-AD77-E32381887D08")]
	[ComImport()]
	public interface IQTSettings : IQTObject
	{
		
		[DispId(659737)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [In()] [Out()] ref int valueBuffer, [In()] int valueBufferSize, [In()] [Out()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
		[DispId(659738)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
		
		/// <summary>
		/// The getter and setter share DispId 659475 because they are the two accessors of one
		/// property indexed by keyName. Strings cross as BSTRs.
		/// </summary>
		[DispId(659475)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		string get_MediaKey([In()] [MarshalAs(UnmanagedType.BStr)] string keyName);
		[DispId(659475)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void set_MediaKey([In()] [MarshalAs(UnmanagedType.BStr)] string keyName, [In()] [MarshalAs(UnmanagedType.BStr)] string pVal);
		
		[DispId(659477)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void DeleteMediaKey([In()] [MarshalAs(UnmanagedType.BStr)] string keyName);
		
		/// <summary>
		/// The flags argument is marshaled as a VARIANT (UnmanagedType.Struct) and marked Optional,
		/// so COM-aware callers may leave it out.
		/// </summary>
		[DispId(659476)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void EmptyDownloadCache([In()] [Optional()] [MarshalAs(UnmanagedType.Struct)] object inFlags);
	}
	
	/// <summary>
	/// Adds nothing beyond the inherited pair, which it still redeclares so that its vtable
	/// matches.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("BEE6A65B-92EB-4F66-8793-749905A024F4")]
	[ComImport()]
	public interface IQTStream : IQTObject
	{
		
		[DispId(659737)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void _GetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int desiredFormat, [In()] [Out()] ref int valueBuffer, [In()] int valueBufferSize, [In()] [Out()] ref int outValueSize, [In()] ref int paramArray, [In()] int paramArrayCount);
		[DispId(659738)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		new void _SetObjectProperty([In()] int propertyClass, [In()] int propertyID, [In()] int valueFormat, [In()] ref int valueBuffer, [In()] int valueBufferSize, [In()] int valueFlags, [In()] ref int paramArray, [In()] int paramArrayCount);
	}
	
	/// <summary>
	/// Does not derive from IQTObject, so it has no property pair and offers only enumeration.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("D75A4EFE-6E14-4338-8800-2E7A91C07BE4")]
	[ComImport()]
	public interface IQTStreams : System.Collections.IEnumerable
	{
		
		/// <summary>
		/// DispId -4 is the standard DISPID_NEWENUM. The custom marshaler wraps the returned
		/// IEnumVARIANT in a managed IEnumerator, and new replaces IEnumerable.GetEnumerator so
		/// that foreach goes through this COM member.
		/// </summary>
		[DispId(-4)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.CustomMarshaler, MarshalType="System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler, " +
            "CustomMarshalers, Version=2.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11" +
            "d50a3a")]
		new System.Collections.IEnumerator GetEnumerator();
	}
}
