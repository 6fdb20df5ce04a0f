/*
 * COM range wrapper offering cell access through the default _Value pair, indexed by an int row
 * and an int column, plus FetchGrid at DispId 8.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FCanCreate), ComImport, Guid("252DF703-6121-11CF-924A-0000E8A49FA0")]
    public class RangeClass : _CSAPTaFacRange, Range
    {
        /// <summary>
        /// FetchGrid takes lRowIdx, lRowMaxIndex, lColIdx, lColMaxIdx and lDataIdx in that order,
        /// all ints, and returns an IDispatch object.
        /// </summary>
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object FetchGrid(int lRowIdx, int lRowMaxIndex, int lColIdx, int lColMaxIdx, int lDataIdx);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0), SpecialName]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object get__Value(int lRowIndex, int lColumnIndex);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(0), SpecialName]
        public virtual extern void set__Value(int lRowIndex, int lColumnIndex, [MarshalAs(UnmanagedType.Struct)] object p2);
    }
}
