/*
 * Nine-member enumeration tagged with a COM Guid, with explicit, consecutive values 0 to 8.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the SortConstants enumeration.</para>
    /// </summary>
    [Guid("47B6B124-37AF-4E12-838C-708DCE8593DE")]
    public enum SortConstants {
        /// <summary>
        /// An unset field of this type holds this member, since its value is zero.
        /// </summary>
        ikSortNone = 0,
        ikSortFileName = 1,
        ikSortDate = 2,
        ikSortFileExtName = 3,
        ikSortFileExtDate = 4,
        ikSortDirFileName = 5,
        ikSortDirDate = 6,
        ikSortDirFileExtName = 7,
        ikSortDirFileExtDate = 8,
    }
}
