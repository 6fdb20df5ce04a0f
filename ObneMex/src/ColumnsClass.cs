/*
 * Wrapper for a COM column collection whose calls go through dispatch IDs 0 and 3 to 6: Add,
 * Insert and the default _Item return IDispatch objects, Remove returns a bool, and RemoveAll
 * returns nothing.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, ClassInterface(ClassInterfaceType.None), Guid("8903A35C-C0DC-11CE-A69B-0000E8A49FA0"), TypeLibType(TypeLibTypeFlags.FCanCreate)]
    public class ColumnsClass : _CSAPTaFacColumns, Columns
    {
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern void RemoveAll();
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// Unlike Add, Insert takes an int position lWhere ahead of the VARIANT vaWhat.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Insert(int lWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// DispId 0 makes get__Item the default member, so default-property access on the
        /// collection calls it with a VARIANT key.
        /// </summary>
        [SpecialName, DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
    }
}
