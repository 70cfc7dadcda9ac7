// Stand-in for the imaging ActiveX control (IMAGEKIT7Lib.ImageKit), used off Windows through
// AxIMAGEKIT7Lib.AxImageKit. It keeps images in a handle table, draws the current one in the
// display modes, marks a rectangle with the mouse, and raises the control's events with System.Drawing
// and Windows Forms. Its File, Edit, Effect, Scan, PanWindow and Magnifier objects are in ImageKitParts.cs.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using IMAGEKIT7Lib;

namespace ActiveX
{
    [Guid("77F478DE-EB36-4636-AF7F-1817DCC8177C")]
    public partial class ImageKitControl : EventSourceControl, IImageKit
    {
        /// <summary>Images by handle; shared by all controls, since handles pass between them.</summary>
        static readonly Dictionary<int, Bitmap> images = new Dictionary<int, Bitmap>();
        static int lastHandle;

        int handle;
        DispModeConstants mode = DispModeConstants.ikClear;
        Point dragStart;
        bool dragging, stroking;
        readonly FilePart file;
        readonly EditPart edit;
        readonly EffectPart effect;
        readonly ScanPart scan;
        readonly PanWindowPart panWindow;
        readonly MagnifierPart magnifier;

        public ImageKitControl()
        {
            file = new FilePart(this);
            edit = new EditPart(this);
            effect = new EffectPart(this);
            scan = new ScanPart(this);
            panWindow = new PanWindowPart(this);
            magnifier = new MagnifierPart(this);
            BackColor = SystemColors.AppWorkspace;
            SetStyle(ControlStyles.Selectable, true);
            GridSpace = 10;
        }

        internal static int AddImage(Bitmap bitmap)
        {
            images.Add(++lastHandle, bitmap);
            return lastHandle;
        }

        internal static Bitmap GetImage(int imageHandle)
        {
            Bitmap b;
            return images.TryGetValue(imageHandle, out b) ? b : null;
        }

        /// <summary>The image shown, or null.</summary>
        internal Bitmap Current
        {
            get { return GetImage(handle); }
        }

        /// <summary>Puts a new bitmap in place of the current image (same handle), or as a new current image.</summary>
        internal void ReplaceCurrent(Bitmap bitmap)
        {
            Bitmap old = Current;
            if (old == null)
            {
                handle = AddImage(bitmap);
            }
            else
            {
                images[handle] = bitmap;
                old.Dispose();
            }
            UpdateView();
        }

        internal void RaiseProgress(short percent)
        {
            Fire<_IImageKitEvents>(s => s.Progress(percent));
        }

        internal void RaiseSelEditFunc(SelEditFuncConstants tool)
        {
            Fire<_IImageKitEvents>(s => s.SelEditFunc(tool));
        }

        internal void RaiseAfterScan(int dibHandle)
        {
            Fire<_IImageKitEvents>(s => s.AfterScan(dibHandle, dibHandle, 1, 0));
        }

        public int ImageHandle
        {
            get { return handle; }
            set { handle = value; UpdateView(); }
        }

        public File File { get { return file; } }
        public Edit Edit { get { return edit; } }
        public Effect Effect { get { return effect; } }
        public Scan Scan { get { return scan; } }
        public PanWindow PanWindow { get { return panWindow; } }
        public Magnifier Magnifier { get { return magnifier; } }

        public bool ScrollBar { get; set; }
        public UnitConstants Grid { get; set; }
        public UnitConstants Grad { get; set; }
        public UnitConstants ToolTip { get; set; }
        public double GridSpace { get; set; }
        public AppearanceConstants Appearance { get; set; }
        public bool BorderVisible { get; set; }
        public short ErrorStatus { get; internal set; }
        public int RectLeft { get; set; }
        public int RectTop { get; set; }
        public int RectRight { get; set; }
        public int RectBottom { get; set; }
        public bool RectDraw { get; set; }

        public int ImageWidth { get { return Current == null ? 0 : Current.Width; } }
        public int ImageHeight { get { return Current == null ? 0 : Current.Height; } }
        public short BitCount { get { return Current == null ? (short)0 : (short)Image.GetPixelFormatSize(Current.PixelFormat); } }

        /// <summary>Bytes of the image's pixel rows.</summary>
        public int ImageSize
        {
            get { return Current == null ? 0 : (ImageWidth * BitCount + 31) / 32 * 4 * ImageHeight; }
        }

        public bool Display(DispModeConstants DispMode)
        {
            mode = DispMode;
            UpdateView();
            return Current != null;
        }

        /// <summary>Frees one image, or with 0 the current one.</summary>
        public bool FreeMemory(int ImageHandle)
        {
            int h = ImageHandle == 0 ? handle : ImageHandle;
            Bitmap b = GetImage(h);
            if (b == null) return false;
            images.Remove(h);
            b.Dispose();
            if (h == handle) this.ImageHandle = 0;
            return true;
        }

        public int CopyImage(int ImageHandle)
        {
            Bitmap b = GetImage(ImageHandle == 0 ? handle : ImageHandle);
            return b == null ? 0 : AddImage(b.Clone(new Rectangle(0, 0, b.Width, b.Height), b.PixelFormat));
        }

        public int CreateImage(int Width, int Height, short BitCount, short Red, short Green, short Blue)
        {
            Bitmap b = new Bitmap(Width, Height, BitCount == 32 ? PixelFormat.Format32bppArgb : PixelFormat.Format24bppRgb);
            using (Graphics g = Graphics.FromImage(b))
            {
                g.Clear(Color.FromArgb(Red, Green, Blue));
            }
            return AddImage(b);
        }

        /// <summary>True when there is an image.</summary>
        public bool GetImageType()
        {
            return Current != null;
        }

        void UpdateView()
        {
            Rectangle r = ViewRect();
            AutoScroll = ScrollBar;
            AutoScrollMinSize = ScrollBar && !r.IsEmpty ? r.Size : Size.Empty;
            Invalidate();
            panWindow.Invalidate();
        }

        /// <summary>Where the image is drawn, in client coordinates, for the display mode.</summary>
        internal Rectangle ViewRect()
        {
            Bitmap b = Current;
            if (b == null || mode == DispModeConstants.ikClear) return Rectangle.Empty;
            Size c = ClientSize;
            double sx = (double)c.Width / b.Width, sy = (double)c.Height / b.Height;
            switch (mode)
            {
                case DispModeConstants.ikStretch:
                    return new Rectangle(0, 0, c.Width, c.Height);
                case DispModeConstants.ikScale:
                    double s = Math.Min(sx, sy);
                    int w = (int)(b.Width * s), h = (int)(b.Height * s);
                    return new Rectangle((c.Width - w) / 2, (c.Height - h) / 2, w, h);
                case DispModeConstants.ikFitToWidth:
                    return new Rectangle(AutoScrollPosition.X, AutoScrollPosition.Y, c.Width, (int)(b.Height * sx));
                case DispModeConstants.ikFitToHeight:
                    return new Rectangle(AutoScrollPosition.X, AutoScrollPosition.Y, (int)(b.Width * sy), c.Height);
                default:
                    return new Rectangle(AutoScrollPosition.X, AutoScrollPosition.Y, b.Width, b.Height);
            }
        }

        /// <summary>A client point in image pixels.</summary>
        Point ToImage(Point p)
        {
            Rectangle r = ViewRect();
            if (r.Width == 0 || r.Height == 0) return p;
            return new Point((int)((p.X - r.X) * (long)Current.Width / r.Width), (int)((p.Y - r.Y) * (long)Current.Height / r.Height));
        }

        /// <summary>An image rectangle in client coordinates.</summary>
        Rectangle ToClient(Rectangle img)
        {
            Rectangle r = ViewRect();
            double sx = (double)r.Width / Current.Width, sy = (double)r.Height / Current.Height;
            return new Rectangle(r.X + (int)(img.X * sx), r.Y + (int)(img.Y * sy), (int)(img.Width * sx), (int)(img.Height * sy));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle r = ViewRect();
            if (!r.IsEmpty)
            {
                Bitmap b = Current;
                e.Graphics.InterpolationMode = InterpolationMode.HighQualityBicubic;
                e.Graphics.DrawImage(b, r);
                double dpi = b.HorizontalResolution > 0 ? b.HorizontalResolution : 96;
                double step = Grid == UnitConstants.ikmm ? GridSpace * dpi / 25.4 : Grid == UnitConstants.ikInch ? GridSpace * dpi : GridSpace;
                if (Grid != UnitConstants.ikNone && step >= 2)
                {
                    for (double x = step; x < b.Width; x += step)
                        e.Graphics.DrawLine(Pens.LightGray, r.X + (int)(x * r.Width / b.Width), r.Top, r.X + (int)(x * r.Width / b.Width), r.Bottom);
                    for (double y = step; y < b.Height; y += step)
                        e.Graphics.DrawLine(Pens.LightGray, r.Left, r.Y + (int)(y * r.Height / b.Height), r.Right, r.Y + (int)(y * r.Height / b.Height));
                }
                if (RectRight > RectLeft && RectBottom > RectTop)
                {
                    using (Pen p = new Pen(Color.Red) { DashStyle = DashStyle.Dash })
                    {
                        e.Graphics.DrawRectangle(p, ToClient(Rectangle.FromLTRB(RectLeft, RectTop, RectRight, RectBottom)));
                    }
                }
            }
            if (BorderVisible)
            {
                ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Appearance == AppearanceConstants.ikLowered ? Border3DStyle.Sunken
                    : Appearance == AppearanceConstants.ikRaised ? Border3DStyle.Raised : Border3DStyle.Flat);
            }
        }

        static short Button(MouseButtons b)
        {
            return (short)((b.HasFlag(MouseButtons.Left) ? 1 : 0) | (b.HasFlag(MouseButtons.Right) ? 2 : 0) | (b.HasFlag(MouseButtons.Middle) ? 4 : 0));
        }

        static short Shift()
        {
            Keys k = ModifierKeys;
            return (short)((k.HasFlag(Keys.Shift) ? 1 : 0) | (k.HasFlag(Keys.Control) ? 2 : 0) | (k.HasFlag(Keys.Alt) ? 4 : 0));
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            if (Current != null && e.Button == MouseButtons.Left)
            {
                dragStart = ToImage(e.Location);
                stroking = edit.Draws;
                dragging = RectDraw && !stroking;
            }
            Fire<_IImageKitEvents>(s => s.MouseDown(Button(e.Button), Shift(), e.X, e.Y));
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (Current == null) return;
            Point p = ToImage(e.Location);
            if (stroking)
            {
                edit.Stroke(Current, dragStart, p);
                dragStart = p;
                Invalidate();
            }
            if (dragging)
            {
                RectLeft = Math.Max(0, Math.Min(dragStart.X, p.X));
                RectTop = Math.Max(0, Math.Min(dragStart.Y, p.Y));
                RectRight = Math.Min(Current.Width, Math.Max(dragStart.X, p.X));
                RectBottom = Math.Min(Current.Height, Math.Max(dragStart.Y, p.Y));
                Invalidate();
            }
            Rectangle r = ViewRect();
            if (r.Contains(e.Location))
            {
                Fire<_IImageKitEvents>(s => s.MouseMoveImage(Button(e.Button), Shift(), -r.X, -r.Y, 0, 0, Current.Width, Current.Height,
                    (double)r.Width / Current.Width, (double)r.Height / Current.Height, p.X, p.Y));
            }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            dragging = stroking = false;
            Fire<_IImageKitEvents>(s => s.MouseUp(Button(e.Button), Shift(), e.X, e.Y));
        }

        protected override void OnKeyUp(KeyEventArgs e)
        {
            base.OnKeyUp(e);
            Fire<_IImageKitEvents>(s => s.KeyUp((short)e.KeyCode, Shift()));
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            UpdateView();
        }

        /// <summary>Scrolls so that an image point is at the centre (a click in the pan window).</summary>
        internal void CenterOn(Point img)
        {
            Rectangle r = ViewRect();
            if (r.IsEmpty) return;
            int x = img.X * r.Width / Current.Width - ClientSize.Width / 2, y = img.Y * r.Height / Current.Height - ClientSize.Height / 2;
            AutoScrollPosition = new Point(Math.Max(0, x), Math.Max(0, y));
            Invalidate();
        }

        protected override void OnScroll(ScrollEventArgs se)
        {
            base.OnScroll(se);
            Invalidate();
            panWindow.Invalidate();
        }
    }
}
