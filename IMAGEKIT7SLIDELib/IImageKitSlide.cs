/*
 * Declares the dual COM interface of a slide-show control, so managed code can call it early bound
 * through the vtable or late bound through IDispatch using the DispIds given. It offers
 * parameterless commands that return bool or nothing, read-write properties, and two read-only
 * properties. Because this is a ComImport dual interface, the order of the member declarations
 * must follow the native vtable. Moving, removing or inserting a member shifts every later slot
 * and sends early-bound calls to the wrong native method.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para>Represents the IImageKitSlide interface.</para>
    /// </summary>
    [ComImport()]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [Guid("C2B57A0A-FCAE-4E85-905C-053A39890602")]
    public interface IImageKitSlide {
        
        /// <summary>
        /// <para>Invokes About.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        void About();
        
        /// <summary>
        /// <para>Invokes Open.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        bool Open();
        
        /// <summary>
        /// <para>Invokes Close.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        bool Close();
        
        /// <summary>
        /// <para>Invokes Start.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        bool Start();
        
        /// <summary>
        /// <para>Invokes Stop.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        bool Stop();
        
        /// <summary>
        /// <para>Invokes GoNext.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        bool GoNext();
        
        /// <summary>
        /// <para>Invokes GoBack.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        bool GoBack();
        
        /// <summary>
        /// <para>Invokes GoTop.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        bool GoTop();
        
        /// <summary>
        /// <para>Invokes GoBottom.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        bool GoBottom();
        
        /// <summary>
        /// <para>Invokes Clear.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        void Clear();
        
        // The properties that AxImageKitSlide (AxIMAGEKIT7SLIDELib) reads and sets, with its DispIds.
        [DispId(-501)] uint BackColor { get; set; }
        /// <summary>
        /// BorderColor uses the stock OLE DISPID for that property. Like BackColor above, it
        /// carries the color as a raw 32-bit unsigned value, so any conversion to a managed color
        /// type is left to the caller.
        /// </summary>
        [DispId(-503)] uint BorderColor { get; set; }
        [DispId(-519)] bool BorderVisible { get; set; }
        /// <summary>
        /// -519 and -520 are the stock DISPIDs for border visibility and appearance. Appearance
        /// takes an AppearanceConstants value, which is marshalled as the enum's underlying
        /// integer.
        /// </summary>
        [DispId(-520)] AppearanceConstants Appearance { get; set; }
        /// <summary>
        /// Stock DISPID for Enabled.
        /// </summary>
        [DispId(-514)] bool Enabled { get; set; }
        /// <summary>
        /// The control's own properties use the consecutive DispIds 20 through 34, in the order
        /// they are declared here.
        /// </summary>
        [DispId(20)] SlideFileReadWayConstants FileReadWay { get; set; }
        [DispId(21)] string SlideFileName { get; set; }
        [DispId(22)] string FilePath { get; set; }
        [DispId(23)] string FileExt { get; set; }
        [DispId(24)] int IntervalTime { get; set; }
        [DispId(25)] bool Endless { get; set; }
        [DispId(26)] int CurrentImage { get; set; }
        [DispId(27)] int MaxImage { get; set; }
        [DispId(28)] short ScrollSize { get; set; }
        [DispId(29)] SlideShowScrollConstants ScrollDir { get; set; }
        [DispId(30)] SortConstants Sort { get; set; }
        [DispId(31)] SortOrderConstants SortOrder { get; set; }
        [DispId(32)] SortDateConstants SortDate { get; set; }
        /// <summary>
        /// Hwnd and ErrorStatus declare only getters, so neither can be assigned through this
        /// interface. The handle is exposed as a 32-bit int.
        /// </summary>
        [DispId(33)] int Hwnd { get; }
        [DispId(34)] short ErrorStatus { get; }
    }
}
