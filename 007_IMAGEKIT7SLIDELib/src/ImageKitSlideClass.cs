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
    public class ImageKitSlideClass : IMAGEKIT7SLIDELib.IImageKitSlide, IMAGEKIT7SLIDELib.ImageKitSlide, IMAGEKIT7SLIDELib._IImageKitSlideEvents_Event {
        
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
    }
}
