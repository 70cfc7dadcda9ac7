/*
 * Hosts the thumbnail ActiveX control inside Windows Forms and passes its properties and methods
 * straight through to the control's own object. AxHost creates that object from the GUID given to
 * the constructor. AttachInterfaces then casts it to IImageKitThumb and stores it in ocx, and
 * CreateSink connects an AxImageKitThumbEventMulticaster to the control's event interface. When
 * the control fires SelectFile, the multicaster packs its eight arguments into a
 * _IImageKitThumbEvents_SelectFileEvent and calls RaiseOnSelectFile, which raises the wrapper's
 * SelectFile event with the wrapper as sender. Every pass-through property and method except
 * BackColor reaches the control through Ocx, which throws while ocx is null.
 */
namespace AxIMAGEKIT7THUMBLib {
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    /// <summary>
    /// The thumbnail control as a Windows Forms control, with the members the program uses. Its
    /// SelectFile event comes back through AxImageKitThumbEventMulticaster.
    /// </summary>
    [DefaultEventAttribute("SelectFile")]
    [DesignTimeVisibleAttribute(true)]
    [AxHost.ClsidAttribute("{5fb1f7c1-76d0-4b6f-a898-f62ee25bfd58}")]
    public class AxImageKitThumb : AxHost {
        
        /// <summary>
        /// Set only by AttachInterfaces; it stays null if that cast fails, and then every member
        /// routed through Ocx throws.
        /// </summary>
        private IMAGEKIT7THUMBLib.IImageKitThumb ocx;
        
        /// <summary>
        /// The sink built in CreateSink; it holds this control as parent and calls back into
        /// RaiseOnSelectFile.
        /// </summary>
        private AxImageKitThumbEventMulticaster eventMulticaster;
        
        /// <summary>
        /// The connection made in CreateSink and broken in DetachSink; it is null until CreateSink
        /// gets past its constructor.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;
        
        /// <summary>
        /// The GUID string matches the ClsidAttribute above; AxHost creates the control's object
        /// from it.
        /// </summary>
        public AxImageKitThumb() : 
                base("5fb1f7c1-76d0-4b6f-a898-f62ee25bfd58") {
        }
        
        /// <summary>
        /// The guard that every pass-through member uses. It throws InvalidActiveXStateException
        /// naming the member and the kind of access, so reading FilePath before the object exists
        /// fails as ("FilePath", PropertyGet) rather than with a NullReferenceException.
        /// </summary>
        private IMAGEKIT7THUMBLib.IImageKitThumb Ocx(string name, AxHost.ActiveXInvokeKind kind) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException(name, kind);
            }
            return this.ocx;
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        [BrowsableAttribute(true)]
        public override System.Drawing.Color BackColor {
            get {
                // Reads the control's own color only while ocx is set and AxHost reports its
                // properties valid; before that, the value kept by base.BackColor is returned.
                if (((this.ocx != null) 
                            && this.PropsValid())) {
                    // The control returns an OLE color, which stores red in the low byte, so
                    // 0x000000FF converts to Color.Red.
                    return GetColorFromOleColor(this.ocx.BackColor);
                }
                return base.BackColor;
            }
            set {
                // The base value is stored first, so a color set before the control's object
                // exists is still returned by the getter until ocx is set.
                base.BackColor = value;
                if ((this.ocx != null)) {
                    // Converts back to an OLE color before handing it to the control; for example,
                    // Color.Red becomes 0x000000FF.
                    this.ocx.BackColor = GetOleColorFromColor(value);
                }
            }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string FilePath {
            get { return this.Ocx("FilePath", AxHost.ActiveXInvokeKind.PropertyGet).FilePath; }
            set { this.Ocx("FilePath", AxHost.ActiveXInvokeKind.PropertySet).FilePath = value; }
        }
        
        /// <summary>
        /// The name (without folder) of the file last selected.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string FileName {
            get { return this.Ocx("FileName", AxHost.ActiveXInvokeKind.PropertyGet).FileName; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual string ThumbnailFile {
            get { return this.Ocx("ThumbnailFile", AxHost.ActiveXInvokeKind.PropertyGet).ThumbnailFile; }
            set { this.Ocx("ThumbnailFile", AxHost.ActiveXInvokeKind.PropertySet).ThumbnailFile = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short RowCount {
            // RowCount, ColCount and ImageSize are 16-bit values, so nothing outside -32768 to
            // 32767 can be passed; this wrapper makes no range check of its own.
            get { return this.Ocx("RowCount", AxHost.ActiveXInvokeKind.PropertyGet).RowCount; }
            set { this.Ocx("RowCount", AxHost.ActiveXInvokeKind.PropertySet).RowCount = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short ColCount {
            get { return this.Ocx("ColCount", AxHost.ActiveXInvokeKind.PropertyGet).ColCount; }
            set { this.Ocx("ColCount", AxHost.ActiveXInvokeKind.PropertySet).ColCount = value; }
        }
        
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual short ImageSize {
            get { return this.Ocx("ImageSize", AxHost.ActiveXInvokeKind.PropertyGet).ImageSize; }
            set { this.Ocx("ImageSize", AxHost.ActiveXInvokeKind.PropertySet).ImageSize = value; }
        }
        
        /// <summary>
        /// Set to stop a GetFiles or Display that is under way.
        /// </summary>
        [DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)]
        public virtual bool Cancel {
            get { return this.Ocx("Cancel", AxHost.ActiveXInvokeKind.PropertyGet).Cancel; }
            set { this.Ocx("Cancel", AxHost.ActiveXInvokeKind.PropertySet).Cancel = value; }
        }
        
        /// <summary>
        /// Raised only through RaiseOnSelectFile; handlers receive this control as sender and the
        /// selection in e.
        /// </summary>
        public event _IImageKitThumbEvents_SelectFileEventHandler SelectFile;
        
        public virtual bool GetFiles() {
            // Returns the control's own bool result unchanged; this wrapper adds no error handling
            // around the call.
            return this.Ocx("GetFiles", AxHost.ActiveXInvokeKind.MethodInvoke).GetFiles();
        }
        
        public virtual bool Display() {
            return this.Ocx("Display", AxHost.ActiveXInvokeKind.MethodInvoke).Display();
        }
        
        public virtual void UpdateThumbnailFile() {
            this.Ocx("UpdateThumbnailFile", AxHost.ActiveXInvokeKind.MethodInvoke).UpdateThumbnailFile();
        }
        
        public virtual void Clear() {
            this.Ocx("Clear", AxHost.ActiveXInvokeKind.MethodInvoke).Clear();
        }
        
        protected override void CreateSink() {
            try {
                // The multicaster is built first because the cookie constructor takes it as the
                // sink object; it receives this control so its callbacks can reach
                // RaiseOnSelectFile.
                this.eventMulticaster = new AxImageKitThumbEventMulticaster(this);
                // Connects to the _IImageKitThumbEvents connection point on ocx, so it relies on
                // AttachInterfaces having already stored ocx. Any exception here is swallowed,
                // which leaves the control working but raising no SelectFile events.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(IMAGEKIT7THUMBLib._IImageKitThumbEvents));
            }
            catch (System.Exception) {
            }
        }
        
        protected override void DetachSink() {
            try {
                // If CreateSink failed, cookie is still null and this call throws; the catch
                // absorbs that so teardown of the control goes on.
                this.cookie.Disconnect();
            }
            catch (System.Exception) {
            }
        }
        
        protected override void AttachInterfaces() {
            try {
                // GetOcx returns the created object. The cast to IImageKitThumb throws if the
                // object lacks that interface, and the catch then leaves ocx null.
                this.ocx = ((IMAGEKIT7THUMBLib.IImageKitThumb)(this.GetOcx()));
            }
            catch (System.Exception) {
            }
        }
        
        internal void RaiseOnSelectFile(object sender, _IImageKitThumbEvents_SelectFileEvent e) {
            // With no handler attached, the event is simply dropped.
            if ((this.SelectFile != null)) {
                this.SelectFile(sender, e);
            }
        }
    }
    
    /// <summary>
    /// The delegate type for SelectFile; the sender passed is the AxImageKitThumb, not the native
    /// object.
    /// </summary>
    public delegate void _IImageKitThumbEvents_SelectFileEventHandler(object sender, _IImageKitThumbEvents_SelectFileEvent e);
    
    /// <summary>
    /// The thumbnail the user picked: its folder and file name, its number among MaxImage
    /// thumbnails, and its rectangle in the control.
    /// </summary>
    public class _IImageKitThumbEvents_SelectFileEvent {
        
        /// <summary>
        /// The eight fields are public and writable; the constructor copies its arguments into them
        /// in declaration order with no checking.
        /// </summary>
        public string pathName;
        
        public string fileName;
        
        public short imageNumber;
        
        public short maxImage;
        
        /// <summary>
        /// The four edges are 16-bit values kept as given; no ordering such as left &lt;= right is
        /// enforced.
        /// </summary>
        public short left;
        
        public short top;
        
        public short right;
        
        public short bottom;
        
        public _IImageKitThumbEvents_SelectFileEvent(string pathName, string fileName, short imageNumber, short maxImage, short left, short top, short right, short bottom) {
            this.pathName = pathName;
            this.fileName = fileName;
            this.imageNumber = imageNumber;
            this.maxImage = maxImage;
            this.left = left;
            this.top = top;
            this.right = right;
            this.bottom = bottom;
        }
    }
    
    /// <summary>
    /// Receives the thumbnail control's events and raises SelectFile on the owning control, the
    /// only event the program handles; the others are received and dropped.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxImageKitThumbEventMulticaster : IMAGEKIT7THUMBLib._IImageKitThumbEvents {
        
        private AxImageKitThumb parent;
        
        public AxImageKitThumbEventMulticaster(AxImageKitThumb parent) {
            this.parent = parent;
        }
        
        /// <summary>
        /// Runs when the control fires SelectFile. It copies the arguments into an event object in
        /// the same order and passes parent as sender, so handlers on the wrapper see the wrapper.
        /// </summary>
        public virtual void SelectFile(string pathName, string fileName, short imageNumber, short maxImage, short left, short top, short right, short bottom) {
            _IImageKitThumbEvents_SelectFileEvent e = new _IImageKitThumbEvents_SelectFileEvent(pathName, fileName, imageNumber, maxImage, left, top, right, bottom);
            parent.RaiseOnSelectFile(parent, e);
        }
        
        /// <summary>
        /// The bodies are empty, but the methods must stay: the class implements
        /// _IImageKitThumbEvents, so removing any of them would break compilation.
        /// </summary>
        public virtual void Click() { }
        public virtual void DblClick() { }
        public virtual void KeyDown(short keyCode, short shift) { }
        public virtual void KeyPress(short keyAscii) { }
        public virtual void KeyUp(short keyCode, short shift) { }
        public virtual void MouseDown(short button, short shift, int x, int y) { }
        public virtual void MouseMove(short button, short shift, int x, int y) { }
        public virtual void MouseUp(short button, short shift, int x, int y) { }
        public virtual void StartLoadFile(string pathName, string fileName, short imageNumber, short maxImage) { }
        public virtual void EndLoadFile(string pathName, string fileName, short imageNumber, short maxImage) { }
        public virtual void MouseMoveOnThumb(string pathName, string fileName, short imageNumber, short maxImage, short left, short top, short right, short bottom) { }
        public virtual void ShowThumbImage(string pathName, string fileName, short imageNumber, short maxImage, short left, short top, short right, short bottom) { }
        public virtual void DropFileInThumb(string pathName, string fileName) { }
    }
}
