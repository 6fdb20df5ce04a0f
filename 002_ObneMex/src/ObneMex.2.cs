namespace ObneMex
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// CoClass ties this interface to StructureClass, so `new Structure()` in C# creates the
    /// StructureClass COM object.
    /// </summary>
    [ComImport, Guid("A7E372A9-CCF8-11CE-A69B-0000E8A49FA0"), CoClass(typeof(StructureClass)), TypeLibType(TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Structure : _CSAPTaFacStructure
    {
    }

    /// <summary>
    /// CoClass ties this interface to TableClass, so `new Table()` creates a TableClass;
    /// DefaultMember names "Table" as the default member.
    /// </summary>
    [DefaultMember("Table"), CoClass(typeof(TableClass)), ComVisible(false), Guid("C4EE5DC2-6C14-101C-92CE-10005AF5DF4D"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Table : _CSAPTaFacTable
    {
    }

    /// <summary>
    /// CoClass ties this interface to TablesClass, so `new Tables()` creates a TablesClass.
    /// </summary>
    [ComImport, Guid("CBD62A03-1DBB-11CF-8985-0000E8A49FA0"), CoClass(typeof(TablesClass)), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface Tables : _CSAPTaFacTables
    {
    }

    /// <summary>
    /// CoClass ties this interface to ViewsClass, so `new Views()` creates a ViewsClass.
    /// </summary>
    [ComImport, CoClass(typeof(ViewsClass)), TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("60FFF561-D8B1-11CE-896E-0000E8A49FA0")]
    public interface Views : _CSAPTaFacViews
    {
    }

    /// <summary>
    /// InterfaceIsIDispatch means each call is late-bound through IDispatch::Invoke by its DispId,
    /// so the DispId values, not the order of members, decide which member the control runs.
    /// </summary>
    [ComImport, TypeLibType(TypeLibTypeFlags.FDispatchable), Guid("A7E372A9-CCF8-11CE-A69B-0000E8A49FA0"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
    public interface _CSAPTaFacColumn
    {
        /// <summary>
        /// With PreserveSig the COM return value is passed through as declared, and a failing
        /// HRESULT is not turned into a managed exception.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        void Clear();
        /// <summary>
        /// DispId 0 is the COM default member, so a late-bound caller reading the object without
        /// naming a member reaches this getter.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [DispId(0), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get__Value(int lWhere);
        [DispId(0), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        void set__Value(int lWhere, [MarshalAs(UnmanagedType.Struct)] object p1);
        /// <summary>
        /// Cell takes an int row and a VARIANT column, so the column can be passed in whatever form
        /// the control accepts for vaColumn.
        /// </summary>
        [SpecialName, DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(13)]
        void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
    }

    [ComImport, TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable), Guid("C4EE5DC8-6C14-101C-92CE-10005AF5DF4D"), DefaultMember("Value")]
    public interface _CSAPTaFacStructure
    {
        /// <summary>
        /// DispId 0 makes Value the default member named in DefaultMember("Value"); get_Value and
        /// set_Value must keep matching ids and the same Index parameter to stay one property.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Value([MarshalAs(UnmanagedType.Struct)] object Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0), SpecialName]
        void set_Value([MarshalAs(UnmanagedType.Struct)] object Index, [MarshalAs(UnmanagedType.Struct)] object p1);
        [DispId(5)]
        void Clear();
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool IsStructure();
        /// <summary>
        /// ColumnName takes a short index while the other column getters take an int; callers need
        /// to convert before calling.
        /// </summary>
        [SpecialName, DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColumnName(short Index);
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        short get_ColumnOffset(int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(10), SpecialName]
        short get_ColumnLength(int Index);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11), SpecialName]
        int get_ColumnSAPType(int Index);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(12)]
        short get_ColumnDecimals(int Index);
        /// <summary>
        /// Builds the structure layout from the connection's repository; R3Connection is passed as
        /// a VARIANT, and the bool result reports whether creation succeeded.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
    }

    /// <summary>
    /// Dual interface: members can be reached through the vtable or through IDispatch by DispId, so
    /// member order and DispIds must both stay as they are.
    /// </summary>
    [Guid("C4EE5DCD-6C14-101C-92CE-10005AF5DF4D"), DefaultMember("Table"), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _CSAPTaFacTable
    {
        [DispId(5)]
        void DeleteTable();
        /// <summary>
        /// FreeTable and DeleteTable are separate calls with separate DispIds, so code that
        /// releases a table has to pick the one it means.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        void FreeTable();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectToMatrix([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocVector, int DataAssocIndex);
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectMatrixToNumber([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocIndex, int DataAssocIndex, int Decimals);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(9)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectToVector([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn);
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object SelectVectorToNumber([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn, int Decimals);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(11)]
        [return: MarshalAs(UnmanagedType.Error)]
        int Refresh();
        /// <summary>
        /// Binds this object to an existing table handle, using the repository entry and parameter
        /// name for its layout; false means the table was not created.
        /// </summary>
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CreateFromHandle([MarshalAs(UnmanagedType.Struct)] object R3Connection, int TableHandle, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(13)]
        bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Create([MarshalAs(UnmanagedType.BStr)] string TableName, int TableLength);
        /// <summary>
        /// DetachHandle returns the raw table handle as an int; from then on the caller holds that
        /// handle and can give it back with AttachHandle.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(15)]
        int DetachHandle();
        /// <summary>
        /// Takes a handle like the one DetachHandle returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x10)]
        void AttachHandle(int TableHandle);
        /// <summary>
        /// The result comes back as an IDispatch object, not as a managed collection.
        /// </summary>
        [DispId(0x11), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object BuildTiledRanges(int Size);
        /// <summary>
        /// Mastertable is marshalled as IDispatch, so it must be a COM object that exposes
        /// IDispatch, such as another Table.
        /// </summary>
        [DispId(0x12), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CreateFromTable([MarshalAs(UnmanagedType.IDispatch)] object Mastertable);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x19)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [DispId(0x19), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
        [DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object AppendRow();
        /// <summary>
        /// What is a VARIANT, so the row can be named in whatever form the control accepts; false
        /// means nothing was deleted.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1b)]
        bool DeleteRow([MarshalAs(UnmanagedType.Struct)] object What);
        /// <summary>
        /// Returns a VARIANT rather than an IDispatch, so the caller has to cast the result to the
        /// type the control returns.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1c)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object InsertRow([MarshalAs(UnmanagedType.Struct)] object What);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        string get_ColumnName(int lColumn);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(30)]
        void set_ColumnName(int lColumn, [MarshalAs(UnmanagedType.BStr)] string p1);
        /// <summary>
        /// The handles are plain ints, and bIsBigEndian tells the control the byte order of the
        /// field data.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x1f)]
        bool CreateFromRFCFields(int FieldTableHandle, int TableHandle, bool bIsBigEndian);
        /// <summary>
        /// The arguments are column indexes and upper bounds for rows and columns; the grid comes
        /// back as an IDispatch object.
        /// </summary>
        [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object FetchGrid(int lRowIdx, int lRowMaxIndex, int lColIdx, int lColMaxIdx, int lDataIdx);
        /// <summary>
        /// Same inputs as CreateFromRFCFields, but the tables are passed as IUnknown COM objects
        /// instead of int handles.
        /// </summary>
        [DispId(0x21), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool CreateFromRFCFieldsEx([MarshalAs(UnmanagedType.IUnknown)] object lpUnkFieldTable, [MarshalAs(UnmanagedType.IUnknown)] object lpUnkTable, bool bIsBigEndian);
        /// <summary>
        /// get__Value and set__Value share DispId 0, the COM default member, and form one property
        /// indexed by row and column; vaColumn travels as a VARIANT.
        /// </summary>
        [DispId(0), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object get__Value(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        void set__Value(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
        /// <summary>
        /// The three int arguments pick the columns that hold the row index, the column index and
        /// the data; newValue travels as a VARIANT.
        /// </summary>
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void AppendGridData(int lRowIndexColumn, int lColIndexColumn, int lDataIndexColumn, [MarshalAs(UnmanagedType.Struct)] object newValue);
        /// <summary>
        /// Takes an int flag rather than a bool, so pass 0 or a nonzero value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x25)]
        void CutExtraStrings([In] int bCutExtraStrings);
        /// <summary>
        /// Takes an int flag rather than a bool, so pass 0 or a nonzero value.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0x26)]
        void SetGuiCP([In] int bguiCP);
    }

    /// <summary>
    /// DefaultMember("Item") lets callers index the collection directly; the DispId 0 getter below
    /// is the one COM reaches.
    /// </summary>
    [Guid("A7E372B0-CCF8-11CE-A69B-0000E8A49FA0"), ComVisible(false), DefaultMember("Item"), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _CSAPTaFacTables
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(2)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Insert([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// Unload returns an IDispatch object, just as Add, Insert and Replace return the affected
        /// table.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Unload([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// DispId 0 makes this getter the default member, so a caller indexing the collection
        /// directly lands here; the index travels as a VARIANT.
        /// </summary>
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object get__Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAll();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Replace([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
    }

    /// <summary>
    /// Views takes an int for Insert but VARIANTs for Add, Remove and Item, so the position given
    /// to Insert must already be an integer.
    /// </summary>
    [Guid("60FFF567-D8B1-11CE-896E-0000E8A49FA0"), DefaultMember("Item"), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden | TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface _CSAPTaFacViews
    {
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// lWhere is a plain int, unlike the VARIANT positions taken by Remove and Item.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Insert(int lWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        object Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        void RemoveAll();
    }

    /// <summary>
    /// ComImport with ClassInterfaceType.None: the runtime creates the COM object by this GUID, and
    /// every member is an extern that goes straight to the control.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("87D2853E-6B43-101C-92CE-10005AF5DF4D"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class StructureClass : _CSAPTaFacStructure, Structure
    {
        /// <summary>
        /// With PreserveSig, a failing HRESULT from the control is not raised as an exception here,
        /// so callers cannot rely on a throw to detect failure.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Value([MarshalAs(UnmanagedType.Struct)] object Index);
        [DispId(6), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern void set_Value([MarshalAs(UnmanagedType.Struct)] object Index, [MarshalAs(UnmanagedType.Struct)] object p1);
        [DispId(7), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void Clear();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        public virtual extern bool IsStructure();
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ColumnName(short Index);
        [DispId(10), SpecialName, MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern short get_ColumnOffset(int Index);
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern short get_ColumnLength(int Index);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12), SpecialName]
        public virtual extern int get_ColumnSAPType(int Index);
        [DispId(13), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern short get_ColumnDecimals(int Index);
        [DispId(14), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
    }

    /// <summary>
    /// Creating this class creates the COM object registered under this GUID, and every member is
    /// an extern call into that control.
    /// </summary>
    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("C4EE5DC0-6C14-101C-92CE-10005AF5DF4D"), ComImport, ClassInterface(ClassInterfaceType.None)]
    public class TableClass : _CSAPTaFacTable, Table
    {
        /// <summary>
        /// With PreserveSig, a failing HRESULT is not raised as an exception, so the bool, int and
        /// object results are the only failure signals a caller sees.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void DeleteTable();
        [DispId(10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void FreeTable();
        [DispId(11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectToMatrix([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocVector, int DataAssocIndex);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectMatrixToNumber([MarshalAs(UnmanagedType.Struct)] object RowVector, int RowAssocIndex, [MarshalAs(UnmanagedType.Struct)] object ColumnVector, int ColumnAssocIndex, int DataAssocIndex, int Decimals);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectToVector([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object SelectVectorToNumber([MarshalAs(UnmanagedType.Struct)] object InputData, int InputAssocColumn, int DataColumn, int Decimals);
        [DispId(15), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Error)]
        public virtual extern int Refresh();
        [DispId(0x10), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CreateFromHandle([MarshalAs(UnmanagedType.Struct)] object R3Connection, int TableHandle, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
        [DispId(0x11), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool CreateFromR3Repository([MarshalAs(UnmanagedType.Struct)] object R3Connection, [MarshalAs(UnmanagedType.BStr)] string RepositoryEntry, [MarshalAs(UnmanagedType.BStr)] string ParameterName);
        /// <summary>
        /// TableName and TableLength set up an empty table; the bool reports whether it was
        /// created.
        /// </summary>
        [DispId(0x12), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool Create([MarshalAs(UnmanagedType.BStr)] string TableName, int TableLength);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        public virtual extern int DetachHandle();
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        public virtual extern void AttachHandle(int TableHandle);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object BuildTiledRanges(int Size);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        public virtual extern bool CreateFromTable([MarshalAs(UnmanagedType.IDispatch)] object Mastertable);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName, DispId(0x19)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [DispId(0x19), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), SpecialName]
        public virtual extern void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
        [DispId(0x1a), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object AppendRow();
        [DispId(0x1b), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern bool DeleteRow([MarshalAs(UnmanagedType.Struct)] object What);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object InsertRow([MarshalAs(UnmanagedType.Struct)] object What);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30), SpecialName]
        [return: MarshalAs(UnmanagedType.BStr)]
        public virtual extern string get_ColumnName(int lColumn);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30), SpecialName]
        public virtual extern void set_ColumnName(int lColumn, [MarshalAs(UnmanagedType.BStr)] string p1);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1f)]
        public virtual extern bool CreateFromRFCFields(int FieldTableHandle, int TableHandle, bool bIsBigEndian);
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
        [DispId(0x24), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void AppendGridData(int lRowIndexColumn, int lColIndexColumn, int lDataIndexColumn, [MarshalAs(UnmanagedType.Struct)] object newValue);
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x25)]
        public virtual extern void CutExtraStrings([In] int bCutExtraStrings);
        [DispId(0x26), MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall)]
        public virtual extern void SetGuiCP([In] int bguiCP);
    }

    /// <summary>
    /// Creating this class creates the COM object registered under this GUID, and every member is
    /// an extern call into that control.
    /// </summary>
    [Guid("CBD62A01-1DBB-11CF-8985-0000E8A49FA0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport]
    public class TablesClass : _CSAPTaFacTables, Tables
    {
        /// <summary>
        /// With PreserveSig, a failing HRESULT is not raised as an exception, so a null result from
        /// Add or Item may be the only sign that a call failed.
        /// </summary>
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
    /// Creating this class creates the COM object registered under this GUID, and every member is
    /// an extern call into that control.
    /// </summary>
    [ComImport, ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("60FFF562-D8B1-11CE-896E-0000E8A49FA0")]
    public class ViewsClass : _CSAPTaFacViews, Views
    {
        /// <summary>
        /// With PreserveSig, a failing HRESULT is not raised as an exception, so check returned
        /// objects for null before using them.
        /// </summary>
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
