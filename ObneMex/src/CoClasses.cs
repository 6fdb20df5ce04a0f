/*
 * Declares managed COM interop bindings for a table-handling component. Each public interface has
 * a CoClass attribute, so C# code can write new Table() and get an instance of the paired class,
 * whose GUID identifies the COM class to create. The classes are ComImport with extern members and
 * carry no managed code; the runtime forwards each call to the registered COM object by dispatch
 * ID. Values cross the boundary as VARIANTs, BSTRs or IDispatch pointers. Results typed as object
 * are themselves COM wrappers that a caller casts to one of these interfaces. Creation fails with
 * a COMException unless a COM class with the matching GUID is registered on the machine.
 */
namespace ObneMex
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// CoClass pairs this interface with StructureClass, so new Structure() creates that class.
    /// FNonExtensible states that the COM interface adds no members at run time beyond its type
    /// library description.
    /// </summary>
    [ComImport, Guid("87D2853F-6B43-101C-92CE-10005AF5DF4D"), CoClass(typeof(StructureClass)), TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Structure : _CSAPTaFacStructure
    {
    }

    /// <summary>
    /// ComVisible(false) keeps this assembly from exposing the interface back to COM, and FHidden
    /// hides it in type library browsers. DefaultMember records Table as the default member name
    /// that reflection-based late binding resolves.
    /// </summary>
    [ComImport, DefaultMember("Table"), CoClass(typeof(TableClass)), ComVisible(false), Guid("C4EE5DC2-6C14-101C-92CE-10005AF5DF4D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Table : _CSAPTaFacTable
    {
    }

    /// <summary>
    /// FDual means the COM interface can be called through its vtable as well as through IDispatch.
    /// </summary>
    [ComImport, Guid("CBD62A03-1DBB-11CF-8985-0000E8A49FA0"), CoClass(typeof(TablesClass)), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Tables : _CSAPTaFacTables
    {
    }

    /// <summary>
    /// Same creation pattern as Tables: new Views() yields a ViewsClass instance.
    /// </summary>
    [ComImport, CoClass(typeof(ViewsClass)), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("60FFF561-D8B1-11CE-896E-0000E8A49FA0")]
    public interface Views : _CSAPTaFacViews
    {
    }

    /// <summary>
    /// Carries the same GUID as _CSAPTaFacColumn below, so both managed types resolve to one COM
    /// interface, and a cast between them queries for the same IID.
    /// </summary>
    [ComImport, Guid("A7E372A9-CCF8-11CE-A69B-0000E8A49FA0"), CoClass(typeof(ColumnClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Column : _CSAPTaFacColumn
    {
    }

    [ComImport, Guid("8903A35B-C0DC-11CE-A69B-0000E8A49FA0"), CoClass(typeof(ColumnsClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Columns : _CSAPTaFacColumns
    {
    }

    [ComImport, Guid("AD31D7AA-B624-11D0-8854-0000E8215770"), CoClass(typeof(FieldClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Field : _CSAPTaFacField
    {
    }

    [ComImport, Guid("AD31D7A8-B624-11D0-8854-0000E8215770"), CoClass(typeof(FieldsClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Fields : _CSAPTaFacFields
    {
    }

    [ComImport, Guid("87D2851C-6B43-101C-92CE-10005AF5DF4D"), CoClass(typeof(MatrixClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Matrix : _CSAPTaFacMatrix
    {
    }

    [ComImport, Guid("252DF702-6121-11CF-924A-0000E8A49FA0"), CoClass(typeof(RangeClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Range : _CSAPTaFacRange
    {
    }

    [ComImport, Guid("252DF700-6121-11CF-924A-0000E8A49FA0"), CoClass(typeof(RangesClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Ranges : _CSAPTaFacRanges
    {
    }

    [ComImport, Guid("87D28545-6B43-101C-92CE-10005AF5DF4D"), CoClass(typeof(RowClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Row : _CSAPTaFacRow
    {
    }

    [ComImport, Guid("C4EE5DC7-6C14-101C-92CE-10005AF5DF4D"), CoClass(typeof(RowsClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface Rows : _CSAPTaFacRows
    {
    }

    [ComImport, Guid("87D2850F-6B43-101C-92CE-10005AF5DF4D"), CoClass(typeof(SAPTableFactoryClass)), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface SAPTableFactory : _CSAPTableFactoryControl
    {
    }

    /// <summary>
    /// InterfaceIsIDispatch makes every call late bound through IDispatch::Invoke using the
    /// member's DispId, not a vtable slot. The order of members here does not matter, but each
    /// DispId must match the one the COM object expects.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A7E372A9-CCF8-11CE-A69B-0000E8A49FA0"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _CSAPTaFacColumn
    {
        /// <summary>
        /// DispIds are numbered per interface: 10 here is Clear, while TableClass uses 10 for
        /// FreeTable.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Clear();
        /// <summary>
        /// DispId 0 is the COM default value. get__Value and set__Value share it as the getter and
        /// setter of one indexed property keyed by the int lWhere, and SpecialName marks both as
        /// accessors.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get__Value(int lWhere);
        /// <summary>
        /// The new value arrives in p1 after the index, following COM's rule that a property put
        /// takes its value as the last argument.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        void set__Value(int lWhere, [MarshalAs(UnmanagedType.Struct)] object p1);
        /// <summary>
        /// Cell uses DispId 13 for both get and set. The row is an int, but the column key is a
        /// VARIANT, so its accepted forms are decided by the COM object.
        /// </summary>
        [SpecialName, DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        /// <summary>
        /// p2 carries the value to store and comes after the same row and column arguments the
        /// getter takes.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(13)]
        void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
    }

    /// <summary>
    /// FCanCreate allows creation through CoCreateInstance. ClassInterface(None) means no extra
    /// class interface is generated, so the object is used only through the interfaces it lists.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("87D2853E-6B43-101C-92CE-10005AF5DF4D"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class StructureClass : _CSAPTaFacStructure, Structure
    {
        /// <summary>
        /// Indexed Value property at DispId 6. Whatever the caller passes as Index is sent
        /// unchanged as a VARIANT.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Value([MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern void set_Value([MarshalAs(UnmanagedType.Struct)] object Index, [MarshalAs(UnmanagedType.Struct)] object p1);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        /// <summary>
        /// The runtime marshals a bool return on a COM interface as VARIANT_BOOL by default.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern bool IsStructure();
        /// <summary>
        /// ColumnName takes a short index, while the other column getters below take an int. An int
        /// index must therefore be narrowed first; column 3, for example, is passed as (short)3.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ColumnName(short Index);
        /// <summary>
        /// Read-only accessors with no set_ pair, each indexed by column position and numbered
        /// consecutively from DispId 10 to 13.
        /// </summary>
        [DispId(10), SpecialName, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short get_ColumnOffset(int Index);
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern short get_ColumnLength(int Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12), SpecialName]
        public virtual extern int get_ColumnSAPType(int Index);
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern short get_ColumnDecimals(int Index);
        /// <summary>
        /// The connection object travels as a VARIANT and the two names as BSTRs. The bool result
        /// comes straight from the COM object and is not interpreted here.
        /// </summary>
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
    }

    /// <summary>
    /// new Table() creates this class. Its members cover creation from several sources, row and
    /// cell access, and selections returned as further COM objects.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("C4EE5DC0-6C14-101C-92CE-10005AF5DF4D"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class TableClass : _CSAPTaFacTable, Table
    {
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DeleteTable();
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void FreeTable();
        /// <summary>
        /// The Select members return IDispatch pointers wrapped as object. Casting the result to an
        /// interface makes the runtime call QueryInterface on the COM object.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectToMatrix([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocVector, int DataAssocIndex);
        /// <summary>
        /// Takes the same leading arguments as SelectToMatrix plus a trailing Decimals count, and
        /// SelectVectorToNumber extends SelectToVector the same way.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectMatrixToNumber([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocIndex, int DataAssocIndex, int Decimals);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectToVector([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectVectorToNumber([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn, int Decimals);
        /// <summary>
        /// UnmanagedType.Error carries the int as an HRESULT-style status value, so the caller must
        /// inspect the returned code.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        public virtual extern int Refresh();
        /// <summary>
        /// DispIds from here are mostly written in hex: 0x10 is 16, counting on to 0x13 = 19, then
        /// 20 in decimal and 0x15 = 21. IDispatch sees only the numeric value.
        /// </summary>
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CreateFromHandle([MarshalAs(UnmanagedType.Struct)] object R3Connection, int TableHandle, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Create([MarshalAs(UnmanagedType.BStr)] string TableName, int TableLength);
        /// <summary>
        /// DetachHandle, AttachHandle and CreateFromHandle all pass the table handle as a 32-bit
        /// int.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        public virtual extern int DetachHandle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        public virtual extern void AttachHandle(int TableHandle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object BuildTiledRanges(int Size);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        public virtual extern bool CreateFromTable([MarshalAs(UnmanagedType.IDispatch)] object Mastertable);
        /// <summary>
        /// Cell (0x19 = 25) and the default _Value (DispId 0) take the same (row, column)
        /// arguments. A late-bound caller that names no member reaches _Value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0x19)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
        /// <summary>
        /// AppendRow returns an IDispatch object, while InsertRow returns a VARIANT, so the two
        /// results need different handling.
        /// </summary>
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object AppendRow();
        /// <summary>
        /// The row to delete is given as a VARIANT, and the bool answer comes from the COM object.
        /// </summary>
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteRow([MarshalAs(UnmanagedType.Struct)] object What);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object InsertRow([MarshalAs(UnmanagedType.Struct)] object What);
        /// <summary>
        /// Unlike the read-only, short-indexed ColumnName on StructureClass, this one is read-write
        /// and indexed by int. Both accessors share DispId 30.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ColumnName(int lColumn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30), SpecialName]
        public virtual extern void set_ColumnName(int lColumn, [MarshalAs(UnmanagedType.BStr)] string p1);
        /// <summary>
        /// This form takes the two tables as int handles; CreateFromRFCFieldsEx at DispId 0x21 = 33
        /// takes them as IUnknown COM objects. Both pass bIsBigEndian as a bool.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1f)]
        public virtual extern bool CreateFromRFCFields(int FieldTableHandle, int TableHandle, bool bIsBigEndian);
        /// <summary>
        /// All five arguments are int, so swapping any two still compiles. Their order must match
        /// the COM object's own.
        /// </summary>
        [DispId(0x20), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FetchGrid(int lRowIdx, int lRowMaxIndex, int lColIdx, int lColMaxIdx, int lDataIdx);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x21)]
        public virtual extern bool CreateFromRFCFieldsEx([MarshalAs(UnmanagedType.IUnknown)] object lpUnkFieldTable, [MarshalAs(UnmanagedType.IUnknown)] object lpUnkTable, bool bIsBigEndian);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get__Value(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0)]
        public virtual extern void set__Value(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
        /// <summary>
        /// The three int column indexes come first and newValue last as a VARIANT; like FetchGrid,
        /// misordered ints are not caught at compile time.
        /// </summary>
        [DispId(0x24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AppendGridData(int lRowIndexColumn, int lColIndexColumn, int lDataIndexColumn, [MarshalAs(UnmanagedType.Struct)] object newValue);
        /// <summary>
        /// CutExtraStrings and SetGuiCP take an [In] int rather than a bool. The caller chooses the
        /// exact numeric value sent to COM, and no bool conversion happens here.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x25)]
        public virtual extern void CutExtraStrings([In] int bCutExtraStrings);
        [DispId(0x26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGuiCP([In] int bguiCP);
    }

    /// <summary>
    /// Collection of tables: Add, Insert, Unload and Replace return IDispatch objects, Remove
    /// returns bool, and positions and elements travel as VARIANTs.
    /// </summary>
    [Guid("CBD62A01-1DBB-11CF-8985-0000E8A49FA0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class TablesClass : _CSAPTaFacTables, Tables
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Insert([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Unload([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// _Item is the default member at DispId 0 and has only a getter, so an element is swapped
        /// through Replace rather than by indexed assignment.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAll();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Replace([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
    }

    /// <summary>
    /// Differs from TablesClass in two ways. Insert takes an int position instead of a VARIANT.
    /// Item is an ordinary method at DispId 5 rather than a DispId 0 default getter.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("60FFF562-D8B1-11CE-896E-0000E8A49FA0")]
    public class ViewsClass : _CSAPTaFacViews, Views
    {
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [DispId(3), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Insert(int lWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [DispId(4), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void RemoveAll();
    }
}
