/*
 * Relays events raised through the _IImageKitEvents interface to .NET delegates stored on this
 * object. Each interface method checks one delegate field of matching name and, if the field is
 * set, calls it with the method's arguments unchanged and in the same order. If the field is
 * unset, the call ends with no effect. The fields are public and start as null, and m_dwCookie
 * starts at zero, so assigning a field is what turns forwarding on for that event. Nothing here
 * calls these methods itself; they run only when a caller invokes them through the interface.
 */
namespace IMAGEKIT7Lib
{
    /// <summary>
    /// ClassInterfaceType.None stops COM interop from generating a class interface, so COM callers
    /// reach instances only through the interfaces the class implements, here _IImageKitEvents.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FHidden)]
    public sealed class _IImageKitEvents_SinkHelper : _IImageKitEvents
    {
        /// <summary>
        /// There is one public delegate field per interface method, each holding a single delegate
        /// or a combined multicast delegate. Assigning null to a field stops forwarding for that
        /// event. Combining delegates into a field makes one interface call run each handler in its
        /// invocation list in order.
        /// </summary>
        public _IImageKitEvents_EndPopUpMenuEventHandler m_EndPopUpMenuDelegate;
        public _IImageKitEvents_EditToolBarEventHandler m_EditToolBarDelegate;
        public _IImageKitEvents_PanWindowEventHandler m_PanWindowDelegate;
        public _IImageKitEvents_ClickOnPanWindowEventHandler m_ClickOnPanWindowDelegate;
        public _IImageKitEvents_MagnifierMouseDownEventHandler m_MagnifierMouseDownDelegate;
        public _IImageKitEvents_MagnifierMouseMoveEventHandler m_MagnifierMouseMoveDelegate;
        public _IImageKitEvents_MagnifierMouseUpEventHandler m_MagnifierMouseUpDelegate;
        public _IImageKitEvents_StartVectorToRasterEventHandler m_StartVectorToRasterDelegate;
        public _IImageKitEvents_EndVectorToRasterEventHandler m_EndVectorToRasterDelegate;
        public _IImageKitEvents_ClickEventHandler m_ClickDelegate;
        public _IImageKitEvents_DblClickEventHandler m_DblClickDelegate;
        public _IImageKitEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _IImageKitEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _IImageKitEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _IImageKitEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _IImageKitEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _IImageKitEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _IImageKitEvents_StartDispImageEventHandler m_StartDispImageDelegate;
        public _IImageKitEvents_EndDispImageEventHandler m_EndDispImageDelegate;
        public _IImageKitEvents_GetDragDropFileNameEventHandler m_GetDragDropFileNameDelegate;
        public _IImageKitEvents_ScrollDispImageEventHandler m_ScrollDispImageDelegate;
        public _IImageKitEvents_MouseWheelUpImageEventHandler m_MouseWheelUpImageDelegate;
        public _IImageKitEvents_MouseWheelDownImageEventHandler m_MouseWheelDownImageDelegate;
        public _IImageKitEvents_MouseDownSelectLayerImageEventHandler m_MouseDownSelectLayerImageDelegate;
        public _IImageKitEvents_MouseUpSelectLayerImageEventHandler m_MouseUpSelectLayerImageDelegate;
        public _IImageKitEvents_MouseDownImageEventHandler m_MouseDownImageDelegate;
        public _IImageKitEvents_MouseUpImageEventHandler m_MouseUpImageDelegate;
        public _IImageKitEvents_MouseMoveImageEventHandler m_MouseMoveImageDelegate;
        public _IImageKitEvents_ProgressEventHandler m_ProgressDelegate;
        public _IImageKitEvents_StartLoadEventHandler m_StartLoadDelegate;
        public _IImageKitEvents_EndLoadEventHandler m_EndLoadDelegate;
        public _IImageKitEvents_StartSaveEventHandler m_StartSaveDelegate;
        public _IImageKitEvents_EndSaveEventHandler m_EndSaveDelegate;
        public _IImageKitEvents_BeforeScanEventHandler m_BeforeScanDelegate;
        public _IImageKitEvents_ScanningEventHandler m_ScanningDelegate;
        public _IImageKitEvents_AfterScanEventHandler m_AfterScanDelegate;
        public _IImageKitEvents_StartRasterToVectorEventHandler m_StartRasterToVectorDelegate;
        public _IImageKitEvents_EndRasterToVectorEventHandler m_EndRasterToVectorDelegate;
        public _IImageKitEvents_SelEditFuncEventHandler m_SelEditFuncDelegate;
        public _IImageKitEvents_SelEditObjEventHandler m_SelEditObjDelegate;
        public _IImageKitEvents_StartPopUpMenuEventHandler m_StartPopUpMenuDelegate;
        /// <summary>
        /// Public integer that the constructor sets to zero. Nothing else in this class reads or
        /// changes it, so any other value comes from code that assigns it directly.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Parameterless events follow the simplest form of the pattern: a null field drops the
        /// call, and otherwise the delegate runs once with no arguments.
        /// </summary>
        public void EndPopUpMenu()
        {
            if (m_EndPopUpMenuDelegate != null) m_EndPopUpMenuDelegate();
        }
        /// <summary>
        /// The EditToolBarModeConstants value is passed through untouched, so the handler receives
        /// exactly the enum value the caller supplied, including values that match no named member.
        /// </summary>
        public void EditToolBar(IMAGEKIT7Lib.EditToolBarModeConstants mode)
        {
            if (m_EditToolBarDelegate != null) m_EditToolBarDelegate(mode);
        }
        public void PanWindow(bool state)
        {
            if (m_PanWindowDelegate != null) m_PanWindowDelegate(state);
        }
        /// <summary>
        /// Receives two int coordinates and passes them on with x first and then y, so a call of
        /// (120, 45) reaches the handler as x = 120 and y = 45.
        /// </summary>
        public void ClickOnPanWindow(int x, int y)
        {
            if (m_ClickOnPanWindowDelegate != null) m_ClickOnPanWindowDelegate(x, y);
        }
        /// <summary>
        /// All three magnifier mouse events take the same four arguments in the same order as
        /// MouseDown, MouseMove and MouseUp, so a handler for one of these signatures can serve the
        /// others if the delegate types are compatible.
        /// </summary>
        public void MagnifierMouseDown(short button, short shift, int x, int y)
        {
            if (m_MagnifierMouseDownDelegate != null) m_MagnifierMouseDownDelegate(button, shift, x, y);
        }
        public void MagnifierMouseMove(short button, short shift, int x, int y)
        {
            if (m_MagnifierMouseMoveDelegate != null) m_MagnifierMouseMoveDelegate(button, shift, x, y);
        }
        public void MagnifierMouseUp(short button, short shift, int x, int y)
        {
            if (m_MagnifierMouseUpDelegate != null) m_MagnifierMouseUpDelegate(button, shift, x, y);
        }
        public void StartVectorToRaster()
        {
            if (m_StartVectorToRasterDelegate != null) m_StartVectorToRasterDelegate();
        }
        public void EndVectorToRaster()
        {
            if (m_EndVectorToRasterDelegate != null) m_EndVectorToRasterDelegate();
        }
        public void Click()
        {
            if (m_ClickDelegate != null) m_ClickDelegate();
        }
        public void DblClick()
        {
            if (m_DblClickDelegate != null) m_DblClickDelegate();
        }
        /// <summary>
        /// KeyDown and KeyUp pass keyCode and shift as shorts, while KeyPress passes a single
        /// keyAscii short. No value is converted or range checked here.
        /// </summary>
        public void KeyDown(short keyCode, short shift)
        {
            if (m_KeyDownDelegate != null) m_KeyDownDelegate(keyCode, shift);
        }
        public void KeyPress(short keyAscii)
        {
            if (m_KeyPressDelegate != null) m_KeyPressDelegate(keyAscii);
        }
        public void KeyUp(short keyCode, short shift)
        {
            if (m_KeyUpDelegate != null) m_KeyUpDelegate(keyCode, shift);
        }
        public void MouseDown(short button, short shift, int x, int y)
        {
            if (m_MouseDownDelegate != null) m_MouseDownDelegate(button, shift, x, y);
        }
        public void MouseMove(short button, short shift, int x, int y)
        {
            if (m_MouseMoveDelegate != null) m_MouseMoveDelegate(button, shift, x, y);
        }
        public void MouseUp(short button, short shift, int x, int y)
        {
            if (m_MouseUpDelegate != null) m_MouseUpDelegate(button, shift, x, y);
        }
        /// <summary>
        /// StartDispImage and EndDispImage carry the same eight values: six ints followed by two
        /// doubles. Swapping the order in the call would silently hand the handler wrong values,
        /// because several arguments share a type.
        /// </summary>
        public void StartDispImage(int left, int top, int width, int height, int imageWidth, int imageHeight, double zoomX, double zoomY)
        {
            if (m_StartDispImageDelegate != null) m_StartDispImageDelegate(left, top, width, height, imageWidth, imageHeight, zoomX, zoomY);
        }
        public void EndDispImage(int left, int top, int width, int height, int imageWidth, int imageHeight, double zoomX, double zoomY)
        {
            if (m_EndDispImageDelegate != null) m_EndDispImageDelegate(left, top, width, height, imageWidth, imageHeight, zoomX, zoomY);
        }
        /// <summary>
        /// The string and the short index are forwarded as given. A null fileName reaches the
        /// handler as null, because this method does not check it.
        /// </summary>
        public void GetDragDropFileName(string fileName, short index)
        {
            if (m_GetDragDropFileNameDelegate != null) m_GetDragDropFileNameDelegate(fileName, index);
        }
        /// <summary>
        /// Orientation and position are shorts, while wheel is a MouseWheelConstants enum. All
        /// three are forwarded in declaration order.
        /// </summary>
        public void ScrollDispImage(short orientation, short position, IMAGEKIT7Lib.MouseWheelConstants wheel)
        {
            if (m_ScrollDispImageDelegate != null) m_ScrollDispImageDelegate(orientation, position, wheel);
        }
        public void MouseWheelUpImage(short shift, IMAGEKIT7Lib.MouseWheelConstants wheel)
        {
            if (m_MouseWheelUpImageDelegate != null) m_MouseWheelUpImageDelegate(shift, wheel);
        }
        public void MouseWheelDownImage(short shift, IMAGEKIT7Lib.MouseWheelConstants wheel)
        {
            if (m_MouseWheelDownImageDelegate != null) m_MouseWheelDownImageDelegate(shift, wheel);
        }
        /// <summary>
        /// The layer select events pass a short layer index followed by the int coordinates x and
        /// y.
        /// </summary>
        public void MouseDownSelectLayerImage(short layerIndex, int x, int y)
        {
            if (m_MouseDownSelectLayerImageDelegate != null) m_MouseDownSelectLayerImageDelegate(layerIndex, x, y);
        }
        public void MouseUpSelectLayerImage(short layerIndex, int x, int y)
        {
            if (m_MouseUpSelectLayerImageDelegate != null) m_MouseUpSelectLayerImageDelegate(layerIndex, x, y);
        }
        /// <summary>
        /// The image mouse events have the longest signature, with twelve values. A call such as
        /// (1, 0, 10, 20, 5, 8, 0, 0, 2.0, 2.0, 640, 480) reaches the handler with the same twelve
        /// values in the same positions. The method adds nothing, so any relation between x, y and
        /// imageX, imageY is left to the caller and the handler.
        /// </summary>
        public void MouseDownImage(short button, short shift, int x, int y, int imageX, int imageY, int left, int top, double zoomX, double zoomY, int width, int height)
        {
            if (m_MouseDownImageDelegate != null) m_MouseDownImageDelegate(button, shift, x, y, imageX, imageY, left, top, zoomX, zoomY, width, height);
        }
        public void MouseUpImage(short button, short shift, int x, int y, int imageX, int imageY, int left, int top, double zoomX, double zoomY, int width, int height)
        {
            if (m_MouseUpImageDelegate != null) m_MouseUpImageDelegate(button, shift, x, y, imageX, imageY, left, top, zoomX, zoomY, width, height);
        }
        public void MouseMoveImage(short button, short shift, int x, int y, int imageX, int imageY, int left, int top, double zoomX, double zoomY, int width, int height)
        {
            if (m_MouseMoveImageDelegate != null) m_MouseMoveImageDelegate(button, shift, x, y, imageX, imageY, left, top, zoomX, zoomY, width, height);
        }
        /// <summary>
        /// The percent value is a short passed through as is, so a call with 50 gives the handler
        /// 50. Values outside 0 to 100 are not clamped.
        /// </summary>
        public void Progress(short percent)
        {
            if (m_ProgressDelegate != null) m_ProgressDelegate(percent);
        }
        /// <summary>
        /// StartLoad, EndLoad, StartSave and EndSave each forward a single file name string to
        /// their own delegate field. A handler set only on the start field therefore never sees the
        /// matching end call.
        /// </summary>
        public void StartLoad(string fileName)
        {
            if (m_StartLoadDelegate != null) m_StartLoadDelegate(fileName);
        }
        public void EndLoad(string fileName)
        {
            if (m_EndLoadDelegate != null) m_EndLoadDelegate(fileName);
        }
        public void StartSave(string fileName)
        {
            if (m_StartSaveDelegate != null) m_StartSaveDelegate(fileName);
        }
        public void EndSave(string fileName)
        {
            if (m_EndSaveDelegate != null) m_EndSaveDelegate(fileName);
        }
        /// <summary>
        /// BeforeScan forwards the three ints width, height and bitCount. AfterScan forwards the
        /// same three ints followed by a short status, and Scanning forwards a single short
        /// percent.
        /// </summary>
        public void BeforeScan(int imageWidth, int imageHeight, int bitCount)
        {
            if (m_BeforeScanDelegate != null) m_BeforeScanDelegate(imageWidth, imageHeight, bitCount);
        }
        public void Scanning(short percent)
        {
            if (m_ScanningDelegate != null) m_ScanningDelegate(percent);
        }
        public void AfterScan(int imageWidth, int imageHeight, int bitCount, short status)
        {
            if (m_AfterScanDelegate != null) m_AfterScanDelegate(imageWidth, imageHeight, bitCount, status);
        }
        public void StartRasterToVector()
        {
            if (m_StartRasterToVectorDelegate != null) m_StartRasterToVectorDelegate();
        }
        public void EndRasterToVector()
        {
            if (m_EndRasterToVectorDelegate != null) m_EndRasterToVectorDelegate();
        }
        /// <summary>
        /// SelEditFunc and SelEditObj forward their enum arguments without validation, in the same
        /// way as EditToolBar.
        /// </summary>
        public void SelEditFunc(IMAGEKIT7Lib.SelEditFuncConstants function)
        {
            if (m_SelEditFuncDelegate != null) m_SelEditFuncDelegate(function);
        }
        public void SelEditObj(IMAGEKIT7Lib.SelEditObjConstants editObject)
        {
            if (m_SelEditObjDelegate != null) m_SelEditObjDelegate(editObject);
        }
        /// <summary>
        /// The short menuId is handed to the StartPopUpMenu delegate unchanged. EndPopUpMenu, by
        /// contrast, takes no arguments.
        /// </summary>
        public void StartPopUpMenu(short menuId)
        {
            if (m_StartPopUpMenuDelegate != null) m_StartPopUpMenuDelegate(menuId);
        }
        /// <summary>
        /// Sets the cookie to zero and every delegate field to null. A new instance therefore
        /// forwards nothing until code in this assembly assigns the fields it needs.
        /// </summary>
        internal _IImageKitEvents_SinkHelper()
        {
            // A zero cookie is the starting value that any code using m_dwCookie sees before it
            // assigns one.
            m_dwCookie = 0;
            // Each of the following lines clears one delegate field. A field added to the class
            // should be cleared here too, so that every handler starts in the same state.
            m_EndPopUpMenuDelegate = null;
            m_EditToolBarDelegate = null;
            m_PanWindowDelegate = null;
            m_ClickOnPanWindowDelegate = null;
            m_MagnifierMouseDownDelegate = null;
            m_MagnifierMouseMoveDelegate = null;
            m_MagnifierMouseUpDelegate = null;
            m_StartVectorToRasterDelegate = null;
            m_EndVectorToRasterDelegate = null;
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyUpDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseUpDelegate = null;
            m_StartDispImageDelegate = null;
            m_EndDispImageDelegate = null;
            m_GetDragDropFileNameDelegate = null;
            m_ScrollDispImageDelegate = null;
            m_MouseWheelUpImageDelegate = null;
            m_MouseWheelDownImageDelegate = null;
            m_MouseDownSelectLayerImageDelegate = null;
            m_MouseUpSelectLayerImageDelegate = null;
            m_MouseDownImageDelegate = null;
            m_MouseUpImageDelegate = null;
            m_MouseMoveImageDelegate = null;
            m_ProgressDelegate = null;
            m_StartLoadDelegate = null;
            m_EndLoadDelegate = null;
            m_StartSaveDelegate = null;
            m_EndSaveDelegate = null;
            m_BeforeScanDelegate = null;
            m_ScanningDelegate = null;
            m_AfterScanDelegate = null;
            m_StartRasterToVectorDelegate = null;
            m_EndRasterToVectorDelegate = null;
            m_SelEditFuncDelegate = null;
            m_SelEditObjDelegate = null;
            m_StartPopUpMenuDelegate = null;
        }
    }
}
