/*
 * Exposes the thumbnail COM control's events to managed code. ImageKitThumb joins the property
 * interface with _IImageKitThumbEvents_Event, so one reference gives access to both properties and
 * events. The runtime routes subscriptions on the object, as named by the ComEventInterface
 * attribute, to _IImageKitThumbEvents_EventProvider. That provider's explicit interface events
 * forward to its add_ and remove_ methods. Those methods create one sink per handler and advise it
 * on the control's single connection point. On removal they unadvise the sink, and they release
 * the connection point when the last sink is removed.
 */
namespace IMAGEKIT7THUMBLib
{
    using System;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;

    /// <summary>
    /// Coclass interface: the Guid of IImageKitThumb, and the class that `new` creates.
    /// </summary>
    [ComImport, Guid("8232A287-7D51-4482-8376-DB381C465B64"), CoClass(typeof(ImageKitThumbClass))]
    public interface ImageKitThumb : IImageKitThumb, _IImageKitThumbEvents_Event { }

    /// <summary>
    /// The managed event view of _IImageKitThumbEvents, one event per handler delegate. Adding a handler on
    /// the COM object goes through _IImageKitThumbEvents_EventProvider, which advises a sink for it.
    /// </summary>
    [ComEventInterface(typeof(_IImageKitThumbEvents), typeof(_IImageKitThumbEvents_EventProvider))]
    [ComVisible(false)]
    [TypeLibType((short)16)]
    public interface _IImageKitThumbEvents_Event
    {
        /// <summary>
        /// Fourteen events, each matched by a callback of the same name on
        /// _IImageKitThumbEvents_SinkHelper, which invokes the handler stored for that event and
        /// ignores the rest.
        /// </summary>
        event _IImageKitThumbEvents_ClickEventHandler Click;
        event _IImageKitThumbEvents_DblClickEventHandler DblClick;
        event _IImageKitThumbEvents_DropFileInThumbEventHandler DropFileInThumb;
        event _IImageKitThumbEvents_EndLoadFileEventHandler EndLoadFile;
        event _IImageKitThumbEvents_KeyDownEventHandler KeyDown;
        event _IImageKitThumbEvents_KeyPressEventHandler KeyPress;
        event _IImageKitThumbEvents_KeyUpEventHandler KeyUp;
        event _IImageKitThumbEvents_MouseDownEventHandler MouseDown;
        event _IImageKitThumbEvents_MouseMoveEventHandler MouseMove;
        /// <summary>
        /// MouseMoveOnThumb, SelectFile and ShowThumbImage share one argument shape, two strings
        /// followed by six shorts, handed to the handler in the order the control sends them.
        /// </summary>
        event _IImageKitThumbEvents_MouseMoveOnThumbEventHandler MouseMoveOnThumb;
        event _IImageKitThumbEvents_MouseUpEventHandler MouseUp;
        event _IImageKitThumbEvents_SelectFileEventHandler SelectFile;
        event _IImageKitThumbEvents_ShowThumbImageEventHandler ShowThumbImage;
        event _IImageKitThumbEvents_StartLoadFileEventHandler StartLoadFile;
    }

    public partial class ImageKitThumbClass
    {
        /// <summary>
        /// Extern with MethodCodeType.Runtime, so there is no managed body and the runtime supplies
        /// the add and remove accessors; subscribing on a created control object ends in the
        /// provider's add_ method for the event, which advises a fresh sink.
        /// </summary>
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_ClickEventHandler Click;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_DblClickEventHandler DblClick;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_DropFileInThumbEventHandler DropFileInThumb;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_EndLoadFileEventHandler EndLoadFile;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_KeyDownEventHandler KeyDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_KeyPressEventHandler KeyPress;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_KeyUpEventHandler KeyUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_MouseDownEventHandler MouseDown;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_MouseMoveEventHandler MouseMove;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_MouseMoveOnThumbEventHandler MouseMoveOnThumb;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_MouseUpEventHandler MouseUp;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_SelectFileEventHandler SelectFile;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_ShowThumbImageEventHandler ShowThumbImage;
        [method: MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)] public virtual extern event _IImageKitThumbEvents_StartLoadFileEventHandler StartLoadFile;
    }

    /// <summary>
    /// The interface events hand on to the add_ and remove_ methods of the provider.
    /// </summary>
    internal sealed partial class _IImageKitThumbEvents_EventProvider
    {
        /// <summary>
        /// Explicit implementations, reachable only through an _IImageKitThumbEvents_Event
        /// reference; each accessor only forwards to the matching add_ or remove_ method, which
        /// takes the provider lock. Handlers of different events share one sink list: after adding
        /// Click then DblClick there are two sinks, removing Click sees a count of 2 and keeps the
        /// connection point, and removing DblClick then sees 1 and releases it.
        /// </summary>
        event _IImageKitThumbEvents_ClickEventHandler _IImageKitThumbEvents_Event.Click { add { add_Click(value); } remove { remove_Click(value); } }
        event _IImageKitThumbEvents_DblClickEventHandler _IImageKitThumbEvents_Event.DblClick { add { add_DblClick(value); } remove { remove_DblClick(value); } }
        event _IImageKitThumbEvents_DropFileInThumbEventHandler _IImageKitThumbEvents_Event.DropFileInThumb { add { add_DropFileInThumb(value); } remove { remove_DropFileInThumb(value); } }
        event _IImageKitThumbEvents_EndLoadFileEventHandler _IImageKitThumbEvents_Event.EndLoadFile { add { add_EndLoadFile(value); } remove { remove_EndLoadFile(value); } }
        /// <summary>
        /// KeyDown and KeyUp deliver two shorts and KeyPress one, each passed on unchanged by the
        /// sink.
        /// </summary>
        event _IImageKitThumbEvents_KeyDownEventHandler _IImageKitThumbEvents_Event.KeyDown { add { add_KeyDown(value); } remove { remove_KeyDown(value); } }
        event _IImageKitThumbEvents_KeyPressEventHandler _IImageKitThumbEvents_Event.KeyPress { add { add_KeyPress(value); } remove { remove_KeyPress(value); } }
        event _IImageKitThumbEvents_KeyUpEventHandler _IImageKitThumbEvents_Event.KeyUp { add { add_KeyUp(value); } remove { remove_KeyUp(value); } }
        event _IImageKitThumbEvents_MouseDownEventHandler _IImageKitThumbEvents_Event.MouseDown { add { add_MouseDown(value); } remove { remove_MouseDown(value); } }
        event _IImageKitThumbEvents_MouseMoveEventHandler _IImageKitThumbEvents_Event.MouseMove { add { add_MouseMove(value); } remove { remove_MouseMove(value); } }
        event _IImageKitThumbEvents_MouseMoveOnThumbEventHandler _IImageKitThumbEvents_Event.MouseMoveOnThumb { add { add_MouseMoveOnThumb(value); } remove { remove_MouseMoveOnThumb(value); } }
        event _IImageKitThumbEvents_MouseUpEventHandler _IImageKitThumbEvents_Event.MouseUp { add { add_MouseUp(value); } remove { remove_MouseUp(value); } }
        event _IImageKitThumbEvents_SelectFileEventHandler _IImageKitThumbEvents_Event.SelectFile { add { add_SelectFile(value); } remove { remove_SelectFile(value); } }
        event _IImageKitThumbEvents_ShowThumbImageEventHandler _IImageKitThumbEvents_Event.ShowThumbImage { add { add_ShowThumbImage(value); } remove { remove_ShowThumbImage(value); } }
        /// <summary>
        /// Removing a handler that was never added, or removing after the connection point has been
        /// released, finds no list or no match and returns without calling the control.
        /// </summary>
        event _IImageKitThumbEvents_StartLoadFileEventHandler _IImageKitThumbEvents_Event.StartLoadFile { add { add_StartLoadFile(value); } remove { remove_StartLoadFile(value); } }
    }
}
