/*
 * Declares the late-bound COM dispatch interface through which managed code drives a table object
 * held by an unmanaged server. The runtime routes each call through IDispatch by the member's
 * DispId, so the numbers, not the method names or their order here, bind each method to the
 * server's member; changing one redirects or breaks the call. Arguments typed object travel as
 * VARIANTs, strings as BSTRs, and returned objects come back as IDispatch pointers wrapped in
 * runtime callable wrappers. Server properties appear as paired get_/set_ methods that share one
 * DispId, and callers invoke them as ordinary methods.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace ObneMex
{
	/// <summary>
	/// The GUID identifies this interface to the COM server, and ComImport means no managed
	/// implementation exists, so every call leaves the process boundary of managed code.
	/// </summary>
	[Guid("C4EE5DC1-6C14-101C-92CE-10005AF5DF4D")]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface _CSAPTaFacTable
	{
		[DispId(9)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void DeleteTable();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(10)]
		void FreeTable();

		/// <summary>
		/// Both vectors are passed as VARIANTs, so the server decides what shapes it accepts; the
		/// result comes back as a new dispatch object, not as a managed array.
		/// </summary>
		[DispId(11)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object SelectToMatrix([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocVector, int DataAssocIndex);

		/// <summary>
		/// Takes the same arguments as SelectToMatrix plus a trailing Decimals int; dispatch
		/// arguments are matched by position, so their order must stay as declared.
		/// </summary>
		[DispId(12)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object SelectMatrixToNumber([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocIndex, int DataAssocIndex, int Decimals);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(13)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object SelectToVector([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(14)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object SelectVectorToNumber([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn, int Decimals);

		/// <summary>
		/// The return is marshaled as an SCODE, so the int carries an HRESULT-style status code.
		/// </summary>
		[DispId(15)]
		[return: MarshalAs(UnmanagedType.Error)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		int Refresh();

		/// <summary>
		/// TableHandle is a 32-bit int, the same type that AttachHandle takes and DetachHandle
		/// returns.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(16)]
		bool CreateFromHandle([MarshalAs(UnmanagedType.Struct)] object R3Connection, int TableHandle, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(17)]
		bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);

		[DispId(18)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		bool Create([MarshalAs(UnmanagedType.BStr)] string TableName, int TableLength);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(19)]
		int DetachHandle();

		[DispId(20)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AttachHandle(int TableHandle);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		[DispId(21)]
		object BuildTiledRanges(int Size);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(22)]
		bool CreateFromTable([MarshalAs(UnmanagedType.IDispatch)] object Mastertable);

		/// <summary>
		/// Shares DispId 25 with set_Cell: together they form one indexed property on the server,
		/// read with lRow and vaColumn and written with those two indexes plus the new value.
		/// vaColumn is a VARIANT, so the server receives whatever type the caller passes.
		/// </summary>
		[DispId(25)]
		[return: MarshalAs(UnmanagedType.Struct)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(26)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object AppendRow();

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(27)]
		bool DeleteRow([MarshalAs(UnmanagedType.Struct)] object What);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(28)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object InsertRow([MarshalAs(UnmanagedType.Struct)] object What);

		/// <summary>
		/// Shares DispId 30 with set_ColumnName, forming one indexed string property keyed by an
		/// int column.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.BStr)]
		[SpecialName]
		[DispId(30)]
		string get_ColumnName(int lColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(31)]
		bool CreateFromRFCFields(int FieldTableHandle, int TableHandle, bool bIsBigEndian);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(32)]
		[return: MarshalAs(UnmanagedType.IDispatch)]
		object FetchGrid(int lRowIdx, int lRowMaxIndex, int lColIdx, int lColMaxIdx, int lDataIdx);

		/// <summary>
		/// Takes the field table and the table as IUnknown COM objects instead of the int handles
		/// used by CreateFromRFCFields.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(33)]
		bool CreateFromRFCFieldsEx([MarshalAs(UnmanagedType.IUnknown)] object lpUnkFieldTable, [MarshalAs(UnmanagedType.IUnknown)] object lpUnkTable, bool bIsBigEndian);

		/// <summary>
		/// DispId 0 is the dispatch default member, so late-bound callers reach this indexed
		/// property without naming it; set__Value writes it under the same number.
		/// </summary>
		[DispId(0)]
		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[return: MarshalAs(UnmanagedType.Struct)]
		object get__Value(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(0)]
		void set__Value(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);

		[DispId(36)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void AppendGridData(int lRowIndexColumn, int lColIndexColumn, int lDataIndexColumn, [MarshalAs(UnmanagedType.Struct)] object newValue);

		/// <summary>
		/// The flag travels as a 32-bit int, not a bool; the factory control declares a member of
		/// the same name under DispId 7, and each interface resolves its own number.
		/// </summary>
		[DispId(37)]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		void CutExtraStrings([In] int bCutExtraStrings);

		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(38)]
		void SetGuiCP([In] int bguiCP);

		/// <summary>
		/// p2 is the value written; lRow and vaColumn select the cell exactly as in get_Cell.
		/// </summary>
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[SpecialName]
		[DispId(25)]
		void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);

		[SpecialName]
		[MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
		[DispId(30)]
		void set_ColumnName(int lColumn, [MarshalAs(UnmanagedType.BStr)] string p1);
	}
}
