/*
 * Runtime-callable wrapper for a COM column object: every member is extern with InternalCall, so
 * the runtime forwards each call to the COM object through the listed dispatch ID. Getter and
 * setter pairs share one dispatch ID, and object arguments and results marshal as VARIANTs.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("A7E372AA-CCF8-11CE-A69B-0000E8A49FA0"), ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ColumnClass : _CSAPTaFacColumn, Column
    {
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
        /// <summary>
        /// DispId 0 makes _Value the default member, read and written by the int position lWhere.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get__Value(int lWhere);
        /// <summary>
        /// Cell takes an int row but passes its column as a VARIANT, not an int.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        public virtual extern void set__Value(int lWhere, [MarshalAs(UnmanagedType.Struct)] object p1);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(13)]
        public virtual extern void set_Cell(int lRow, [MarshalAs(UnmanagedType.Struct)] object vaColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
    }
}
