/*
 * COM range collection wrapper: Add, Insert and the default _Item return IDispatch objects, Remove
 * returns a bool, and RemoveAll returns nothing.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [TypeLibType(TypeLibTypeFlags.FCanCreate), Guid("252DF701-6121-11CF-924A-0000E8A49FA0"), ClassInterface(ClassInterfaceType.None), ComImport]
    public class RangesClass : _CSAPTaFacRanges, Ranges
    {
        /// <summary>
        /// Default member at DispId 0, which looks an element up by the VARIANT vaWhere.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), SpecialName, DispId(0)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object get__Item([MarshalAs(UnmanagedType.Struct)] object vaWhere);
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern bool Remove([MarshalAs(UnmanagedType.Struct)] object vaWhat);
        /// <summary>
        /// Add takes five VARIANTs: vaWhat, then vaLowerBound, vaUpperBound, vaLeftBound and
        /// vaRightBound. The order must match the COM signature because the arguments are passed by
        /// position.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Add([MarshalAs(UnmanagedType.Struct)] object vaWhat, [MarshalAs(UnmanagedType.Struct)] object vaLowerBound, [MarshalAs(UnmanagedType.Struct)] object vaUpperBound, [MarshalAs(UnmanagedType.Struct)] object vaLeftBound, [MarshalAs(UnmanagedType.Struct)] object vaRightBound);
        /// <summary>
        /// Insert takes an int lWhere, like Columns.Insert, instead of the VARIANT position used by
        /// Fields.Insert.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object Insert(int lWhere, [MarshalAs(UnmanagedType.Struct)] object vaWhat);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(5)]
        public virtual extern void RemoveAll();
    }
}
