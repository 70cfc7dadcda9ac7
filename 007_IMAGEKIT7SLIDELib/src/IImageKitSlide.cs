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
    }
}
