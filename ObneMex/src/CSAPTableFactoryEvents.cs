/*
 * Bit flags that enable table events, one bit per event; 0x7fff sets bits 0 to 14, so it covers
 * every named flag up to 0x4000 and also the unnamed bits 0x100 through 0x2000.
 */
namespace ObneMex
{
    using System;
    using System.Runtime.InteropServices;

    [Guid("4FB0CF01-8D58-11CF-925E-0000E8A49FA0")]
    public enum CSAPTableFactoryEvents
    {
        EnableAllTableEvents = 0x7fff,
        ttaDisableAllTableEvents = 0,
        ttaEnableOnColumnInsert = 0x40,
        ttaEnableOnColumnRemove = 0x80,
        ttaEnableOnError = 0x4000,
        ttaEnableOnRowInsert = 0x10,
        ttaEnableOnRowRemove = 0x20,
        ttaEnableOnTableClear = 2,
        ttaEnableOnTableCreate = 1,
        ttaEnableOnTableDataChnaged = 8,
        ttaEnableOnTableDelete = 4
    }
}
