/*
 * COM control wrapper whose NewTable, NewTables and NewStructure each return an IDispatch object,
 * while Initialize, Initialize2, UseGuiCP and CutExtraStrings each pass a single int in.
 * ComSourceInterfaces names _CSAPTableFactoryEvents as its event source, and FControl marks the
 * coclass as a control.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// The interface name string ends in two null characters, the terminator that
    /// ComSourceInterfaces expects for its list of names.
    /// </summary>
    [ComSourceInterfaces("ObneMex._CSAPTableFactoryEvents\0\0"), ComImport, ClassInterface(ClassInterfaceType.None), Guid("87D2850E-6B43-101C-92CE-10005AF5DF4D"), TypeLibType(TypeLibTypeFlags.FCanCreate | TypeLibTypeFlags.FControl)]
    public class SAPTableFactoryClass : _CSAPTableFactoryControl, SAPTableFactory, _CSAPTableFactoryEvents_Event
    {
        [DispId(1), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object NewTable();
        [DispId(2), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object NewTables();
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.IDispatch)]
        public virtual extern object NewStructure();
        /// <summary>
        /// Each setup method takes one int marked [In], so the value only travels into the control.
        /// </summary>
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Initialize([In] int hRfc);
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Initialize2([In] int bIsUnicode);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(6)]
        public virtual extern void UseGuiCP([In] int bUseGuiCP);
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(7)]
        public virtual extern void CutExtraStrings([In] int bCutExtraStrings);
        /// <summary>
        /// AboutBox uses the negative dispatch ID -552, outside the 1 to 7 run used by the other
        /// members.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime), DispId(-552)]
        public virtual extern void AboutBox();
    }
}
