/*
 * Three-member enumeration tagged with a COM Guid, with explicit values 0 to 2.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the SortDateConstants enumeration.</para>
    /// </summary>
    [Guid("59F4F3F6-F951-4A64-8805-BFF7787661C6")]
    public enum SortDateConstants {
        /// <summary>
        /// Zero, so this is the default value.
        /// </summary>
        ikSortDateCreationTime = 0,
        ikSortDateLastWriteTime = 1,
        ikSortDateLastAccessTime = 2,
    }
}
