/*
 * Three-member enumeration tagged with a COM Guid, with explicit values 0 to 2.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the SlideFileReadWayConstants enumeration.</para>
    /// </summary>
    [Guid("8572EF1C-C620-4335-B055-8AD73B7734C5")]
    public enum SlideFileReadWayConstants {
        /// <summary>
        /// A default-initialized field of this type holds this member.
        /// </summary>
        ikSlidefile = 0,
        ikFolder = 1,
        ikFolderMultiImage = 2,
    }
}
