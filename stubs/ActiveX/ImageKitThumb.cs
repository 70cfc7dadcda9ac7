// Stand-in for the thumbnail ActiveX control (IMAGEKIT7THUMBLib.ImageKitThumb), used off Windows
// through AxIMAGEKIT7THUMBLib.AxImageKitThumb: it lists a folder's image files, draws their
// thumbnails in a scrolling grid, and on a click selects the file and raises SelectFile.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using IMAGEKIT7THUMBLib;

namespace ActiveX
{
    [Guid("5FB1F7C1-76D0-4B6F-A898-F62EE25BFD58")]
    public partial class ImageKitThumbControl : EventSourceControl, IImageKitThumb
    {
        static readonly string[] extensions = { ".png", ".jpg", ".jpeg", ".bmp", ".tif", ".tiff", ".gif" };
        readonly List<string> files = new List<string>();
        readonly List<Bitmap> thumbs = new List<Bitmap>();
        int selected = -1;

        public ImageKitThumbControl()
        {
            BackColor = Color.White;
            RowCount = 4;
            ColCount = 5;
            ImageSize = 96;
            ThumbnailFile = "";
            FileName = "";
        }

        uint IImageKitThumb.BackColor
        {
            get { return (uint)ColorTranslator.ToOle(BackColor); }
            set { BackColor = ColorTranslator.FromOle((int)value); }
        }

        public string FilePath { get; set; }
        public string FileName { get; private set; }
        /// <summary>Thumbnails are kept in memory only, so there is no thumbnail file.</summary>
        public string ThumbnailFile { get; set; }
        public short RowCount { get; set; }
        public short ColCount { get; set; }
        public short ImageSize { get; set; }
        public bool Cancel { get; set; }

        /// <summary>Lists the image files of FilePath by name.</summary>
        public bool GetFiles()
        {
            Clear();
            Cancel = false;
            if (string.IsNullOrEmpty(FilePath) || !Directory.Exists(FilePath)) return false;
            files.AddRange(Directory.GetFiles(FilePath).Where(f => extensions.Contains(Path.GetExtension(f).ToLowerInvariant()))
                .OrderBy(f => f, StringComparer.OrdinalIgnoreCase));
            return true;
        }

        /// <summary>Makes the thumbnails of the listed files and shows them; Cancel stops it.</summary>
        public bool Display()
        {
            foreach (Bitmap b in thumbs) b.Dispose();
            thumbs.Clear();
            foreach (string f in files)
            {
                if (Cancel) break;
                thumbs.Add(MakeThumb(f));
            }
            int rows = (thumbs.Count + Columns - 1) / Columns;
            AutoScroll = true;
            AutoScrollMinSize = new Size(0, rows * Cell.Height);
            Invalidate();
            return true;
        }

        /// <summary>Nothing to write: there is no thumbnail file.</summary>
        public void UpdateThumbnailFile() { }

        public void Clear()
        {
            foreach (Bitmap b in thumbs) b.Dispose();
            thumbs.Clear();
            files.Clear();
            selected = -1;
            FileName = "";
            Invalidate();
        }

        Bitmap MakeThumb(string path)
        {
            int size = Math.Max((int)ImageSize, 16);
            Bitmap t = new Bitmap(size, size);
            using (Graphics g = Graphics.FromImage(t))
            {
                g.Clear(Color.Transparent);
                try
                {
                    using (FileStream fs = System.IO.File.OpenRead(path))
                    using (Image img = Image.FromStream(fs))
                    {
                        double s = Math.Min((double)size / img.Width, (double)size / img.Height);
                        int w = Math.Max(1, (int)(img.Width * s)), h = Math.Max(1, (int)(img.Height * s));
                        g.DrawImage(img, (size - w) / 2, (size - h) / 2, w, h);
                    }
                }
                catch (Exception)
                {
                    g.DrawRectangle(Pens.Gray, 0, 0, size - 1, size - 1);
                }
            }
            return t;
        }

        int Columns
        {
            get { return Math.Max(1, (int)ColCount); }
        }

        /// <summary>One grid cell: the control's width over ColCount, its height over RowCount.</summary>
        Size Cell
        {
            get { return new Size(Math.Max(1, ClientSize.Width / Columns), Math.Max(1, ClientSize.Height / Math.Max(1, (int)RowCount))); }
        }

        Rectangle CellRect(int i)
        {
            Size c = Cell;
            return new Rectangle(i % Columns * c.Width + AutoScrollPosition.X, i / Columns * c.Height + AutoScrollPosition.Y, c.Width, c.Height);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            for (int i = 0; i < thumbs.Count; i++)
            {
                Rectangle r = CellRect(i);
                if (!r.IntersectsWith(e.ClipRectangle)) continue;
                if (i == selected) e.Graphics.FillRectangle(SystemBrushes.Highlight, r);
                int tx = r.X + (r.Width - thumbs[i].Width) / 2;
                e.Graphics.DrawImage(thumbs[i], tx, r.Y + 2, thumbs[i].Width, thumbs[i].Height);
                Rectangle label = new Rectangle(r.X, r.Y + thumbs[i].Height + 4, r.Width, r.Height - thumbs[i].Height - 4);
                TextRenderer.DrawText(e.Graphics, Path.GetFileName(files[i]), Font, label, ForeColor, TextFormatFlags.HorizontalCenter | TextFormatFlags.EndEllipsis);
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            for (int i = 0; i < thumbs.Count; i++)
            {
                Rectangle r = CellRect(i);
                if (!r.Contains(e.Location)) continue;
                selected = i;
                FileName = Path.GetFileName(files[i]);
                Invalidate();
                Fire<_IImageKitThumbEvents>(s => s.SelectFile(FilePath, FileName, (short)(i + 1), (short)files.Count,
                    (short)r.Left, (short)r.Top, (short)r.Right, (short)r.Bottom));
                return;
            }
        }
    }
}
