// Stand-ins for the imaging control's File, Edit, Effect, Scan, PanWindow and Magnifier objects
// (IMAGEKIT7Lib), used off Windows by ImageKitControl: load and save with System.Drawing, the
// effects on the current image, a scanner device that delivers one blank page, the pan window and
// the magnifier as small windows, and the edit toolbar's settings.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using IMAGEKIT7Lib;

namespace ActiveX
{
    public partial class FilePart : IMAGEKIT7Lib.File
    {
        readonly ImageKitControl owner;

        internal FilePart(ImageKitControl owner)
        {
            this.owner = owner;
            LoadPage = 1;
            JpegQuality = 80;
        }

        public string FileName { get; set; }
        public string FilePath { get; set; }
        /// <summary>The page (from 1) of a multi-page TIFF that LoadFile reads.</summary>
        public short LoadPage { get; set; }
        public string Comment { get; set; }
        public short JpegQuality { get; set; }
        public short JpegSubsamp { get; set; }

        string FullName
        {
            get { return string.IsNullOrEmpty(FilePath) ? FileName : Path.Combine(FilePath, FileName); }
        }

        /// <summary>Reads FileName (any format System.Drawing reads) as the current image.</summary>
        public bool LoadFile(LoadFileConstants Val)
        {
            try
            {
                using (FileStream fs = System.IO.File.OpenRead(FullName))
                using (Image img = Image.FromStream(fs))
                {
                    if (LoadPage > 1) img.SelectActiveFrame(FrameDimension.Page, LoadPage - 1);
                    Bitmap b = new Bitmap(img.Width, img.Height, Image.IsAlphaPixelFormat(img.PixelFormat) ? PixelFormat.Format32bppArgb : PixelFormat.Format24bppRgb);
                    if (img.HorizontalResolution > 0 && img.VerticalResolution > 0) b.SetResolution(img.HorizontalResolution, img.VerticalResolution);
                    using (Graphics g = Graphics.FromImage(b))
                    {
                        g.DrawImage(img, 0, 0, img.Width, img.Height);
                    }
                    owner.ImageHandle = ImageKitControl.AddImage(b);
                }
                owner.ErrorStatus = 0;
                owner.RaiseProgress(100);
                return true;
            }
            catch (Exception)
            {
                owner.ErrorStatus = 1;
                return false;
            }
        }

        /// <summary>Writes an image (0: the current one) to FileName; a negative type takes the format from the extension.</summary>
        public bool SaveFile(SaveFileConstants Val, int ImageHandle)
        {
            Bitmap b = ImageKitControl.GetImage(ImageHandle == 0 ? owner.ImageHandle : ImageHandle);
            if (b == null)
            {
                owner.ErrorStatus = 1;
                return false;
            }
            string ext = Path.GetExtension(FileName ?? "").ToLowerInvariant();
            int v = (int)Val;
            ImageFormat format = v < 0 ? (ext == ".png" ? ImageFormat.Png : ext == ".bmp" ? ImageFormat.Bmp : ext == ".gif" ? ImageFormat.Gif
                    : ext == ".tif" || ext == ".tiff" ? ImageFormat.Tiff : ImageFormat.Jpeg)
                : v <= 1 ? ImageFormat.Bmp : v <= 3 ? ImageFormat.Jpeg : v == 4 ? ImageFormat.Gif : v == 12 ? ImageFormat.Png
                : v <= 11 || v == 25 ? ImageFormat.Tiff : ImageFormat.Bmp;
            try
            {
                using (FileStream fs = System.IO.File.Create(FullName))
                {
                    if (format.Equals(ImageFormat.Jpeg))
                    {
                        ImageCodecInfo codec = ImageCodecInfo.GetImageEncoders().First(c => c.FormatID == ImageFormat.Jpeg.Guid);
                        EncoderParameters p = new EncoderParameters(1);
                        p.Param[0] = new EncoderParameter(System.Drawing.Imaging.Encoder.Quality, (long)JpegQuality);
                        b.Save(fs, codec, p);
                    }
                    else
                    {
                        b.Save(fs, format);
                    }
                }
                owner.ErrorStatus = 0;
                owner.RaiseProgress(100);
                return true;
            }
            catch (Exception)
            {
                owner.ErrorStatus = 1;
                return false;
            }
        }
    }

    /// <summary>
    /// The edit toolbar: a tool window with the arrow, zoom, pencil and eraser tools. Picking one
    /// raises SelEditFunc; a pencil or eraser stroke on the image sets Action (10, 11) before MouseUp.
    /// The other drawing tools are not stood in, and Modify has nothing to commit.
    /// </summary>
    public partial class EditPart : Edit
    {
        internal const int PencilAction = 10, EraserAction = 11;
        readonly ImageKitControl owner;
        Form toolBar;

        internal EditPart(ImageKitControl owner)
        {
            this.owner = owner;
            ToolBarCaption = "";
            BackColor = 0xFFFFFF;
        }

        /// <summary>The tool picked on the toolbar.</summary>
        internal SelEditFuncConstants Tool { get; private set; }

        public int Action { get; set; }
        public bool EditEnable { get; set; }
        public int ToolBarTop { get; set; }
        public int ToolBarLeft { get; set; }
        public bool ToolBarCloseBox { get; set; }
        public string ToolBarCaption { get; set; }
        public short AirBrushSize5 { get; set; }
        public int ForeColor { get; set; }
        public int BackColor { get; set; }
        public string FontName { get; set; }
        public short FontSize { get; set; }
        public bool FontBold { get; set; }
        public bool FontItalic { get; set; }
        public bool FontStrikeOut { get; set; }
        public bool FontUnderline { get; set; }
        public string StampBmpFile { get; set; }

        public bool ShowToolBar(EditToolBarModeConstants Mode)
        {
            if (Mode == EditToolBarModeConstants.ikHide)
            {
                if (toolBar != null) toolBar.Hide();
                Tool = SelEditFuncConstants.ikArrow;
                return true;
            }
            if (toolBar == null || toolBar.IsDisposed)
            {
                ToolStrip strip = new ToolStrip { Dock = DockStyle.Fill, GripStyle = ToolStripGripStyle.Hidden };
                foreach (SelEditFuncConstants f in new[] { SelEditFuncConstants.ikArrow, SelEditFuncConstants.ikZoom, SelEditFuncConstants.ikPen, SelEditFuncConstants.ikEraser })
                {
                    SelEditFuncConstants tool = f;
                    strip.Items.Add(f.ToString().Substring(2), null, (s, e) => Pick(tool));
                }
                toolBar = new Form { FormBorderStyle = FormBorderStyle.FixedToolWindow, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual, ClientSize = new Size(220, 28) };
                toolBar.Controls.Add(strip);
            }
            toolBar.Text = ToolBarCaption;
            toolBar.ControlBox = ToolBarCloseBox;
            toolBar.Location = new Point(ToolBarLeft, ToolBarTop);
            toolBar.Show(owner.FindForm());
            return true;
        }

        internal void Pick(SelEditFuncConstants tool)
        {
            Tool = tool;
            Action = tool == SelEditFuncConstants.ikZoom ? (int)SelEditFuncConstants.ikZoom : 0;
            owner.RaiseSelEditFunc(tool);
        }

        /// <summary>True while the pencil or the eraser may draw on the image.</summary>
        internal bool Draws
        {
            get { return EditEnable && (Tool == SelEditFuncConstants.ikPen || Tool == SelEditFuncConstants.ikEraser); }
        }

        /// <summary>Draws one piece of a pencil or eraser stroke on the image.</summary>
        internal void Stroke(Bitmap image, Point from, Point to)
        {
            bool pen = Tool == SelEditFuncConstants.ikPen;
            using (Graphics g = Graphics.FromImage(image))
            using (Pen p = new Pen(ColorTranslator.FromOle(pen ? ForeColor : BackColor), pen ? 2 : 12) { StartCap = LineCap.Round, EndCap = LineCap.Round })
            {
                g.SmoothingMode = SmoothingMode.AntiAlias;
                g.DrawLine(p, from, to);
            }
            Action = pen ? PencilAction : EraserAction;
        }

        public bool Modify()
        {
            return true;
        }
    }

    public partial class EffectPart : Effect
    {
        readonly ImageKitControl owner;

        internal EffectPart(ImageKitControl owner)
        {
            this.owner = owner;
            SelectMode = AreaSelectModeConstants.ikEffectAll;
        }

        public AreaSelectModeConstants SelectMode { get; set; }
        public InOutSelectModeConstants InOut { get; set; }
        public int MaskImageHandle { get; set; }


        /// <summary>Draws the current image into a new bitmap of the given size.</summary>
        bool Redraw(int width, int height, Action<Graphics, Bitmap> draw)
        {
            Bitmap src = owner.Current;
            if (src == null || width <= 0 || height <= 0) return false;
            Bitmap b = new Bitmap(width, height, PixelFormat.Format24bppRgb);
            using (Graphics g = Graphics.FromImage(b))
            {
                g.InterpolationMode = InterpolationMode.HighQualityBicubic;
                draw(g, src);
            }
            owner.ReplaceCurrent(b);
            return true;
        }

        public bool Resize(int Width, int Height, bool Mode)
        {
            return Redraw(Width, Height, (g, src) =>
            {
                if (!Mode) g.InterpolationMode = InterpolationMode.NearestNeighbor;
                g.DrawImage(src, 0, 0, Width, Height);
            });
        }

        /// <summary>Rotates by Angle hundredths of a degree (counter-clockwise), then flips; Clip keeps the size.</summary>
        public bool Rotation(int Angle, bool TurnX, bool TurnY, bool Mode, short Red = 255, short Green = 255, short Blue = 255, bool Clip = false)
        {
            Bitmap src = owner.Current;
            if (src == null) return false;
            double a = Angle / 100.0 * Math.PI / 180;
            double cos = Math.Abs(Math.Cos(a)), sin = Math.Abs(Math.Sin(a));
            int w = Clip ? src.Width : (int)Math.Round(src.Width * cos + src.Height * sin);
            int h = Clip ? src.Height : (int)Math.Round(src.Width * sin + src.Height * cos);
            return Redraw(w, h, (g, s) =>
            {
                g.Clear(Color.FromArgb(Red, Green, Blue));
                if (!Mode) g.InterpolationMode = InterpolationMode.NearestNeighbor;
                g.TranslateTransform(w / 2f, h / 2f);
                g.ScaleTransform(TurnX ? -1 : 1, TurnY ? -1 : 1);
                g.RotateTransform(-Angle / 100f);
                g.DrawImage(s, -s.Width / 2f, -s.Height / 2f, s.Width, s.Height);
            });
        }

        /// <summary>Converts the current image to PixelType bits (32 keeps alpha; anything else becomes 24-bit colour).</summary>
        public bool ConvertColor(short PixelType, bool FixedPal, bool Dither, short Level)
        {
            Bitmap src = owner.Current;
            if (src == null) return false;
            owner.ReplaceCurrent(src.Clone(new Rectangle(0, 0, src.Width, src.Height), PixelType == 32 ? PixelFormat.Format32bppArgb : PixelFormat.Format24bppRgb));
            return true;
        }

        /// <summary>Adds Red, Green and Blue to each channel.</summary>
        public bool RGBLevel(ref int x, ref int y, int Points, int Red, int Green, int Blue)
        {
            return Map(i => i + Red, i => i + Green, i => i + Blue);
        }

        /// <summary>Maps each channel through the tone curve spx -> spy (spPoints points, joined by straight lines).</summary>
        public unsafe bool RGBSpline(ref int x, ref int y, int Points, ref int spx, ref int spy, int spPoints, bool Red, bool Green, bool Blue)
        {
            int[] px = new int[spPoints], py = new int[spPoints];
            fixed (int* ax = &spx, ay = &spy)
            {
                for (int k = 0; k < spPoints; k++)
                {
                    px[k] = ax[k];
                    py[k] = ay[k];
                }
            }
            Func<int, int> curve = i =>
            {
                int k = 1;
                while (k < spPoints - 1 && px[k] < i) k++;
                return px[k] == px[k - 1] ? py[k] : py[k - 1] + (i - px[k - 1]) * (py[k] - py[k - 1]) / (px[k] - px[k - 1]);
            };
            Func<int, int> same = i => i;
            return spPoints >= 2 && Map(Red ? curve : same, Green ? curve : same, Blue ? curve : same);
        }

        /// <summary>
        /// Cuts the current image to the polygon (Points corners in x[], y[]): the result is the
        /// polygon's bounding box, with what lies outside the polygon painted Red, Green, Blue.
        /// </summary>
        public unsafe bool SelectImage(ref int x, ref int y, int Points, short Red, short Green, short Blue)
        {
            if (Points < 3) return false;
            PointF[] poly = new PointF[Points];
            fixed (int* ax = &x, ay = &y)
            {
                for (int k = 0; k < Points; k++) poly[k] = new PointF(ax[k], ay[k]);
            }
            Rectangle box = Rectangle.Round(new GraphicsPath(poly, Enumerable.Repeat((byte)PathPointType.Line, Points).ToArray()).GetBounds());
            return Redraw(box.Width, box.Height, (g, src) =>
            {
                g.Clear(Color.FromArgb(Red, Green, Blue));
                g.TranslateTransform(-box.X, -box.Y);
                g.SetClip(new GraphicsPath(poly, Enumerable.Repeat((byte)PathPointType.Line, Points).ToArray()));
                g.DrawImage(src, 0, 0, src.Width, src.Height);
            });
        }

        /// <summary>Maps every pixel's channels (values kept within 0..255).</summary>
        bool Map(Func<int, int> red, Func<int, int> green, Func<int, int> blue)
        {
            Bitmap src = owner.Current;
            if (src == null) return false;
            byte[] r = new byte[256], g = new byte[256], b = new byte[256];
            for (int i = 0; i < 256; i++)
            {
                r[i] = (byte)Math.Max(0, Math.Min(255, red(i)));
                g[i] = (byte)Math.Max(0, Math.Min(255, green(i)));
                b[i] = (byte)Math.Max(0, Math.Min(255, blue(i)));
            }
            Bitmap bmp = src.Clone(new Rectangle(0, 0, src.Width, src.Height), PixelFormat.Format32bppArgb);
            BitmapData d = bmp.LockBits(new Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb);
            int[] px = new int[bmp.Width * bmp.Height];
            System.Runtime.InteropServices.Marshal.Copy(d.Scan0, px, 0, px.Length);
            for (int i = 0; i < px.Length; i++)
            {
                int p = px[i];
                px[i] = (int)(p & 0xFF000000) | r[(p >> 16) & 255] << 16 | g[(p >> 8) & 255] << 8 | b[p & 255];
            }
            System.Runtime.InteropServices.Marshal.Copy(px, 0, d.Scan0, px.Length);
            bmp.UnlockBits(d);
            owner.ReplaceCurrent(bmp.Clone(new Rectangle(0, 0, bmp.Width, bmp.Height), src.PixelFormat == PixelFormat.Format32bppArgb ? PixelFormat.Format32bppArgb : PixelFormat.Format24bppRgb));
            bmp.Dispose();
            return true;
        }
    }

    /// <summary>A scanner with one source that delivers a blank white A4 page (at 100 dpi) per scan.</summary>
    public partial class ScanPart : Scan
    {
        internal const string SourceName = "Blank Page Scanner";
        readonly ImageKitControl owner;
        bool initialized;
        string dsName = "";

        internal ScanPart(ImageKitControl owner)
        {
            this.owner = owner;
        }

        public ScanUIModeConstants UiMode { get; set; }
        public ScanTransferConstants TransferMode { get; set; }
        public ScanCompressionConstants Compression { get; set; }
        public string DsName { set { dsName = value ?? ""; } }
        public string DsNameList { get; private set; }
        public int ScanCount { get; private set; }

        public bool Initialize(int hWnd, short MajorNum, short MinorNum, string VersionInfo, string Manufacturer, string ProductFamily, string ProductName)
        {
            initialized = true;
            return true;
        }

        public bool Terminate()
        {
            initialized = false;
            return true;
        }

        public bool List()
        {
            // The default source, then each source, each followed by a comma.
            DsNameList = SourceName + "," + SourceName + ",";
            return initialized;
        }

        public void ClearProperty()
        {
            ScanCount = 0;
        }

        /// <summary>Scans one page and hands it to AfterScan; the page is freed after the handlers return.</summary>
        public bool ExecVariant(ref object Index)
        {
            ScanCount = 0;
            if (!initialized || (dsName != "" && dsName != SourceName))
            {
                owner.ErrorStatus = 1;
                return false;
            }
            Bitmap page = new Bitmap(827, 1169, PixelFormat.Format24bppRgb);
            page.SetResolution(100, 100);
            using (Graphics g = Graphics.FromImage(page))
            {
                g.Clear(Color.White);
            }
            int dib = ImageKitControl.AddImage(page);
            ScanCount = 1;
            owner.ErrorStatus = 0;
            owner.RaiseAfterScan(dib);
            owner.FreeMemory(dib);
            return true;
        }
    }

    /// <summary>A tool window showing the whole image and the part in view; a click there scrolls the control.</summary>
    public partial class PanWindowPart : PanWindow
    {
        readonly ImageKitControl owner;
        Form window;

        internal PanWindowPart(ImageKitControl owner)
        {
            this.owner = owner;
            Caption = "";
        }

        public string Caption { get; set; }
        public bool CloseBox { get; set; }
        public int Left { get; set; }
        public int Top { get; set; }
        public int Size { get { return 160; } }

        public bool Show(bool Show)
        {
            if (!Show)
            {
                if (window != null) window.Hide();
                return true;
            }
            if (window == null || window.IsDisposed)
            {
                window = new Form { FormBorderStyle = FormBorderStyle.FixedToolWindow, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual };
                window.Paint += (s, e) => PaintPan(e.Graphics);
                window.MouseClick += (s, e) => { Rectangle r = Fit(); if (r.Width > 0) owner.CenterOn(new Point((e.X - r.X) * owner.ImageWidth / r.Width, (e.Y - r.Y) * owner.ImageHeight / r.Height)); };
            }
            window.Text = Caption;
            window.ControlBox = CloseBox;
            window.ClientSize = new Size(Size, Size);
            window.Location = new Point(Left, Top);
            window.Show(owner.FindForm());
            window.Invalidate();
            return true;
        }

        internal void Invalidate()
        {
            if (window != null && !window.IsDisposed) window.Invalidate();
        }

        Rectangle Fit()
        {
            if (owner.Current == null) return Rectangle.Empty;
            double s = Math.Min((double)Size / owner.ImageWidth, (double)Size / owner.ImageHeight);
            int w = (int)(owner.ImageWidth * s), h = (int)(owner.ImageHeight * s);
            return new Rectangle((Size - w) / 2, (Size - h) / 2, w, h);
        }

        void PaintPan(Graphics g)
        {
            Rectangle r = Fit();
            if (r.IsEmpty) return;
            g.DrawImage(owner.Current, r);
            Rectangle v = owner.ViewRect();
            if (v.Width == 0 || v.Height == 0) return;
            double sx = (double)r.Width / v.Width, sy = (double)r.Height / v.Height;
            Rectangle seen = Rectangle.Intersect(new Rectangle(r.X + (int)(-v.X * sx), r.Y + (int)(-v.Y * sy), (int)(owner.ClientSize.Width * sx), (int)(owner.ClientSize.Height * sy)), r);
            g.DrawRectangle(Pens.Red, seen);
        }
    }

    /// <summary>A borderless window beside the cursor showing the image around a point, enlarged by Scale.</summary>
    public partial class MagnifierPart : Magnifier
    {
        readonly ImageKitControl owner;
        Form window;
        Point at;
        double scale = 1;

        internal MagnifierPart(ImageKitControl owner)
        {
            this.owner = owner;
            Width = 200;
            Height = 150;
        }

        public MagnifierTypeConstants Type { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public bool Edge { get; set; }
        public bool ShowCursor { get; set; }

        /// <summary>x, y are image pixels; Scale 1 shows the image's own pixels.</summary>
        public bool Show(bool Show, int x, int y, double Scale)
        {
            if (!Show || owner.Current == null)
            {
                if (window != null) window.Hide();
                return true;
            }
            if (window == null || window.IsDisposed)
            {
                window = new Form { FormBorderStyle = FormBorderStyle.None, ShowInTaskbar = false, StartPosition = FormStartPosition.Manual, TopMost = true };
                window.Paint += (s, e) => PaintMagnifier(e.Graphics);
            }
            at = new Point(x, y);
            scale = Scale > 0 ? Scale : 1;
            window.ClientSize = new Size(Width, Height);
            GraphicsPath shape = new GraphicsPath();
            if (Type == MagnifierTypeConstants.ikEllipseMagnifier) shape.AddEllipse(0, 0, Width, Height);
            else if (Type == MagnifierTypeConstants.ikRoundRectMagnifier) { int d = Math.Min(Width, Height) / 4; shape.AddArc(0, 0, d, d, 180, 90); shape.AddArc(Width - d, 0, d, d, 270, 90); shape.AddArc(Width - d, Height - d, d, d, 0, 90); shape.AddArc(0, Height - d, d, d, 90, 90); shape.CloseFigure(); }
            else shape.AddRectangle(new Rectangle(0, 0, Width, Height));
            window.Region = new Region(shape);
            window.Location = Cursor.Position + new Size(16, 16);
            if (!window.Visible) window.Show(owner.FindForm());
            window.Invalidate();
            return true;
        }

        void PaintMagnifier(Graphics g)
        {
            Bitmap b = owner.Current;
            if (b == null) return;
            g.Clear(Color.White);
            g.InterpolationMode = InterpolationMode.NearestNeighbor;
            float w = (float)(Width / scale), h = (float)(Height / scale);
            g.DrawImage(b, new Rectangle(0, 0, Width, Height), new RectangleF(at.X - w / 2, at.Y - h / 2, w, h), GraphicsUnit.Pixel);
            if (ShowCursor)
            {
                g.DrawLine(Pens.Red, Width / 2, 0, Width / 2, Height);
                g.DrawLine(Pens.Red, 0, Height / 2, Width, Height / 2);
            }
            if (Edge) g.DrawRectangle(Pens.Black, 0, 0, Width - 1, Height - 1);
        }
    }
}
