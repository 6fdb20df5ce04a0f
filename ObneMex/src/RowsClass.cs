/*
 * COM row collection wrapper whose members forward through dispatch IDs 0 and 2 to 5; Add and the
 * default _Item return IDispatch objects and take a VARIANT Row.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("C4EE5DC8-6C14-101C-92CE-10005AF5DF4D"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class RowsClass : _CSAPTaFacRows, Rows
    {
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct)] object Row);
        [DispId(0), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([MarshalAs(UnmanagedType.Struct)] object Row);
        /// <summary>
        /// Remove returns nothing here, unlike the bool returned by Remove on the column, field and
        /// range collections.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern void Remove([MarshalAs(UnmanagedType.Struct)] object Row);
        /// <summary>
        /// Insert returns a VARIANT rather than an IDispatch, as Add does, and it takes only the
        /// VARIANT vaRow with no separate position.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        public virtual extern object Insert([MarshalAs(UnmanagedType.Struct)] object vaRow);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void RemoveAll();
    }
}
