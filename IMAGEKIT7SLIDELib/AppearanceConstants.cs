/*
 * Three-member enumeration tagged with a COM Guid, its values fixed explicitly at 0 to 2.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the AppearanceConstants enumeration.</para>
    /// </summary>
    [Guid("5D3C89F8-0E28-4D3E-A0FE-917214D07D85")]
    public enum AppearanceConstants {
        /// <summary>
        /// An unset field of this type holds this member.
        /// </summary>
        ikFlat = 0,
        ikLowered = 1,
        ikRaised = 2,
    }
}
