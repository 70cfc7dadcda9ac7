using System;

namespace AxIMAGEKIT7SLIDELib
{
    /// <summary>
    /// With no class interface, COM callers see this object only through the event interface it
    /// implements, so its public members add nothing to what COM can call.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxImageKitSlideEventMulticaster : IMAGEKIT7SLIDELib._IImageKitSlideEvents
    {
        /// <summary>
        /// Every event method dereferences this, so a null parent makes each incoming event throw
        /// instead of being relayed.
        /// </summary>
        private AxIMAGEKIT7SLIDELib.AxImageKitSlide parent;
    
        /// <summary>
        /// Binds this sink to the one control whose events it raises; the parent is never replaced
        /// afterwards.
        /// </summary>
        public AxImageKitSlideEventMulticaster(AxIMAGEKIT7SLIDELib.AxImageKitSlide parent)
        {
            this.parent = parent;
        }

        /// <summary>
        ///A Click event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void Click()
        {
            // Click carries no data, so a plain EventArgs is enough; the parent is passed as
            // sender so handlers see the hosted control, not this sink.
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnClickEvent(parent, e);
        }

        
        /// <summary>
        ///A DblClick event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void DblClick()
        {
            System.EventArgs e = new System.EventArgs();
            parent.RaiseOnDblClick(parent, e);
        }

        
        /// <summary>
        ///A KeyDown event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void KeyDown(short keyCode, short shift)
        {
            // Arguments pass straight through in the order received, keyCode before shift,
            // unchanged and unchecked.
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyDownEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyDownEvent(keyCode, shift);
            parent.RaiseOnKeyDownEvent(parent, e);
        }

        
        /// <summary>
        ///A KeyPress event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void KeyPress(short keyAscii)
        {
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyPressEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyPressEvent(keyAscii);
            parent.RaiseOnKeyPressEvent(parent, e);
        }

        
        /// <summary>
        ///A KeyUp event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void KeyUp(short keyCode, short shift)
        {
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyUpEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyUpEvent(keyCode, shift);
            parent.RaiseOnKeyUpEvent(parent, e);
        }

        
        /// <summary>
        ///A MouseDown event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            // The three mouse methods share one argument shape, button, shift, x, y, each passed
            // on in that order.
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseDownEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseDownEvent(button, shift, x, y);
            parent.RaiseOnMouseDownEvent(parent, e);
        }

        
        /// <summary>
        ///A MouseMove event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseMoveEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseMoveEvent(button, shift, x, y);
            parent.RaiseOnMouseMoveEvent(parent, e);
        }

        
        /// <summary>
        ///A MouseUp event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseUpEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseUpEvent(button, shift, x, y);
            parent.RaiseOnMouseUpEvent(parent, e);
        }

        
        /// <summary>
        ///A Progress event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void Progress(short percent)
        {
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_ProgressEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_ProgressEvent(percent);
            parent.RaiseOnProgress(parent, e);
        }

        
        /// <summary>
        ///A StartSlide event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void StartSlide(short imageNumber, string pathName, string fileName)
        {
            // StartSlide and EndSlide pass the image number and both name strings through as
            // given; nothing here checks them for null or empty.
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_StartSlideEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_StartSlideEvent(imageNumber, pathName, fileName);
            parent.RaiseOnStartSlide(parent, e);
        }

        
        /// <summary>
        ///A EndSlide event is dispatched based on an event defined in the original COM type.</summary>
        public virtual void EndSlide(short imageNumber, string pathName, string fileName)
        {
            AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_EndSlideEvent e = new AxIMAGEKIT7SLIDELib._IImageKitSlideEvents_EndSlideEvent(imageNumber, pathName, fileName);
            parent.RaiseOnEndSlide(parent, e);
        }
    }
    
}
