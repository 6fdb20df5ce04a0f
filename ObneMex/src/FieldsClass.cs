/*
 * Wrapper for a COM field collection; each extern member forwards to its dispatch ID, Add and
 * Insert return IDispatch objects, Remove returns a bool, and RemoveAll returns nothing.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AD31D7A9-B624-11D0-8854-0000E8215770"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None)]
    public class FieldsClass : _CSAPTaFacFields, Fields
    {
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern void RemoveAll();
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(3)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// Insert takes its position vaWhere as a VARIANT, whereas Columns.Insert and Ranges.Insert
        /// take an int lWhere.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(4)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Insert([MarshalAs(UnmanagedType.Struct)] object vaWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// The default member at DispId 0, keyed by a VARIANT vaWhere, so default-property access
        /// on the collection lands here.
        /// </summary>
        [DispId(0), SpecialName, MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
    }
}
