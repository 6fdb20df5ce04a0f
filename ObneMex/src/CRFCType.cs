/*
 * COM-visible enum of field type codes; values run 0 to 4, then 6 to 10, so no member equals 5.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("4FB0CF00-8D58-11CF-925E-0000E8A49FA0")]
    public enum CRFCType
    {
        RfcTypeChar,
        RfcTypeDate,
        RfcTypeBCD,
        RfcTypeTime,
        RfcTypeHex,
        RfcTypeNum = 6,
        RfcTypeFloat,
        RfcTypeLong,
        RfcTypeShort,
        RfcTypeByte
    }
}
