/*
 * Exposes the slide control's COM class and its events to managed code. ImageKitSlide is marked as
 * a coclass interface, so `new ImageKitSlide()` creates an ImageKitSlideClass, and it joins the
 * control's members with the managed event view. Adding or removing a handler on any of the eleven
 * events starts in a runtime-supplied accessor on the class. From there it reaches
 * _IImageKitSlideEvents_EventProvider, whose explicit interface events forward to its add_ and
 * remove_ methods. Those methods advise or unadvise one sink per handler on the control's
 * connection point, under a lock on the provider.
 */
namespace IMAGEKIT7SLIDELib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface: the Guid of IImageKitSlide, and the class that `new` creates.
    /// </summary>
    [ComImport, Guid("C2B57A0A-FCAE-4E85-905C-053A39890602"), CoClass(typeof(ImageKitSlideClass))]
    public interface ImageKitSlide : IImageKitSlide, _IImageKitSlideEvents_Event { }

    /// <summary>
    /// The managed event view of _IImageKitSlideEvents, one event per handler delegate. Adding a handler on
    /// the COM object goes through _IImageKitSlideEvents_EventProvider, which advises a sink for it.
    /// </summary>
    [ComEventInterface(typeof(_IImageKitSlideEvents), typeof(_IImageKitSlideEvents_EventProvider))]
    [ComVisible(false)]
    [TypeLibType((short)16)]
    public interface _IImageKitSlideEvents_Event
    {
        /// <summary>
        /// Each event has its own delegate type, and the provider keeps a matching delegate field
        /// on each sink helper. Adding an event means adding entries here, on the class, in the
        /// forwarders and in the provider's add_ and remove_ pair.
        /// </summary>
        event _IImageKitSlideEvents_ClickEventHandler Click;
        event _IImageKitSlideEvents_DblClickEventHandler DblClick;
        event _IImageKitSlideEvents_EndSlideEventHandler EndSlide;
        event _IImageKitSlideEvents_KeyDownEventHandler KeyDown;
        event _IImageKitSlideEvents_KeyPressEventHandler KeyPress;
        event _IImageKitSlideEvents_KeyUpEventHandler KeyUp;
        event _IImageKitSlideEvents_MouseDownEventHandler MouseDown;
        event _IImageKitSlideEvents_MouseMoveEventHandler MouseMove;
        event _IImageKitSlideEvents_MouseUpEventHandler MouseUp;
        event _IImageKitSlideEvents_ProgressEventHandler Progress;
        event _IImageKitSlideEvents_StartSlideEventHandler StartSlide;
    }

    public partial class ImageKitSlideClass
    {
        /// <summary>
        /// InternalCall with the Runtime code type means the runtime supplies these add and remove
        /// accessors. Through the ComEventInterface mapping, they hand each handler to an event
        /// provider the runtime creates for this COM object.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_ClickEventHandler Click;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_DblClickEventHandler DblClick;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_EndSlideEventHandler EndSlide;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_KeyDownEventHandler KeyDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_KeyPressEventHandler KeyPress;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_KeyUpEventHandler KeyUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_MouseDownEventHandler MouseDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_MouseMoveEventHandler MouseMove;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_MouseUpEventHandler MouseUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_ProgressEventHandler Progress;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitSlideEvents_StartSlideEventHandler StartSlide;
    }

    /// <summary>
    /// The interface events hand on to the add_ and remove_ methods of the provider.
    /// </summary>
    internal sealed partial class _IImageKitSlideEvents_EventProvider
    {
        /// <summary>
        /// These events are explicit implementations, so they are visible only through
        /// _IImageKitSlideEvents_Event. Each accessor only forwards the handler, so locking, the
        /// lazy Init and the per-handler Advise all happen in the add_ and remove_ methods.
        /// </summary>
        event _IImageKitSlideEvents_ClickEventHandler _IImageKitSlideEvents_Event.Click { add { add_Click(value); } remove { remove_Click(value); } }
        event _IImageKitSlideEvents_DblClickEventHandler _IImageKitSlideEvents_Event.DblClick { add { add_DblClick(value); } remove { remove_DblClick(value); } }
        event _IImageKitSlideEvents_EndSlideEventHandler _IImageKitSlideEvents_Event.EndSlide { add { add_EndSlide(value); } remove { remove_EndSlide(value); } }
        event _IImageKitSlideEvents_KeyDownEventHandler _IImageKitSlideEvents_Event.KeyDown { add { add_KeyDown(value); } remove { remove_KeyDown(value); } }
        event _IImageKitSlideEvents_KeyPressEventHandler _IImageKitSlideEvents_Event.KeyPress { add { add_KeyPress(value); } remove { remove_KeyPress(value); } }
        event _IImageKitSlideEvents_KeyUpEventHandler _IImageKitSlideEvents_Event.KeyUp { add { add_KeyUp(value); } remove { remove_KeyUp(value); } }
        event _IImageKitSlideEvents_MouseDownEventHandler _IImageKitSlideEvents_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
        event _IImageKitSlideEvents_MouseMoveEventHandler _IImageKitSlideEvents_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
        event _IImageKitSlideEvents_MouseUpEventHandler _IImageKitSlideEvents_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
        event _IImageKitSlideEvents_ProgressEventHandler _IImageKitSlideEvents_Event.Progress { add { add_Progress(value); } remove { remove_Progress(value); } }
        /// <summary>
        /// Through this forwarder, removing a StartSlide handler ends in remove_StartSlide. If that
        /// handler was the last sink of any event, the connection point is released there.
        /// </summary>
        event _IImageKitSlideEvents_StartSlideEventHandler _IImageKitSlideEvents_Event.StartSlide { add { add_StartSlide(value); } remove { remove_StartSlide(value); } }
    }
}
