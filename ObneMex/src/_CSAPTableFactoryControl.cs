/*
 * Declares the hidden dispatch interface of a factory control from which callers obtain new table,
 * tables-collection and structure objects, each returned as an IDispatch wrapper, and through
 * which they pass setup values to the server. FHidden keeps the interface out of type-library
 * browsers without changing how calls are routed.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ObneMex
{
	[Guid("87D2850F-6B43-101C-92CE-10005AF5DF4D")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[ComImport]
	[TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDispatchable)]
	public interface _CSAPTableFactoryControl
	{
		[DispId(1)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object NewTable();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[DispId(2)]
		object NewTables();

		[return: MarshalAs(UnmanagedType.IDispatch)]
		[DispId(3)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		object NewStructure();

		/// <summary>
		/// hRfc is passed by value as a 32-bit int handle; the other setup members take their int
		/// flags the same way.
		/// </summary>
		[DispId(4)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void Initialize([In] int hRfc);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(5)]
		void Initialize2([In] int bIsUnicode);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(6)]
		void UseGuiCP([In] int bUseGuiCP);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(7)]
		void CutExtraStrings([In] int bCutExtraStrings);

		/// <summary>
		/// DispId -552 is the standard OLE identifier for a control's About box.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(-552)]
		void AboutBox();
	}
}
