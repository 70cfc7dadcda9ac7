/*
 * Declares the callback shapes for the events an ImageKit control raises, and the dispatch-only
 * COM interface through which those events arrive. The interface gives every event a fixed DispId,
 * and the COM caller finds each method by that number through IDispatch rather than by its
 * position, so the numbers, not the member order, must match the component. Each delegate repeats
 * the parameter list of the interface method with the matching event name, so a handler of that
 * delegate type receives the same arguments the event carries. No state is kept here; everything
 * is a type declaration for interop.
 */
namespace IMAGEKIT7Lib
{
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// ComVisible(false) keeps this delegate out of any type library exported from this assembly,
    /// so COM clients never see it. Its parameters mirror AfterScan on the interface below: three
    /// 32-bit integers followed by a 16-bit BitOrder.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_AfterScanEventHandler([In] int DibHandle, int OrgHandle, int ImageCount, short BitOrder);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_BeforeScanEventHandler([In] int Width, int Height, int ImageCount);

    /// <summary>
    /// Click and DblClick carry no arguments, so their handlers learn only that the event happened;
    /// the position and button arrive only with the separate mouse events.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_ClickEventHandler();

    /// <summary>
    /// Unlike the other pointer events, the pan-window click passes only x and y, with no button or
    /// shift state.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_ClickOnPanWindowEventHandler([In] int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_DblClickEventHandler();

    [ComVisible(false)]
    public delegate void _IImageKitEvents_EditToolBarEventHandler([In] EditToolBarModeConstants Mode);

    /// <summary>
    /// StartDispImage and EndDispImage share this eight-value layout: an origin, a rectangle given
    /// as Left, Top, Right, Bottom, and two double scale factors. The same group follows Button and
    /// Shift in the three Image mouse events.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_EndDispImageEventHandler([In] int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight);

    /// <summary>
    /// MarshalAs BStr means the name arrives from COM as a BSTR that the marshaler turns into a
    /// managed string. [In] means changes to it do not flow back to the caller.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_EndLoadEventHandler([In, MarshalAs(UnmanagedType.BStr)] string FileName);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_EndPopUpMenuEventHandler();

    [ComVisible(false)]
    public delegate void _IImageKitEvents_EndRasterToVectorEventHandler();

    [ComVisible(false)]
    public delegate void _IImageKitEvents_EndSaveEventHandler([In, MarshalAs(UnmanagedType.BStr)] string FileName);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_EndVectorToRasterEventHandler();

    [ComVisible(false)]
    public delegate void _IImageKitEvents_GetDragDropFileNameEventHandler([In, MarshalAs(UnmanagedType.BStr)] string FileName, short Page);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_KeyDownEventHandler([In] short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_KeyPressEventHandler([In] short KeyAscii);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_KeyUpEventHandler([In] short KeyCode, short Shift);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MagnifierMouseDownEventHandler([In] short Button, short Shift, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MagnifierMouseMoveEventHandler([In] short Button, short Shift, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MagnifierMouseUpEventHandler([In] short Button, short Shift, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseDownEventHandler([In] short Button, short Shift, int x, int y);

    /// <summary>
    /// The Image mouse events carry twelve values: button and shift state, the display origin,
    /// rectangle and scale at the time of the event, and then the pointer x and y. A handler
    /// therefore receives the display geometry and the pointer position in a single call.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseDownImageEventHandler([In] short Button, short Shift, int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseDownSelectLayerImageEventHandler([In] short Index, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseMoveEventHandler([In] short Button, short Shift, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseMoveImageEventHandler([In] short Button, short Shift, int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseUpEventHandler([In] short Button, short Shift, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseUpImageEventHandler([In] short Button, short Shift, int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight, int x, int y);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseUpSelectLayerImageEventHandler([In] short Index, int x, int y);

    /// <summary>
    /// The wheel-down and wheel-up events take the same pair, Shift and a MouseWheelConstants
    /// Direction, so one handler method can match both delegate types.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseWheelDownImageEventHandler([In] short Shift, MouseWheelConstants Direction);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_MouseWheelUpImageEventHandler([In] short Shift, MouseWheelConstants Direction);

    /// <summary>
    /// The bool parameter here matches PanWindow on the interface, where it travels as a dispatch
    /// boolean.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_PanWindowEventHandler([In] bool Show);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_ProgressEventHandler([In] short Percent);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_ScanningEventHandler([In] short Percent);

    /// <summary>
    /// ScrollDispImage combines a 16-bit scroll code and position with the same MouseWheelConstants
    /// direction type that the wheel events use.
    /// </summary>
    [ComVisible(false)]
    public delegate void _IImageKitEvents_ScrollDispImageEventHandler([In] short ScrollCode, short Pos, MouseWheelConstants Direction);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_SelEditFuncEventHandler([In] SelEditFuncConstants SelFunction);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_SelEditObjEventHandler([In] SelEditObjConstants SelObject);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_StartDispImageEventHandler([In] int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_StartLoadEventHandler([In, MarshalAs(UnmanagedType.BStr)] string FileName);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_StartPopUpMenuEventHandler([In] short MenuNum);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_StartRasterToVectorEventHandler();

    [ComVisible(false)]
    public delegate void _IImageKitEvents_StartSaveEventHandler([In, MarshalAs(UnmanagedType.BStr)] string FileName);

    [ComVisible(false)]
    public delegate void _IImageKitEvents_StartVectorToRasterEventHandler();

    /// <summary>
    /// ComImport marks this as an interface defined by the COM component under the given GUID.
    /// InterfaceIsIDispatch with FDispatchable means callers reach it only through
    /// IDispatch::Invoke, so each call is routed by the DispId on the method and its arguments
    /// travel as VARIANTs.
    /// </summary>
    [ComImport, Guid("ABD0DA6B-7BE6-436D-8185-D25F8EBD4898"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _IImageKitEvents
    {
        /// <summary>
        /// Dispatch IDs -600 through -607 are the standard OLE stock event IDs for Click, DblClick,
        /// KeyDown, KeyPress, KeyUp, MouseDown, MouseMove and MouseUp, so containers can recognize
        /// these events without the library's own numbering. PreserveSig keeps each signature
        /// exactly as declared, with no translation of HRESULTs into exceptions.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-600)]
        void Click();
        
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-601)]
        void DblClick();

        /// <summary>
        /// Shift arrives as its own argument, separate from KeyCode, so a handler reads modifier
        /// state from that argument rather than from the key value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-602)]
        void KeyDown([In] short KeyCode, short Shift);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-603)]
        void KeyPress([In] short KeyAscii);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-604)]
        void KeyUp([In] short KeyCode, short Shift);

        /// <summary>
        /// The plain mouse events carry only button, shift, x and y. The Image variants at DispIds
        /// 9 to 11 add the display origin, rectangle and scale.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-605)]
        void MouseDown([In] short Button, short Shift, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-606)]
        void MouseMove([In] short Button, short Shift, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(-607)]
        void MouseUp([In] short Button, short Shift, int x, int y);

        /// <summary>
        /// The library-specific events start here at DispId 1 and run without gaps up to 0x21,
        /// which is 33. Each ID must stay as declared, because renumbering one would send the
        /// component's calls to a different method.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(1)]
        void StartDispImage([In] int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(2)]
        void EndDispImage([In] int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight);

        /// <summary>
        /// The dropped file name comes as a BSTR paired with a 16-bit Page value, which keeps the
        /// same argument order as the matching delegate.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(3)]
        void GetDragDropFileName([In, MarshalAs(UnmanagedType.BStr)] string FileName, short Page);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(4)]
        void ScrollDispImage([In] short ScrollCode, short Pos, MouseWheelConstants Direction);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(5)]
        void MouseWheelUpImage([In] short Shift, MouseWheelConstants Direction);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(6)]
        void MouseWheelDownImage([In] short Shift, MouseWheelConstants Direction);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(7)]
        void MouseDownSelectLayerImage([In] short Index, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(8)]
        void MouseUpSelectLayerImage([In] short Index, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(9)]
        void MouseDownImage([In] short Button, short Shift, int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(10)]
        void MouseUpImage([In] short Button, short Shift, int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(11)]
        void MouseMoveImage([In] short Button, short Shift, int OriginX, int OriginY, int Left, int Top, int Right, int Bottom, double ScaleWidth, double ScaleHeight, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(12)]
        void Progress([In] short Percent);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(13)]
        void StartLoad([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(14)]
        void EndLoad([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(15)]
        void StartSave([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// 0x10 is 16, continuing from StartSave at 15. The mix of hex and decimal literals does
        /// not change routing; for example, StartRasterToVector uses decimal 20, between 0x13 (19)
        /// and 0x15 (21).
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x10)]
        void EndSave([In, MarshalAs(UnmanagedType.BStr)] string FileName);

        /// <summary>
        /// BeforeScan passes Width, Height and ImageCount as 32-bit values. Scanning then reports a
        /// 16-bit Percent, and AfterScan later delivers two int handles with the same ImageCount
        /// argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x11)]
        void BeforeScan([In] int Width, int Height, int ImageCount);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x12)]
        void Scanning([In] short Percent);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x13)]
        void AfterScan([In] int DibHandle, int OrgHandle, int ImageCount, short BitOrder);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(20)]
        void StartRasterToVector();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x15)]
        void EndRasterToVector();

        /// <summary>
        /// SelEditFunc and SelEditObj each pass a single enum value, which travels through the
        /// dispatch call as its integer value.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x16)]
        void SelEditFunc([In] SelEditFuncConstants SelFunction);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x17)]
        void SelEditObj([In] SelEditObjConstants SelObject);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x18)]
        void StartPopUpMenu([In] short MenuNum);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x19)]
        void EndPopUpMenu();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1a)]
        void EditToolBar([In] EditToolBarModeConstants Mode);

        /// <summary>
        /// Show is a managed bool. On a dispatch interface it travels as a VARIANT_BOOL, where true
        /// is -1 and false is 0.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1b)]
        void PanWindow([In] bool Show);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1c)]
        void ClickOnPanWindow([In] int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1d)]
        void MagnifierMouseDown([In] short Button, short Shift, int x, int y);

        /// <summary>
        /// 30 is the decimal form of 0x1e. It sits between MagnifierMouseDown at 0x1d (29) and
        /// MagnifierMouseUp at 0x1f (31). The magnifier events share the four-value layout of the
        /// plain mouse events.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(30)]
        void MagnifierMouseMove([In] short Button, short Shift, int x, int y);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x1f)]
        void MagnifierMouseUp([In] short Button, short Shift, int x, int y);

        /// <summary>
        /// StartVectorToRaster and EndVectorToRaster take no arguments, like the raster-to-vector
        /// pair, so their handlers learn only when each conversion begins and ends.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x20)]
        void StartVectorToRaster();

        /// <summary>
        /// 0x21, which is 33, is the highest DispId declared in this interface, and it closes the
        /// run that began at 1.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall), DispId(0x21)]
        void EndVectorToRaster();
    }
}
