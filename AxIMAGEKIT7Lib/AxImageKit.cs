/*
 * Wraps the imaging ActiveX control as a Windows Forms control that forwards every public property
 * and method to the control's object and raises the control's events again as .NET events. AxHost
 * creates the object from the GUID in the constructor. AttachInterfaces casts it to IImageKit and
 * stores it in ocx, and CreateSink then connects an AxImageKitEventMulticaster to
 * _IImageKitEvents. The multicaster calls the internal RaiseOn methods, and each of these invokes
 * the matching public event only when a handler is attached. Until ocx is set, or if its cast
 * failed, every member that goes through Ocx throws InvalidActiveXStateException.
 */
namespace AxIMAGEKIT7Lib {
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// The imaging control as a Windows Forms control. Every member goes to the control's own object
    /// (ocx); its events come back through AxImageKitEventMulticaster.
    /// </summary>
    [DefaultEventAttribute("Progress")]
    [DesignTimeVisibleAttribute(true)]
    [AxHost.ClsidAttribute("{77f478de-eb36-4636-af7f-1817dcc8177c}")]
    public class AxImageKit : AxHost {
        
        /// <summary>
        /// Assigned only in AttachInterfaces; it is null before that or when the cast fails, which
        /// makes Ocx throw for every member.
        /// </summary>
        private IMAGEKIT7Lib.IImageKit ocx;
        
        /// <summary>
        /// The sink created in CreateSink, with this control as its parent.
        /// </summary>
        private AxImageKitEventMulticaster eventMulticaster;
        
        /// <summary>
        /// The event connection; DetachSink calls Disconnect on it, and it stays null if CreateSink
        /// failed before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// The GUID string is the one in ClsidAttribute; AxHost creates the control's object from
        /// it.
        /// </summary>
        public AxImageKit() : 
                base("77f478de-eb36-4636-af7f-1817dcc8177c") {
        }
        
        /// <summary>
        /// The control's object for a member access; throws when the control has not been created.
        /// </summary>
        private IMAGEKIT7Lib.IImageKit Ocx(string name, AxHost.ActiveXInvokeKind kind) {
            // For example, reading ImageWidth before the object exists throws
            // InvalidActiveXStateException("ImageWidth", PropertyGet) instead of a
            // NullReferenceException.
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException(name, kind);
            }
            return this.ocx;
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int ImageHandle {
            // An int passed both ways without conversion; whatever the control reports is returned
            // as it is.
            get { return this.Ocx("ImageHandle", AxHost.ActiveXInvokeKind.PropertyGet).ImageHandle; }
            // Setting it hands the int to the control. The wrapper keeps no copy, so a later read
            // returns whatever the control then holds.
            set { this.Ocx("ImageHandle", AxHost.ActiveXInvokeKind.PropertySet).ImageHandle = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.File File {
            // File, Edit, Effect, Scan, PanWindow and Magnifier are get-only. Each read asks the
            // control again and returns the object it hands back, so these cannot be replaced
            // through the wrapper.
            get { return this.Ocx("File", AxHost.ActiveXInvokeKind.PropertyGet).File; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.Edit Edit {
            get { return this.Ocx("Edit", AxHost.ActiveXInvokeKind.PropertyGet).Edit; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.Effect Effect {
            get { return this.Ocx("Effect", AxHost.ActiveXInvokeKind.PropertyGet).Effect; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.Scan Scan {
            get { return this.Ocx("Scan", AxHost.ActiveXInvokeKind.PropertyGet).Scan; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.PanWindow PanWindow {
            get { return this.Ocx("PanWindow", AxHost.ActiveXInvokeKind.PropertyGet).PanWindow; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.Magnifier Magnifier {
            get { return this.Ocx("Magnifier", AxHost.ActiveXInvokeKind.PropertyGet).Magnifier; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool ScrollBar {
            // ScrollBar and BorderVisible are bools forwarded as they are. No default is kept in
            // the wrapper, so reading them before the object exists throws.
            get { return this.Ocx("ScrollBar", AxHost.ActiveXInvokeKind.PropertyGet).ScrollBar; }
            set { this.Ocx("ScrollBar", AxHost.ActiveXInvokeKind.PropertySet).ScrollBar = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.UnitConstants Grid {
            // Grid, Grad and ToolTip share the UnitConstants type; values go to and from the
            // control unchanged.
            get { return this.Ocx("Grid", AxHost.ActiveXInvokeKind.PropertyGet).Grid; }
            set { this.Ocx("Grid", AxHost.ActiveXInvokeKind.PropertySet).Grid = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.UnitConstants Grad {
            get { return this.Ocx("Grad", AxHost.ActiveXInvokeKind.PropertyGet).Grad; }
            set { this.Ocx("Grad", AxHost.ActiveXInvokeKind.PropertySet).Grad = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.UnitConstants ToolTip {
            get { return this.Ocx("ToolTip", AxHost.ActiveXInvokeKind.PropertyGet).ToolTip; }
            set { this.Ocx("ToolTip", AxHost.ActiveXInvokeKind.PropertySet).ToolTip = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual double GridSpace {
            // A double forwarded without validation; a zero or negative spacing reaches the
            // control as given.
            get { return this.Ocx("GridSpace", AxHost.ActiveXInvokeKind.PropertyGet).GridSpace; }
            set { this.Ocx("GridSpace", AxHost.ActiveXInvokeKind.PropertySet).GridSpace = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7Lib.AppearanceConstants Appearance {
            get { return this.Ocx("Appearance", AxHost.ActiveXInvokeKind.PropertyGet).Appearance; }
            set { this.Ocx("Appearance", AxHost.ActiveXInvokeKind.PropertySet).Appearance = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool BorderVisible {
            get { return this.Ocx("BorderVisible", AxHost.ActiveXInvokeKind.PropertyGet).BorderVisible; }
            set { this.Ocx("BorderVisible", AxHost.ActiveXInvokeKind.PropertySet).BorderVisible = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short ErrorStatus {
            // Get-only; the 16-bit value is returned exactly as the control reports it, with no
            // mapping to exceptions.
            get { return this.Ocx("ErrorStatus", AxHost.ActiveXInvokeKind.PropertyGet).ErrorStatus; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int RectLeft {
            // RectLeft, RectTop, RectRight and RectBottom are four separate int properties, each
            // one call to the control. Setting all four takes four calls, and nothing here keeps
            // left <= right or top <= bottom.
            get { return this.Ocx("RectLeft", AxHost.ActiveXInvokeKind.PropertyGet).RectLeft; }
            set { this.Ocx("RectLeft", AxHost.ActiveXInvokeKind.PropertySet).RectLeft = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int RectTop {
            get { return this.Ocx("RectTop", AxHost.ActiveXInvokeKind.PropertyGet).RectTop; }
            set { this.Ocx("RectTop", AxHost.ActiveXInvokeKind.PropertySet).RectTop = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int RectRight {
            get { return this.Ocx("RectRight", AxHost.ActiveXInvokeKind.PropertyGet).RectRight; }
            set { this.Ocx("RectRight", AxHost.ActiveXInvokeKind.PropertySet).RectRight = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int RectBottom {
            get { return this.Ocx("RectBottom", AxHost.ActiveXInvokeKind.PropertyGet).RectBottom; }
            set { this.Ocx("RectBottom", AxHost.ActiveXInvokeKind.PropertySet).RectBottom = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool RectDraw {
            // A bool passed straight to the control; the wrapper does not redraw anything itself.
            get { return this.Ocx("RectDraw", AxHost.ActiveXInvokeKind.PropertyGet).RectDraw; }
            set { this.Ocx("RectDraw", AxHost.ActiveXInvokeKind.PropertySet).RectDraw = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int ImageWidth {
            // ImageWidth, ImageHeight, ImageSize and BitCount are get-only and are read fresh from
            // the control on each access.
            get { return this.Ocx("ImageWidth", AxHost.ActiveXInvokeKind.PropertyGet).ImageWidth; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int ImageHeight {
            get { return this.Ocx("ImageHeight", AxHost.ActiveXInvokeKind.PropertyGet).ImageHeight; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int ImageSize {
            // Unlike the thumbnail control's ImageSize, which is a settable short, this one is a
            // read-only int.
            get { return this.Ocx("ImageSize", AxHost.ActiveXInvokeKind.PropertyGet).ImageSize; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short BitCount {
            get { return this.Ocx("BitCount", AxHost.ActiveXInvokeKind.PropertyGet).BitCount; }
        }
        
        // Events that Control already names (Click, KeyDown, MouseDown...) end in Event.
        public event System.EventHandler EndPopUpMenu;
        /// <summary>
        /// Events with data use the delegate types declared with the event objects; events without
        /// data use System.EventHandler.
        /// </summary>
        public event _IImageKitEvents_EditToolBarEventHandler EditToolBar;
        /// <summary>
        /// Named PanWindowEvent because this class already has a PanWindow property, and a type
        /// cannot have two members with one name.
        /// </summary>
        public event _IImageKitEvents_PanWindowEventHandler PanWindowEvent;
        public event _IImageKitEvents_ClickOnPanWindowEventHandler ClickOnPanWindow;
        public event _IImageKitEvents_MagnifierMouseDownEventHandler MagnifierMouseDown;
        public event _IImageKitEvents_MagnifierMouseMoveEventHandler MagnifierMouseMove;
        public event _IImageKitEvents_MagnifierMouseUpEventHandler MagnifierMouseUp;
        public event System.EventHandler StartVectorToRaster;
        public event System.EventHandler EndVectorToRaster;
        public event System.EventHandler ClickEvent;
        /// <summary>
        /// DblClick keeps its name because Control's own event is DoubleClick, so the two do not
        /// clash.
        /// </summary>
        public event System.EventHandler DblClick;
        /// <summary>
        /// The key events carry short key codes and shift state rather than Windows Forms
        /// KeyEventArgs.
        /// </summary>
        public event _IImageKitEvents_KeyDownEventHandler KeyDownEvent;
        public event _IImageKitEvents_KeyPressEventHandler KeyPressEvent;
        public event _IImageKitEvents_KeyUpEventHandler KeyUpEvent;
        public event _IImageKitEvents_MouseDownEventHandler MouseDownEvent;
        public event _IImageKitEvents_MouseMoveEventHandler MouseMoveEvent;
        public event _IImageKitEvents_MouseUpEventHandler MouseUpEvent;
        /// <summary>
        /// StartDispImage and EndDispImage carry the same origin, rectangle and scale fields in
        /// separate types.
        /// </summary>
        public event _IImageKitEvents_StartDispImageEventHandler StartDispImage;
        public event _IImageKitEvents_EndDispImageEventHandler EndDispImage;
        public event _IImageKitEvents_GetDragDropFileNameEventHandler GetDragDropFileName;
        public event _IImageKitEvents_ScrollDispImageEventHandler ScrollDispImage;
        public event _IImageKitEvents_MouseWheelUpImageEventHandler MouseWheelUpImage;
        /// <summary>
        /// MouseWheelUpImage and MouseWheelDownImage are separate events, each with shift and a
        /// MouseWheelConstants direction.
        /// </summary>
        public event _IImageKitEvents_MouseWheelDownImageEventHandler MouseWheelDownImage;
        /// <summary>
        /// The SelectLayerImage events carry a short index and the pointer's int x and y.
        /// </summary>
        public event _IImageKitEvents_MouseDownSelectLayerImageEventHandler MouseDownSelectLayerImage;
        public event _IImageKitEvents_MouseUpSelectLayerImageEventHandler MouseUpSelectLayerImage;
        /// <summary>
        /// MouseDownImage, MouseUpImage and MouseMoveImage carry the same origin, rectangle and
        /// scale fields as StartDispImage, together with button, shift, x and y.
        /// </summary>
        public event _IImageKitEvents_MouseDownImageEventHandler MouseDownImage;
        public event _IImageKitEvents_MouseUpImageEventHandler MouseUpImage;
        public event _IImageKitEvents_MouseMoveImageEventHandler MouseMoveImage;
        /// <summary>
        /// Progress is the event named in DefaultEventAttribute, so double-clicking the control in
        /// the designer creates a Progress handler.
        /// </summary>
        public event _IImageKitEvents_ProgressEventHandler Progress;
        public event _IImageKitEvents_StartLoadEventHandler StartLoad;
        public event _IImageKitEvents_EndLoadEventHandler EndLoad;
        public event _IImageKitEvents_StartSaveEventHandler StartSave;
        public event _IImageKitEvents_EndSaveEventHandler EndSave;
        public event _IImageKitEvents_BeforeScanEventHandler BeforeScan;
        public event _IImageKitEvents_ScanningEventHandler Scanning;
        public event _IImageKitEvents_AfterScanEventHandler AfterScan;
        /// <summary>
        /// The raster and vector conversion events carry no data.
        /// </summary>
        public event System.EventHandler StartRasterToVector;
        public event System.EventHandler EndRasterToVector;
        public event _IImageKitEvents_SelEditFuncEventHandler SelEditFunc;
        public event _IImageKitEvents_SelEditObjEventHandler SelEditObj;
        /// <summary>
        /// StartPopUpMenu carries a menu number, while EndPopUpMenu has no data and uses
        /// EventHandler.
        /// </summary>
        public event _IImageKitEvents_StartPopUpMenuEventHandler StartPopUpMenu;
        
        /// <summary>
        /// Shows the current image in the given mode.
        /// </summary>
        public virtual bool Display(IMAGEKIT7Lib.DispModeConstants dispMode) {
            // The mode goes to the control unchanged and its bool result comes back unchanged; a
            // false result does not throw here.
            return this.Ocx("Display", AxHost.ActiveXInvokeKind.MethodInvoke).Display(dispMode);
        }
        
        /// <summary>
        /// Frees an image; 0 (the default) frees the current one.
        /// </summary>
        public virtual bool FreeMemory(int imageHandle = 0) {
            // The default is compiled into each caller, so FreeMemory() passes imageHandle = 0 at
            // the call site.
            return this.Ocx("FreeMemory", AxHost.ActiveXInvokeKind.MethodInvoke).FreeMemory(imageHandle);
        }
        
        public virtual bool GetImageType() {
            // Forwards with no arguments; the bool result is the control's.
            return this.Ocx("GetImageType", AxHost.ActiveXInvokeKind.MethodInvoke).GetImageType();
        }
        
        public virtual int CopyImage(int imageHandle) {
            // The int returned is whatever the control gives back; no check for zero or failure is
            // made here.
            return this.Ocx("CopyImage", AxHost.ActiveXInvokeKind.MethodInvoke).CopyImage(imageHandle);
        }
        
        public virtual int CreateImage(int width, int height, short bitCount, short red, short green, short blue) {
            // The six arguments are forwarded in this order with no range checks. For example,
            // CreateImage(640, 480, 24, 255, 255, 255) passes width 640, height 480 and bitCount
            // 24, followed by the three color values.
            return this.Ocx("CreateImage", AxHost.ActiveXInvokeKind.MethodInvoke).CreateImage(width, height, bitCount, red, green, blue);
        }
        
        /// <summary>
        /// Connects the multicaster to the control's events, as AxIMAGEKIT7SLIDELib's AxImageKitSlide does. If either
        /// step throws, the wrapper raises no events.
        /// </summary>
        protected override void CreateSink() {
            try {
                // Built before the cookie because the cookie constructor takes it as the sink; it
                // needs this control to reach the RaiseOn methods.
                this.eventMulticaster = new AxImageKitEventMulticaster(this);
                // Uses ocx, so it depends on AttachInterfaces having stored it first; the type
                // argument picks the _IImageKitEvents connection point.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(IMAGEKIT7Lib._IImageKitEvents));
            }
            catch (System.Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // With cookie null after a failed CreateSink this throws, and the catch lets
                // teardown continue.
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // A failed cast leaves ocx null. The exception is swallowed, so the failure shows
                // up later as InvalidActiveXStateException from Ocx.
                this.ocx = ((IMAGEKIT7Lib.IImageKit)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        // Called by the multicaster; a handler-less event is skipped.
        internal void RaiseOnEndPopUpMenu(object sender, System.EventArgs e) { if (this.EndPopUpMenu != null) this.EndPopUpMenu(sender, e); }
        /// <summary>
        /// Each RaiseOn method passes sender and e through untouched, so any change one handler
        /// makes to e's public fields is seen by later handlers of the same event.
        /// </summary>
        internal void RaiseOnEditToolBar(object sender, _IImageKitEvents_EditToolBarEvent e) { if (this.EditToolBar != null) this.EditToolBar(sender, e); }
        internal void RaiseOnPanWindowEvent(object sender, _IImageKitEvents_PanWindowEvent e) { if (this.PanWindowEvent != null) this.PanWindowEvent(sender, e); }
        internal void RaiseOnClickOnPanWindow(object sender, _IImageKitEvents_ClickOnPanWindowEvent e) { if (this.ClickOnPanWindow != null) this.ClickOnPanWindow(sender, e); }
        internal void RaiseOnMagnifierMouseDown(object sender, _IImageKitEvents_MagnifierMouseDownEvent e) { if (this.MagnifierMouseDown != null) this.MagnifierMouseDown(sender, e); }
        internal void RaiseOnMagnifierMouseMove(object sender, _IImageKitEvents_MagnifierMouseMoveEvent e) { if (this.MagnifierMouseMove != null) this.MagnifierMouseMove(sender, e); }
        internal void RaiseOnMagnifierMouseUp(object sender, _IImageKitEvents_MagnifierMouseUpEvent e) { if (this.MagnifierMouseUp != null) this.MagnifierMouseUp(sender, e); }
        internal void RaiseOnStartVectorToRaster(object sender, System.EventArgs e) { if (this.StartVectorToRaster != null) this.StartVectorToRaster(sender, e); }
        internal void RaiseOnEndVectorToRaster(object sender, System.EventArgs e) { if (this.EndVectorToRaster != null) this.EndVectorToRaster(sender, e); }
        /// <summary>
        /// Raises ClickEvent, not Control.Click, so handlers on the inherited Click event are not
        /// called from here.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) { if (this.ClickEvent != null) this.ClickEvent(sender, e); }
        internal void RaiseOnDblClick(object sender, System.EventArgs e) { if (this.DblClick != null) this.DblClick(sender, e); }
        internal void RaiseOnKeyDownEvent(object sender, _IImageKitEvents_KeyDownEvent e) { if (this.KeyDownEvent != null) this.KeyDownEvent(sender, e); }
        internal void RaiseOnKeyPressEvent(object sender, _IImageKitEvents_KeyPressEvent e) { if (this.KeyPressEvent != null) this.KeyPressEvent(sender, e); }
        internal void RaiseOnKeyUpEvent(object sender, _IImageKitEvents_KeyUpEvent e) { if (this.KeyUpEvent != null) this.KeyUpEvent(sender, e); }
        internal void RaiseOnMouseDownEvent(object sender, _IImageKitEvents_MouseDownEvent e) { if (this.MouseDownEvent != null) this.MouseDownEvent(sender, e); }
        internal void RaiseOnMouseMoveEvent(object sender, _IImageKitEvents_MouseMoveEvent e) { if (this.MouseMoveEvent != null) this.MouseMoveEvent(sender, e); }
        internal void RaiseOnMouseUpEvent(object sender, _IImageKitEvents_MouseUpEvent e) { if (this.MouseUpEvent != null) this.MouseUpEvent(sender, e); }
        internal void RaiseOnStartDispImage(object sender, _IImageKitEvents_StartDispImageEvent e) { if (this.StartDispImage != null) this.StartDispImage(sender, e); }
        internal void RaiseOnEndDispImage(object sender, _IImageKitEvents_EndDispImageEvent e) { if (this.EndDispImage != null) this.EndDispImage(sender, e); }
        internal void RaiseOnGetDragDropFileName(object sender, _IImageKitEvents_GetDragDropFileNameEvent e) { if (this.GetDragDropFileName != null) this.GetDragDropFileName(sender, e); }
        internal void RaiseOnScrollDispImage(object sender, _IImageKitEvents_ScrollDispImageEvent e) { if (this.ScrollDispImage != null) this.ScrollDispImage(sender, e); }
        internal void RaiseOnMouseWheelUpImage(object sender, _IImageKitEvents_MouseWheelUpImageEvent e) { if (this.MouseWheelUpImage != null) this.MouseWheelUpImage(sender, e); }
        internal void RaiseOnMouseWheelDownImage(object sender, _IImageKitEvents_MouseWheelDownImageEvent e) { if (this.MouseWheelDownImage != null) this.MouseWheelDownImage(sender, e); }
        internal void RaiseOnMouseDownSelectLayerImage(object sender, _IImageKitEvents_MouseDownSelectLayerImageEvent e) { if (this.MouseDownSelectLayerImage != null) this.MouseDownSelectLayerImage(sender, e); }
        internal void RaiseOnMouseUpSelectLayerImage(object sender, _IImageKitEvents_MouseUpSelectLayerImageEvent e) { if (this.MouseUpSelectLayerImage != null) this.MouseUpSelectLayerImage(sender, e); }
        internal void RaiseOnMouseDownImage(object sender, _IImageKitEvents_MouseDownImageEvent e) { if (this.MouseDownImage != null) this.MouseDownImage(sender, e); }
        internal void RaiseOnMouseUpImage(object sender, _IImageKitEvents_MouseUpImageEvent e) { if (this.MouseUpImage != null) this.MouseUpImage(sender, e); }
        internal void RaiseOnMouseMoveImage(object sender, _IImageKitEvents_MouseMoveImageEvent e) { if (this.MouseMoveImage != null) this.MouseMoveImage(sender, e); }
        internal void RaiseOnProgress(object sender, _IImageKitEvents_ProgressEvent e) { if (this.Progress != null) this.Progress(sender, e); }
        internal void RaiseOnStartLoad(object sender, _IImageKitEvents_StartLoadEvent e) { if (this.StartLoad != null) this.StartLoad(sender, e); }
        internal void RaiseOnEndLoad(object sender, _IImageKitEvents_EndLoadEvent e) { if (this.EndLoad != null) this.EndLoad(sender, e); }
        internal void RaiseOnStartSave(object sender, _IImageKitEvents_StartSaveEvent e) { if (this.StartSave != null) this.StartSave(sender, e); }
        internal void RaiseOnEndSave(object sender, _IImageKitEvents_EndSaveEvent e) { if (this.EndSave != null) this.EndSave(sender, e); }
        internal void RaiseOnBeforeScan(object sender, _IImageKitEvents_BeforeScanEvent e) { if (this.BeforeScan != null) this.BeforeScan(sender, e); }
        internal void RaiseOnScanning(object sender, _IImageKitEvents_ScanningEvent e) { if (this.Scanning != null) this.Scanning(sender, e); }
        internal void RaiseOnAfterScan(object sender, _IImageKitEvents_AfterScanEvent e) { if (this.AfterScan != null) this.AfterScan(sender, e); }
        internal void RaiseOnStartRasterToVector(object sender, System.EventArgs e) { if (this.StartRasterToVector != null) this.StartRasterToVector(sender, e); }
        internal void RaiseOnEndRasterToVector(object sender, System.EventArgs e) { if (this.EndRasterToVector != null) this.EndRasterToVector(sender, e); }
        internal void RaiseOnSelEditFunc(object sender, _IImageKitEvents_SelEditFuncEvent e) { if (this.SelEditFunc != null) this.SelEditFunc(sender, e); }
        internal void RaiseOnSelEditObj(object sender, _IImageKitEvents_SelEditObjEvent e) { if (this.SelEditObj != null) this.SelEditObj(sender, e); }
        internal void RaiseOnStartPopUpMenu(object sender, _IImageKitEvents_StartPopUpMenuEvent e) { if (this.StartPopUpMenu != null) this.StartPopUpMenu(sender, e); }
    }
}
