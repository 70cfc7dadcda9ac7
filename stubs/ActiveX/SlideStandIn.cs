// Stand-in for the slide-show ActiveX control (IMAGEKIT7SLIDELib.IImageKitSlide, CLSID 8AF9C1BC-...),
// used off Windows by AxIMAGEKIT7SLIDELib.AxImageKitSlide through the AxHost stand-in (AxHost.cs).
// It shows the images of a folder (or of a list file) one after another, painted with System.Drawing,
// and raises the control's events (StartSlide, EndSlide, Progress, click, key and mouse) to the sinks.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using IMAGEKIT7SLIDELib;

namespace ActiveX
{
    [Guid("8AF9C1BC-7CDB-4306-881C-3C79C8994B14")]
    public class SlideStandIn : EventSourceControl, IImageKitSlide
    {
        /// <summary>ErrorStatus values: no error, no image found, an image that could not be read.</summary>
        const short NoError = 0, NoImage = 1, ReadError = 2;

        static readonly string[] DefaultExts = { ".bmp", ".jpg", ".jpeg", ".png", ".gif", ".tif", ".tiff" };

        /// <summary>One slide: a file, and the page of it for multi-page images.</summary>
        class Slide
        {
            public FileInfo File;
            public int Page;
        }

        readonly List<Slide> slides = new List<Slide>();
        readonly Timer slideTimer = new Timer();
        readonly Timer scrollTimer = new Timer { Interval = 15 };
        Image image;
        int current, scrollLeft;
        short errorStatus;

        public SlideStandIn()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw, true);
            // A colour of its own: the ambient one would be asked of the wrapper, which asks this control.
            BackColor = Color.Black;
            FilePath = "";
            FileExt = "";
            SlideFileName = "";
            IntervalTime = 3000;
            ScrollSize = 20;
            slideTimer.Tick += delegate
            {
                // The last slide of a show that does not loop ends the show.
                if (current < slides.Count || Endless)
                {
                    if (GoNext()) return;
                }
                else EndSlideEvent();
                slideTimer.Stop();
            };
            scrollTimer.Tick += delegate
            {
                scrollLeft = Math.Max(0, scrollLeft - Math.Max((int)ScrollSize, 1));
                if (scrollLeft == 0) scrollTimer.Stop();
                Invalidate();
            };
        }

        uint IImageKitSlide.BackColor
        {
            get { return (uint)ColorTranslator.ToOle(BackColor); }
            set { BackColor = ColorTranslator.FromOle((int)value); }
        }

        bool IImageKitSlide.Enabled
        {
            get { return Enabled; }
            set { Enabled = value; }
        }

        public uint BorderColor { get; set; }
        public bool BorderVisible { get; set; }
        public AppearanceConstants Appearance { get; set; }
        public SlideFileReadWayConstants FileReadWay { get; set; }
        /// <summary>A text file naming one image path a line (FileReadWay = ikSlidefile).</summary>
        public string SlideFileName { get; set; }
        public string FilePath { get; set; }
        /// <summary>The extensions shown, e.g. "jpg;png" or "*.jpg,*.bmp"; empty for every image type.</summary>
        public string FileExt { get; set; }
        /// <summary>Milliseconds each slide stays during Start.</summary>
        public int IntervalTime { get; set; }
        public bool Endless { get; set; }
        /// <summary>Pixels a new slide moves a step when ScrollDir is not ikNormal.</summary>
        public short ScrollSize { get; set; }
        public SlideShowScrollConstants ScrollDir { get; set; }
        public SortConstants Sort { get; set; }
        public SortOrderConstants SortOrder { get; set; }
        public SortDateConstants SortDate { get; set; }

        /// <summary>The slide shown, from 1; 0 while none is.</summary>
        public int CurrentImage
        {
            get { return current; }
            set { ShowSlide(value); }
        }

        /// <summary>The number of slides; setting a smaller number drops the slides after it.</summary>
        public int MaxImage
        {
            get { return slides.Count; }
            set { if (value >= 0 && value < slides.Count) slides.RemoveRange(value, slides.Count - value); }
        }

        public int Hwnd
        {
            get { return Handle.ToInt32(); }
        }

        public short ErrorStatus
        {
            get { return errorStatus; }
        }

        public void About()
        {
            MessageBox.Show("Slide show control (stand-in)", "About");
        }

        /// <summary>Reads the list of slides, sorted as set; false when there is none.</summary>
        public bool Open()
        {
            Close();
            var files = new List<FileInfo>();
            if (FileReadWay == SlideFileReadWayConstants.ikSlidefile)
            {
                if (File.Exists(SlideFileName))
                {
                    foreach (string line in File.ReadAllLines(SlideFileName))
                    {
                        if (line.Trim() != "" && File.Exists(line.Trim())) files.Add(new FileInfo(line.Trim()));
                    }
                }
            }
            else if (Directory.Exists(FilePath))
            {
                var exts = new List<string>();
                foreach (string e in FileExt.Split(new[] { ';', ',', '|', ' ' }, StringSplitOptions.RemoveEmptyEntries))
                {
                    exts.Add("." + e.TrimStart('*', '.').ToLowerInvariant());
                }
                if (exts.Count == 0) exts.AddRange(DefaultExts);
                foreach (FileInfo f in new DirectoryInfo(FilePath).GetFiles())
                {
                    if (exts.Contains(f.Extension.ToLowerInvariant())) files.Add(f);
                }
            }
            if (Sort != SortConstants.ikSortNone) files.Sort(Compare);
            foreach (FileInfo f in files)
            {
                int pages = FileReadWay == SlideFileReadWayConstants.ikFolderMultiImage ? PageCount(f) : 1;
                for (int p = 0; p < pages; p++) slides.Add(new Slide { File = f, Page = p });
            }
            errorStatus = slides.Count == 0 ? NoImage : NoError;
            return slides.Count > 0;
        }

        public bool Close()
        {
            Stop();
            Clear();
            current = 0;
            slides.Clear();
            return true;
        }

        /// <summary>Shows the slides one after another, every IntervalTime milliseconds.</summary>
        public bool Start()
        {
            if (slides.Count == 0 && !Open()) return false;
            if (current == 0 && !ShowSlide(1)) return false;
            slideTimer.Interval = Math.Max(IntervalTime, 1);
            slideTimer.Start();
            return true;
        }

        public bool Stop()
        {
            slideTimer.Stop();
            return true;
        }

        public bool GoNext()
        {
            return ShowSlide(current < slides.Count ? current + 1 : Endless ? 1 : 0);
        }

        public bool GoBack()
        {
            return ShowSlide(current > 1 ? current - 1 : Endless ? slides.Count : 0);
        }

        public bool GoTop()
        {
            return ShowSlide(1);
        }

        public bool GoBottom()
        {
            return ShowSlide(slides.Count);
        }

        /// <summary>Takes the picture away; the list of slides stays.</summary>
        public void Clear()
        {
            scrollTimer.Stop();
            if (image != null) image.Dispose();
            image = null;
            Invalidate();
        }

        bool ShowSlide(int number)
        {
            if (number < 1 || number > slides.Count) return false;
            Slide s = slides[number - 1];
            Image next;
            try
            {
                using (var stream = new MemoryStream(File.ReadAllBytes(s.File.FullName)))
                using (Image read = Image.FromStream(stream))
                {
                    if (s.Page > 0) read.SelectActiveFrame(FrameDimension.Page, s.Page);
                    next = new Bitmap(read);
                }
            }
            catch (Exception)
            {
                errorStatus = ReadError;
                return false;
            }
            if (current > 0) EndSlideEvent();
            Clear();
            image = next;
            current = number;
            errorStatus = NoError;
            Fire<_IImageKitSlideEvents>(k => k.StartSlide((short)number, s.File.DirectoryName, s.File.Name));
            Fire<_IImageKitSlideEvents>(k => k.Progress((short)(number * 100 / slides.Count)));
            if (ScrollDir != SlideShowScrollConstants.ikNormal)
            {
                bool across = ScrollDir == SlideShowScrollConstants.ikRightToLeft || ScrollDir == SlideShowScrollConstants.ikLeftToRight;
                scrollLeft = across ? ClientSize.Width : ClientSize.Height;
                scrollTimer.Start();
            }
            return true;
        }

        void EndSlideEvent()
        {
            Slide s = slides[current - 1];
            Fire<_IImageKitSlideEvents>(k => k.EndSlide((short)current, s.File.DirectoryName, s.File.Name));
        }

        static int PageCount(FileInfo f)
        {
            try
            {
                using (var stream = new MemoryStream(File.ReadAllBytes(f.FullName)))
                using (Image read = Image.FromStream(stream))
                {
                    return Math.Max(read.GetFrameCount(FrameDimension.Page), 1);
                }
            }
            catch (Exception)
            {
                return 1;
            }
        }

        /// <summary>Orders by folder (ikSortDir*), then extension (*FileExt*), then name or date.</summary>
        int Compare(FileInfo a, FileInfo b)
        {
            string name = Sort.ToString();
            int c = 0;
            if (name.StartsWith("ikSortDir")) c = string.Compare(a.DirectoryName, b.DirectoryName, StringComparison.OrdinalIgnoreCase);
            if (c == 0 && name.Contains("Ext")) c = string.Compare(a.Extension, b.Extension, StringComparison.OrdinalIgnoreCase);
            if (c == 0) c = name.EndsWith("Date") ? Date(a).CompareTo(Date(b)) : string.Compare(a.Name, b.Name, StringComparison.OrdinalIgnoreCase);
            return SortOrder == SortOrderConstants.ikSortOrderDec ? -c : c;
        }

        DateTime Date(FileInfo f)
        {
            return SortDate == SortDateConstants.ikSortDateCreationTime ? f.CreationTime
                : SortDate == SortDateConstants.ikSortDateLastWriteTime ? f.LastWriteTime : f.LastAccessTime;
        }

        /// <summary>The slide fitted into the control and centred, moving in while it scrolls.</summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            Rectangle area = ClientRectangle;
            if (BorderVisible)
            {
                if (Appearance == AppearanceConstants.ikFlat)
                {
                    ControlPaint.DrawBorder(e.Graphics, area, ColorTranslator.FromOle((int)BorderColor), ButtonBorderStyle.Solid);
                }
                else
                {
                    ControlPaint.DrawBorder3D(e.Graphics, area, Appearance == AppearanceConstants.ikLowered ? Border3DStyle.Sunken : Border3DStyle.Raised);
                }
                area.Inflate(-2, -2);
            }
            if (image == null || area.Width <= 0 || area.Height <= 0) return;
            double scale = Math.Min((double)area.Width / image.Width, (double)area.Height / image.Height);
            int w = (int)(image.Width * scale), h = (int)(image.Height * scale);
            int x = area.Left + (area.Width - w) / 2, y = area.Top + (area.Height - h) / 2;
            switch (ScrollDir)
            {
                case SlideShowScrollConstants.ikRightToLeft: x += scrollLeft; break;
                case SlideShowScrollConstants.ikLeftToRight: x -= scrollLeft; break;
                case SlideShowScrollConstants.ikUpToDown: y -= scrollLeft; break;
                case SlideShowScrollConstants.ikDownToUp: y += scrollLeft; break;
            }
            e.Graphics.SetClip(area);
            e.Graphics.DrawImage(image, x, y, w, h);
        }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            Fire<_IImageKitSlideEvents>(k => k.Click());
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            Fire<_IImageKitSlideEvents>(k => k.DblClick());
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            Fire<_IImageKitSlideEvents>(k => k.KeyDown((short)e.KeyValue, Shift(e.Modifiers)));
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            Fire<_IImageKitSlideEvents>(k => k.KeyPress((short)e.KeyChar));
        }

        protected override void OnKeyUp(KeyEventArgs e)
        {
            base.OnKeyUp(e);
            Fire<_IImageKitSlideEvents>(k => k.KeyUp((short)e.KeyValue, Shift(e.Modifiers)));
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Fire<_IImageKitSlideEvents>(k => k.MouseDown(Button(e.Button), Shift(ModifierKeys), e.X, e.Y));
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            Fire<_IImageKitSlideEvents>(k => k.MouseMove(Button(e.Button), Shift(ModifierKeys), e.X, e.Y));
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            Fire<_IImageKitSlideEvents>(k => k.MouseUp(Button(e.Button), Shift(ModifierKeys), e.X, e.Y));
        }

        /// <summary>The button mask of the events: 1 left, 2 right, 4 middle.</summary>
        static short Button(MouseButtons b)
        {
            return (short)(((b & MouseButtons.Left) != 0 ? 1 : 0) | ((b & MouseButtons.Right) != 0 ? 2 : 0) | ((b & MouseButtons.Middle) != 0 ? 4 : 0));
        }

        /// <summary>The shift mask of the events: 1 Shift, 2 Ctrl, 4 Alt.</summary>
        static short Shift(Keys k)
        {
            return (short)(((k & Keys.Shift) != 0 ? 1 : 0) | ((k & Keys.Control) != 0 ? 2 : 0) | ((k & Keys.Alt) != 0 ? 4 : 0));
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                slideTimer.Dispose();
                scrollTimer.Dispose();
                if (image != null) image.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
