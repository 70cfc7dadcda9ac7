/*
 * Five-member enumeration tagged with a COM Guid, its explicit values running 0 to 4.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the SlideShowScrollConstants enumeration.</para>
    /// </summary>
    [Guid("D6A6A205-6259-462F-9052-98D4D80ED9BE")]
    public enum SlideShowScrollConstants {
        /// <summary>
        /// An unset field of this type holds this member.
        /// </summary>
        ikNormal = 0,
        ikRightToLeft = 1,
        ikLeftToRight = 2,
        ikUpToDown = 3,
        ikDownToUp = 4,
    }
}
