/*
 * Declares the handler signatures for the slide control's nine events. Each delegate takes the
 * sender and one of the argument classes below, so a subscriber gets the raw values (slide index,
 * key code, mouse button and position, progress) wrapped in one object rather than as separate
 * parameters.
 */
namespace AxIMAGEKIT7SLIDELib
{
    public delegate void _IImageKitSlideEvents_EndSlideEventHandler(object sender, _IImageKitSlideEvents_EndSlideEvent e);

    public delegate void _IImageKitSlideEvents_KeyDownEventHandler(object sender, _IImageKitSlideEvents_KeyDownEvent e);

    public delegate void _IImageKitSlideEvents_KeyPressEventHandler(object sender, _IImageKitSlideEvents_KeyPressEvent e);

    public delegate void _IImageKitSlideEvents_KeyUpEventHandler(object sender, _IImageKitSlideEvents_KeyUpEvent e);

    public delegate void _IImageKitSlideEvents_MouseDownEventHandler(object sender, _IImageKitSlideEvents_MouseDownEvent e);

    public delegate void _IImageKitSlideEvents_MouseMoveEventHandler(object sender, _IImageKitSlideEvents_MouseMoveEvent e);

    public delegate void _IImageKitSlideEvents_MouseUpEventHandler(object sender, _IImageKitSlideEvents_MouseUpEvent e);

    public delegate void _IImageKitSlideEvents_ProgressEventHandler(object sender, _IImageKitSlideEvents_ProgressEvent e);

    /// <summary>
    /// Unlike the other argument types, the StartSlide argument also carries a settable bContinue
    /// value, so a handler can write into it as well as read from it.
    /// </summary>
    public delegate void _IImageKitSlideEvents_StartSlideEventHandler(object sender, _IImageKitSlideEvents_StartSlideEvent e);
}
