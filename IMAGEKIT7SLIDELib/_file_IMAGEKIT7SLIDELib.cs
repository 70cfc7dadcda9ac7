/*
 * Declares how managed code sees the events a COM slide component raises: a dispatch-only
 * interface listing each event, and one delegate per event with matching parameters. Calls reach a
 * sink by dispatch ID rather than by vtable slot, so the DispId values decide which method runs,
 * not the order of the members. The delegates are hidden from COM and give managed handlers
 * signatures that line up one-to-one with the interface methods.
 */
namespace IMAGEKIT7SLIDELib
{
    /// <summary>
    /// Interface type 2 is InterfaceIsIDispatch, so these members are reached only through
    /// IDispatch::Invoke with the IDs below; type library flag 4096 is FDispatchable. The GUID must
    /// equal the interface ID the COM side uses for this event set, or the binding fails.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.InterfaceType(((short)(2)))]
    [System.Runtime.InteropServices.Guid("67DA1BC2-CBB8-45C5-9128-19A24A747854")]
    [System.Runtime.InteropServices.TypeLibType(((short)(4096)))]
    public interface _IImageKitSlideEvents
    {
        /// <summary>
        /// PreserveSig with InternalCall means there is no managed body and the signature is kept
        /// as written. DispIds -600 through -607 are the standard OLE stock event IDs for click,
        /// double click, key and mouse events, so each must stay paired with its method.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-600)]
        void Click();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-601)]
        void DblClick();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-602)]
        void KeyDown([System.Runtime.InteropServices.In()] short KeyCode, short Shift);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-603)]
        void KeyPress([System.Runtime.InteropServices.In()] short KeyAscii);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-604)]
        void KeyUp([System.Runtime.InteropServices.In()] short KeyCode, short Shift);

        /// <summary>
        /// Dispatch passes arguments by position, so the order Button, Shift, x, y must not change;
        /// x and y are 32-bit ints while Button and Shift are shorts.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-605)]
        void MouseDown([System.Runtime.InteropServices.In()] short Button, short Shift, int x, int y);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-606)]
        void MouseMove([System.Runtime.InteropServices.In()] short Button, short Shift, int x, int y);

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(-607)]
        void MouseUp([System.Runtime.InteropServices.In()] short Button, short Shift, int x, int y);

        /// <summary>
        /// Progress, StartSlide and EndSlide use the component's own positive IDs 1 to 3. Percent
        /// is a short, and no range is enforced here.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(1)]
        void Progress([System.Runtime.InteropServices.In()] short Percent);

        /// <summary>
        /// Both names marshal as BSTR and arrive as managed strings; ImageNumber, as a short,
        /// cannot exceed 32767.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(2)]
        void StartSlide([System.Runtime.InteropServices.In()] short ImageNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// EndSlide carries the same three arguments in the same order as StartSlide.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.PreserveSig | System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispId(3)]
        void EndSlide([System.Runtime.InteropServices.In()] short ImageNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
    }

    /// <summary>
    /// ComVisible(false) keeps these delegates out of any type library exported from the assembly,
    /// so they are managed-only handler types.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_ClickEventHandler();

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_DblClickEventHandler();

    /// <summary>
    /// The delegates appear in alphabetical order, not DispId order; each repeats the In and BStr
    /// attributes of the interface method it mirrors.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_EndSlideEventHandler([System.Runtime.InteropServices.In()] short ImageNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_KeyDownEventHandler([System.Runtime.InteropServices.In()] short KeyCode, short Shift);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_KeyPressEventHandler([System.Runtime.InteropServices.In()] short KeyAscii);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_KeyUpEventHandler([System.Runtime.InteropServices.In()] short KeyCode, short Shift);

    /// <summary>
    /// The three mouse delegates share one signature but are distinct types, so a MouseDown handler
    /// cannot stand in for a MouseMove handler without creating a new delegate.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_MouseDownEventHandler([System.Runtime.InteropServices.In()] short Button, short Shift, int x, int y);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_MouseMoveEventHandler([System.Runtime.InteropServices.In()] short Button, short Shift, int x, int y);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_MouseUpEventHandler([System.Runtime.InteropServices.In()] short Button, short Shift, int x, int y);

    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_ProgressEventHandler([System.Runtime.InteropServices.In()] short Percent);

    /// <summary>
    /// This completes the set: eleven delegates for the eleven interface methods.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public delegate void _IImageKitSlideEvents_StartSlideEventHandler([System.Runtime.InteropServices.In()] short ImageNumber, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string PathName, [System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
}
