/*
 * COM matrix wrapper with three indexed accessor pairs: Column takes one int Index, while Value
 * and _Value each take an int row and an int column. Each getter and setter pair shares a dispatch
 * ID and passes cells as VARIANTs.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), ComImport, TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("87D2851D-6B43-101C-92CE-10005AF5DF4D")]
    public class MatrixClass : _CSAPTaFacMatrix, Matrix
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Column(int Index);
        /// <summary>
        /// Value (DispId 8) and _Value (DispId 0) take the same arguments but are separate dispatch
        /// entries; only _Value is the default member.
        /// </summary>
        [SpecialName, DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get_Value(int lRow, int lColumn);
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get__Value(int lRow, int lColumn);
        [SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        public virtual extern void set_Column(int Index, [MarshalAs(UnmanagedType.Struct)] object p1);
        /// <summary>
        /// In each setter the new value comes last, after the indices, as the property-put
        /// convention requires.
        /// </summary>
        [DispId(0), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set__Value(int lRow, int lColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
        [SpecialName, DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void set_Value(int lRow, int lColumn, [MarshalAs(UnmanagedType.Struct)] object p2);
    }
}
