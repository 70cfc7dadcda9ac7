/*
 * Declares the creatable COM coclass for the slide-show control. Each member is an extern stub
 * that the runtime forwards to the underlying COM object, and constructing the class with new
 * activates the native class by the CLSID in its Guid attribute. ClassInterfaceType.None stops the
 * runtime from generating a class interface, so the object is reached only through the interfaces
 * it lists: IImageKitSlide, ImageKitSlide, and the events interface. The ComSourceInterfaces
 * string is a NUL-separated list of source interface names ending in a double NUL, which is the
 * format that attribute requires.
 */
namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    
    /// <summary>
    /// <para>Represents the ImageKitSlideClass coclass.</para>
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [Guid("8AF9C1BC-7CDB-4306-881C-3C79C8994B14")]
    [ComSourceInterfaces("IMAGEKIT7SLIDELib._IImageKitSlideEvents\0\0")]
    [TypeLibType(TypeLibTypeFlags.FCanCreate)]
    [ComImport()]
    public partial class ImageKitSlideClass : IMAGEKIT7SLIDELib.IImageKitSlide, IMAGEKIT7SLIDELib.ImageKitSlide, IMAGEKIT7SLIDELib._IImageKitSlideEvents_Event {
        
        /// <summary>
        /// <para>Invokes About.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(-552)]
        public virtual extern void About();
        
        /// <summary>
        /// <para>Invokes Open.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(1)]
        public virtual extern bool Open();
        
        /// <summary>
        /// <para>Invokes Close.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(2)]
        public virtual extern bool Close();
        
        /// <summary>
        /// <para>Invokes Start.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool Start();
        
        /// <summary>
        /// <para>Invokes Stop.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern bool Stop();
        
        /// <summary>
        /// <para>Invokes GoNext.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern bool GoNext();
        
        /// <summary>
        /// <para>Invokes GoBack.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool GoBack();
        
        /// <summary>
        /// <para>Invokes GoTop.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern bool GoTop();
        
        /// <summary>
        /// <para>Invokes GoBottom.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool GoBottom();
        
        /// <summary>
        /// <para>Invokes Clear.</para>
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern void Clear();
        
        // The properties that AxImageKitSlide (AxIMAGEKIT7SLIDELib) reads and sets, with its DispIds.
        [DispId(-501)] public virtual extern uint BackColor { get; set; }
        /// <summary>
        /// Each DispId in this class matches the one on the same IImageKitSlide member, because
        /// late-bound callers dispatch by that number. Changing one side alone would make
        /// late-bound and early-bound calls reach different members.
        /// </summary>
        [DispId(-503)] public virtual extern uint BorderColor { get; set; }
        /// <summary>
        /// Stock border-visibility DISPID; a bool value is passed through as-is.
        /// </summary>
        [DispId(-519)] public virtual extern bool BorderVisible { get; set; }
        /// <summary>
        /// Stock appearance DISPID, taking the same AppearanceConstants enum as the interface.
        /// </summary>
        [DispId(-520)] public virtual extern AppearanceConstants Appearance { get; set; }
        /// <summary>
        /// Stock Enabled DISPID, shared with the interface declaration.
        /// </summary>
        [DispId(-514)] public virtual extern bool Enabled { get; set; }
        /// <summary>
        /// The properties from FileReadWay through SortDate keep the custom DispIds 20 to 32, in
        /// order, so they line up with the interface.
        /// </summary>
        [DispId(20)] public virtual extern SlideFileReadWayConstants FileReadWay { get; set; }
        [DispId(21)] public virtual extern string SlideFileName { get; set; }
        [DispId(22)] public virtual extern string FilePath { get; set; }
        [DispId(23)] public virtual extern string FileExt { get; set; }
        [DispId(24)] public virtual extern int IntervalTime { get; set; }
        [DispId(25)] public virtual extern bool Endless { get; set; }
        /// <summary>
        /// CurrentImage and MaxImage are both declared with a setter here, just as in the
        /// interface.
        /// </summary>
        [DispId(26)] public virtual extern int CurrentImage { get; set; }
        [DispId(27)] public virtual extern int MaxImage { get; set; }
        [DispId(28)] public virtual extern short ScrollSize { get; set; }
        [DispId(29)] public virtual extern SlideShowScrollConstants ScrollDir { get; set; }
        /// <summary>
        /// The three sort settings take separate enum types, each marshalled as its integer value.
        /// </summary>
        [DispId(30)] public virtual extern SortConstants Sort { get; set; }
        [DispId(31)] public virtual extern SortOrderConstants SortOrder { get; set; }
        [DispId(32)] public virtual extern SortDateConstants SortDate { get; set; }
        /// <summary>
        /// Only getters are declared for Hwnd and ErrorStatus, matching the interface, so assigning
        /// either property does not compile.
        /// </summary>
        [DispId(33)] public virtual extern int Hwnd { get; }
        [DispId(34)] public virtual extern short ErrorStatus { get; }
    }
}
