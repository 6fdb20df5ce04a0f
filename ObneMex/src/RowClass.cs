/*
 * COM row wrapper: the default _Value pair is keyed by a VARIANT Member, and the Cell pair at
 * DispId 7 takes an int row plus a VARIANT column. All cell values travel as VARIANTs.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), Guid("87D28546-6B43-101C-92CE-10005AF5DF4D"), ComImport]
    public class RowClass : _CSAPTaFacRow, Row
    {
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
        /// <summary>
        /// Unlike ColumnClass, whose _Value takes an int lWhere, this default member takes its key
        /// as a VARIANT.
        /// </summary>
        [DispId(0), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get__Value([MarshalAs(UnmanagedType.Struct)] object Member);
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0)]
        public virtual extern void set__Value([MarshalAs(UnmanagedType.Struct)] object Member, [MarshalAs(UnmanagedType.Struct)] object p1);
        /// <summary>
        /// The setter repeats the getter's lRow and vaColumn and takes the new value p2 last.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(7)]
        public virtual extern void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
    }
}
