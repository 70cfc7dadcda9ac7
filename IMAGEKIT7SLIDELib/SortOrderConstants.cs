/*
 * Two-member enumeration tagged with a COM Guid, its members fixed at 0 and 1.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the SortOrderConstants enumeration.</para>
    /// </summary>
    [Guid("FE02028A-4581-440C-AAAF-891AED200E2C")]
    public enum SortOrderConstants {
        /// <summary>
        /// Zero, so this is the default.
        /// </summary>
        ikSortOrderInc = 0,
        ikSortOrderDec = 1,
    }
}
