/*
 * COM field wrapper whose body declares only Clear at DispId 9; DefaultMember names _Value as the
 * member that reflection-based default access resolves to.
 */
namespace ObneMex
{
    using System;
    using System.Reflection;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    [ComImport, Guid("AD31D7AB-B624-11D0-8854-0000E8215770"), TypeLibType(TypeLibTypeFlags.FCanCreate), ClassInterface(ClassInterfaceType.None), DefaultMember("_Value")]
    public class FieldClass : _CSAPTaFacField, Field
    {
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType=MethodCodeType.Runtime)]
        public virtual extern void Clear();
    }
}
