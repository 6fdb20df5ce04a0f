/*
 * Declares the dispatch interface of a collection of view objects in the COM server, with the same
 * Add, Insert, Remove and RemoveAll shape as the tables collection.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ObneMex
{
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[Guid("60FFF561-D8B1-11CE-896E-0000E8A49FA0")]
	[ComImport]
	public interface _CSAPTaFacViews
	{
		[DispId(2)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);

		/// <summary>
		/// Unlike Remove and Item, the position here is a plain int instead of a VARIANT.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(3)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Insert(int lWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(4)]
		bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhere);

		/// <summary>
		/// Item has DispId 5, not 0, so it is not the default member and must be called by name.
		/// </summary>
		[DispId(5)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		void RemoveAll();
	}
}
