/*
 * Declares the dispatch interface of a collection of table objects held by an unmanaged COM
 * server. Positions and items are passed as VARIANTs, so the server interprets what vaWhere and
 * vaWhat hold, and members that hand back an entry return it as an IDispatch object.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ObneMex
{
	[Guid("CBD62A00-1DBB-11CF-8985-0000E8A49FA0")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _CSAPTaFacTables
	{
		[DispId(2)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);

		/// <summary>
		/// Reports its outcome as a bool instead of returning the removed entry.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhere);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[DispId(4)]
		object Insert([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);

		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Unload([MarshalAs(UnmanagedType.Struct)] object vaWhat);

		/// <summary>
		/// DispId 0 makes this the collection's default member, so indexing the object by vaWhere
		/// reaches it without a name.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[SpecialName]
		[DispId(0)]
		object get__Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);

		[DispId(6)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void RemoveAll();

		[DispId(7)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Replace([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
	}
}
