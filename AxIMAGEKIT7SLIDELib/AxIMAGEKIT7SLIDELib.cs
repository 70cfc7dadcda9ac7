/*
 * Hosts a COM slide-show control on a Windows Forms surface through AxHost. The class creates the
 * control from its class id, keeps its interface in ocx, and forwards property reads, property
 * writes and method calls to that interface. It also re-raises the control's events as .NET
 * events. CreateSink reads ocx, so it needs AttachInterfaces to have stored the interface first,
 * and DetachSink undoes what CreateSink connected. Until ocx is set, most members throw
 * InvalidActiveXStateException, while BackColor and Enabled fall back to the values held by the
 * base control. The small classes at the end carry event arguments in public fields.
 */
namespace AxIMAGEKIT7SLIDELib {
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Drawing;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// Progress is named as the default event, so a designer that wires a default handler hooks
    /// Progress. DesignTimeVisible lets the control appear in the designer, and the Clsid attribute
    /// records the same class id that the constructor passes to AxHost.
    /// </summary>
    [DefaultEventAttribute("Progress")]
    [DesignTimeVisibleAttribute(true)]
    [AxHost.ClsidAttribute("{8af9c1bc-7cdb-4306-881c-3c79c8994b14}")]
    public class AxImageKitSlide : AxHost {
        
        /// <summary>
        /// Interface of the hosted COM control, set by AttachInterfaces. It is null until then, or
        /// if the cast there throws. Every forwarding member below checks it before use.
        /// </summary>
        private IMAGEKIT7SLIDELib.IImageKitSlide ocx;
        
        /// <summary>
        /// Sink object given to the COM connection point in CreateSink; it is constructed with a
        /// reference to this wrapper.
        /// </summary>
        private AxImageKitSlideEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Event connection made in CreateSink and disconnected in DetachSink. It stays null if
        /// CreateSink throws before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// Passes the class id to AxHost, which uses it to create the COM control.
        /// </summary>
        public AxImageKitSlide() : 
                base("8af9c1bc-7cdb-4306-881c-3c79c8994b14") {
            // Registers About as the about-box handler, so AxHost's about-box request reaches the
            // control's own About method.
            this.SetAboutBoxDelegate(new AxHost.AboutBoxDelegate(this.About));
        }
        
        /// <summary>
        /// Overrides the Control property so that a colour set before the COM control exists is
        /// kept by the base control. ComAliasName marks the COM side as an unsigned 32-bit OLE
        /// colour value.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(-501)]
        [ComAliasNameAttribute("System.UInt32")]
        [BrowsableAttribute(true)]
        public override System.Drawing.Color BackColor {
            get {
                // Reads from the control only when it exists and AxHost reports its properties as
                // valid. Otherwise the base value is returned, so early reads do not throw.
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    // Converts the control's OLE colour value into a System.Drawing.Color.
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set {
                // The base is updated first, on every write. The value therefore survives while
                // ocx is still null, and it is what the getter returns before the control is
                // ready.
                base.BackColor = value;
                if ((this.ocx != null)) {
                    // Forwarded only when the interface is present; unlike the getter, this path
                    // does not check PropsValid.
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }
        
        /// <summary>
        /// Unlike BackColor, this property has no fallback. With no control attached, both get and
        /// set throw InvalidActiveXStateException, naming the property and the access kind.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(-503)]
        [ComAliasNameAttribute("System.UInt32")]
        public virtual System.Drawing.Color BorderColor {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return GetColorFromOleColor(this.ocx.BorderColor);
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderColor", AxHost.ActiveXInvokeKind.PropertySet);
                }
                // Converted to an OLE colour before it is written, the inverse of the getter's
                // conversion.
                this.ocx.BorderColor = GetOleColorFromColor(value);
            }
        }
        
        /// <summary>
        /// The bool goes straight through to the control and uses the same throw-when-null pattern
        /// as BorderColor.
        /// </summary>
        [DispId(-519)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool BorderVisible {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderVisible", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BorderVisible;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("BorderVisible", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BorderVisible = value;
            }
        }
        
        /// <summary>
        /// Typed with the COM library's own enumeration, so values cross to the control without
        /// conversion.
        /// </summary>
        [DispId(-520)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7SLIDELib.AppearanceConstants Appearance {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Appearance;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Appearance", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Appearance = value;
            }
        }
        
        /// <summary>
        /// Follows the BackColor pattern: writes go to the base first and then to the control, and
        /// reads fall back to base.Enabled until the control is ready. This keeps the Windows Forms
        /// enabled state in step with the COM control's state.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(-514)]
        [BrowsableAttribute(true)]
        public override bool Enabled {
            get {
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    return this.ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                base.Enabled = value;
                if ((this.ocx != null)) {
                    this.ocx.Enabled = value;
                }
            }
        }
        
        /// <summary>
        /// Like every property here, it is hidden from designer serialization, so the designer does
        /// not write its value into form initialization code.
        /// </summary>
        [DispId(20)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7SLIDELib.SlideFileReadWayConstants FileReadWay {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FileReadWay", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FileReadWay;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FileReadWay", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FileReadWay = value;
            }
        }
        
        /// <summary>
        /// String values pass to and from the control as they are. A null or empty value is handed
        /// over unchanged, and its handling is left to the control.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(21)]
        public virtual string SlideFileName {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SlideFileName", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SlideFileName;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SlideFileName", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SlideFileName = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(22)]
        public virtual string FilePath {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FilePath", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FilePath;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FilePath", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FilePath = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(23)]
        public virtual string FileExt {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FileExt", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FileExt;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("FileExt", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.FileExt = value;
            }
        }
        
        [DispId(24)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int IntervalTime {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IntervalTime", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.IntervalTime;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("IntervalTime", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.IntervalTime = value;
            }
        }
        
        [DispId(25)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool Endless {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Endless", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Endless;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Endless", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Endless = value;
            }
        }
        
        [DispId(26)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int CurrentImage {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CurrentImage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentImage;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("CurrentImage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CurrentImage = value;
            }
        }
        
        [DispId(27)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual int MaxImage {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MaxImage", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.MaxImage;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("MaxImage", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.MaxImage = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(28)]
        public virtual short ScrollSize {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ScrollSize", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollSize;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ScrollSize", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollSize = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(29)]
        public virtual IMAGEKIT7SLIDELib.SlideShowScrollConstants ScrollDir {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ScrollDir", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ScrollDir;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ScrollDir", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ScrollDir = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(30)]
        public virtual IMAGEKIT7SLIDELib.SortConstants Sort {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Sort", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Sort;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Sort", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Sort = value;
            }
        }
        
        [DispId(31)]
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual IMAGEKIT7SLIDELib.SortOrderConstants SortOrder {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SortOrder", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SortOrder;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SortOrder", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SortOrder = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(32)]
        public virtual IMAGEKIT7SLIDELib.SortDateConstants SortDate {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SortDate", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SortDate;
            }
            set {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("SortDate", AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SortDate = value;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [BrowsableAttribute(false)]
        [DispId(33)]
        [ComAliasNameAttribute("System.Int32")]
        public virtual int Hwnd {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("Hwnd", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Hwnd;
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [DispId(34)]
        public virtual short ErrorStatus {
            get {
                if ((this.ocx == null)) {
                    throw new AxHost.InvalidActiveXStateException("ErrorStatus", AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ErrorStatus;
            }
        }
        
        /// <summary>
        /// Named with an Event suffix because Control already declares Click. The key and mouse
        /// events below use the same suffix for the same reason, while DblClick does not clash with
        /// Control's DoubleClick.
        /// </summary>
        public event System.EventHandler ClickEvent;

        public event System.EventHandler DblClick;

        public event _IImageKitSlideEvents_KeyDownEventHandler KeyDownEvent;

        public event _IImageKitSlideEvents_KeyPressEventHandler KeyPressEvent;

        public event _IImageKitSlideEvents_KeyUpEventHandler KeyUpEvent;

        public event _IImageKitSlideEvents_MouseDownEventHandler MouseDownEvent;

        public event _IImageKitSlideEvents_MouseMoveEventHandler MouseMoveEvent;

        public event _IImageKitSlideEvents_MouseUpEventHandler MouseUpEvent;

        /// <summary>
        /// Default event for the designer, as set by the class attribute.
        /// </summary>
        public event _IImageKitSlideEvents_ProgressEventHandler Progress;

        public event _IImageKitSlideEvents_StartSlideEventHandler StartSlide;

        public event _IImageKitSlideEvents_EndSlideEventHandler EndSlide;
        
        /// <summary>
        /// Called directly or through the about-box delegate registered in the constructor. It
        /// throws when no control is attached.
        /// </summary>
        public virtual void About() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.About();
        }
        
        /// <summary>
        /// Returns whatever bool the control reports. The wrapper neither interprets the result nor
        /// throws on false, so callers must check it.
        /// </summary>
        public virtual bool Open() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Open", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.Open();
            return returnValue;
        }
        
        public virtual bool Close() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Close", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.Close();
            return returnValue;
        }
        
        /// <summary>
        /// Like the other commands here, it only checks that the control exists. No order between
        /// calls such as Open and Start is enforced on this side.
        /// </summary>
        public virtual bool Start() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Start", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.Start();
            return returnValue;
        }
        
        public virtual bool Stop() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Stop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.Stop();
            return returnValue;
        }
        
        /// <summary>
        /// GoNext, GoBack, GoTop and GoBottom are forwarded one to one, each returning the
        /// control's bool result unchanged.
        /// </summary>
        public virtual bool GoNext() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GoNext", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.GoNext();
            return returnValue;
        }
        
        public virtual bool GoBack() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GoBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.GoBack();
            return returnValue;
        }
        
        public virtual bool GoTop() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GoTop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.GoTop();
            return returnValue;
        }
        
        public virtual bool GoBottom() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("GoBottom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            bool returnValue = this.ocx.GoBottom();
            return returnValue;
        }
        
        /// <summary>
        /// Apart from About, this is the only command that returns no result.
        /// </summary>
        public virtual void Clear() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        
        /// <summary>
        /// Connects the sink to the control's _IImageKitSlideEvents connection point. Any exception
        /// is caught, which leaves the wrapper with no events but with properties and methods still
        /// forwarding while ocx is set.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The sink is created before the cookie because the cookie constructor subscribes
                // that object to the control.
                this.eventMulticaster = new AxImageKitSlideEventMulticaster(this);
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(IMAGEKIT7SLIDELib._IImageKitSlideEvents));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Disconnects the event connection made in CreateSink. Any exception is caught, including
        /// one raised when cookie was never assigned.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Casts the object from GetOcx to the control's interface and stores it in ocx; every
        /// forwarding member depends on this step. If the cast throws, ocx keeps its previous
        /// value, and members that check it keep throwing InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((IMAGEKIT7SLIDELib.IImageKitSlide)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can raise the event. The sender and arguments
        /// pass through unchanged, and with no subscribers the call does nothing.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, System.EventArgs e) {
            if ((this.ClickEvent != null)) {
                this.ClickEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Same shape as RaiseOnClickEvent, carrying a plain EventArgs.
        /// </summary>
        internal void RaiseOnDblClick(object sender, System.EventArgs e) {
            if ((this.DblClick != null)) {
                this.DblClick(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the key-down argument object to subscribers as received; it is not converted to
        /// KeyEventArgs.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _IImageKitSlideEvents_KeyDownEvent e) {
            if ((this.KeyDownEvent != null)) {
                this.KeyDownEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The key-press argument also passes through untranslated, so handlers see the control's
        /// own 16-bit value.
        /// </summary>
        internal void RaiseOnKeyPressEvent(object sender, _IImageKitSlideEvents_KeyPressEvent e) {
            if ((this.KeyPressEvent != null)) {
                this.KeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, _IImageKitSlideEvents_KeyUpEvent e) {
            if ((this.KeyUpEvent != null)) {
                this.KeyUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Mouse arguments arrive in the control's own object, holding raw button, shift and
        /// coordinate values rather than a MouseEventArgs.
        /// </summary>
        internal void RaiseOnMouseDownEvent(object sender, _IImageKitSlideEvents_MouseDownEvent e) {
            if ((this.MouseDownEvent != null)) {
                this.MouseDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseMoveEvent(object sender, _IImageKitSlideEvents_MouseMoveEvent e) {
            if ((this.MouseMoveEvent != null)) {
                this.MouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, _IImageKitSlideEvents_MouseUpEvent e) {
            if ((this.MouseUpEvent != null)) {
                this.MouseUpEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Raised like the others. The percent value inside the argument is not checked here.
        /// </summary>
        internal void RaiseOnProgress(object sender, _IImageKitSlideEvents_ProgressEvent e) {
            if ((this.Progress != null)) {
                this.Progress(sender, e);
            }
        }
        
        /// <summary>
        /// StartSlide and EndSlide share this shape. Their argument objects carry an image number,
        /// a path and a file name.
        /// </summary>
        internal void RaiseOnStartSlide(object sender, _IImageKitSlideEvents_StartSlideEvent e) {
            if ((this.StartSlide != null)) {
                this.StartSlide(sender, e);
            }
        }
        
        internal void RaiseOnEndSlide(object sender, _IImageKitSlideEvents_EndSlideEvent e) {
            if ((this.EndSlide != null)) {
                this.EndSlide(sender, e);
            }
        }
    }
    
    /// <summary>
    /// Argument for KeyDownEvent. Its public fields hold the constructor's values exactly, with no
    /// validation or translation.
    /// </summary>
    public class _IImageKitSlideEvents_KeyDownEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _IImageKitSlideEvents_KeyDownEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    /// <summary>
    /// Holds a single 16-bit key value, copied unchanged.
    /// </summary>
    public class _IImageKitSlideEvents_KeyPressEvent {
        
        public short keyAscii;
        
        public _IImageKitSlideEvents_KeyPressEvent(short keyAscii) {
            this.keyAscii = keyAscii;
        }
    }

    
    /// <summary>
    /// Same layout as the key-down argument, a 16-bit key code and a 16-bit shift value.
    /// </summary>
    public class _IImageKitSlideEvents_KeyUpEvent {
        
        public short keyCode;
        
        public short shift;
        
        public _IImageKitSlideEvents_KeyUpEvent(short keyCode, short shift) {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    
    /// <summary>
    /// The button and shift fields are 16-bit and x and y are 32-bit, all copied unchanged with no
    /// conversion of units.
    /// </summary>
    public class _IImageKitSlideEvents_MouseDownEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _IImageKitSlideEvents_MouseDownEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// Same four fields as the mouse-down argument, stored as given.
    /// </summary>
    public class _IImageKitSlideEvents_MouseMoveEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _IImageKitSlideEvents_MouseMoveEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// Same four fields as the mouse-down argument, stored as given.
    /// </summary>
    public class _IImageKitSlideEvents_MouseUpEvent {
        
        public short button;
        
        public short shift;
        
        public int x;
        
        public int y;
        
        public _IImageKitSlideEvents_MouseUpEvent(short button, short shift, int x, int y) {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }
    
    /// <summary>
    /// percent is a 16-bit value copied from the constructor argument with no range check.
    /// </summary>
    public class _IImageKitSlideEvents_ProgressEvent {
        
        public short percent;
        
        public _IImageKitSlideEvents_ProgressEvent(short percent) {
            this.percent = percent;
        }
    }
    
    /// <summary>
    /// imageNumber is a short, narrower than the int CurrentImage and MaxImage properties. The two
    /// strings may be null and are stored as given.
    /// </summary>
    public class _IImageKitSlideEvents_StartSlideEvent {
        
        public short imageNumber;
        
        public string pathName;
        
        public string fileName;
        
        public _IImageKitSlideEvents_StartSlideEvent(short imageNumber, string pathName, string fileName) {
            this.imageNumber = imageNumber;
            this.pathName = pathName;
            this.fileName = fileName;
        }
    }
    
    /// <summary>
    /// Same three fields as the start-slide argument, copied unchanged.
    /// </summary>
    public class _IImageKitSlideEvents_EndSlideEvent {
        
        public short imageNumber;
        
        public string pathName;
        
        public string fileName;
        
        public _IImageKitSlideEvents_EndSlideEvent(short imageNumber, string pathName, string fileName) {
            this.imageNumber = imageNumber;
            this.pathName = pathName;
            this.fileName = fileName;
        }
    }
}
