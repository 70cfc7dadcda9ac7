// Stand-in for the Microsoft Report Viewer control (Microsoft.Reporting.WinForms). A plain control:
// RefreshReport reads the report definition embedded in the assembly that named it and lays out one
// page per row of the report's data set, each showing the row's external image, on the paper size
// and orientation set (or else the definition's page size). Of the definition it reads only the
// first DataSet's Name, the first Image whose Source is External (the field in its Value,
// =Fields!X.Value) and the Page's PageWidth, PageHeight and margins. A missing definition or data
// source shows as an error in the viewer, as in the real one.
using System;
using System.Collections;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Runtime.CompilerServices;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using System.Xml.Linq;

namespace Microsoft.Reporting.WinForms
{
    public enum ZoomMode { FullPage, PageWidth, Percent }

    public enum DisplayMode { Normal, PrintLayout }

    public sealed class ReportDataSource
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public sealed class LocalReport
    {
        string resource;
        internal Assembly ResourceAssembly;

        public Collection<ReportDataSource> DataSources { get; } = new Collection<ReportDataSource>();
        public bool EnableExternalImages { get; set; }
        public string DisplayName { get; set; }

        // Like the real one, the resource is looked for in the assembly that names it.
        public string ReportEmbeddedResource
        {
            get { return resource; }
            [MethodImpl(MethodImplOptions.NoInlining)]
            set { resource = value; ResourceAssembly = Assembly.GetCallingAssembly(); }
        }
    }

    public class ReportViewer : UserControl
    {
        readonly Label error = new Label { Dock = DockStyle.Fill, ForeColor = Color.Red, BackColor = Color.White, Visible = false };
        Size pageSize, paper;     // hundredths of an inch: the definition's, and the one set
        Padding pageMargins, margins;
        ZoomMode zoomMode = ZoomMode.Percent;
        int zoomPercent = 100;

        public ReportViewer()
        {
            AutoScroll = true;
            BackColor = Color.DimGray;
            Controls.Add(error);
        }

        public LocalReport LocalReport { get; } = new LocalReport();
        public PrinterSettings PrinterSettings { get; set; } = new PrinterSettings();
        public DisplayMode DisplayMode { get; private set; }
        public bool ShowBackButton { get; set; } = true;
        public bool ShowContextMenu { get; set; } = true;
        public bool ShowFindControls { get; set; } = true;
        public bool ShowRefreshButton { get; set; } = true;
        public bool ShowStopButton { get; set; } = true;
        public bool ShowZoomControl { get; set; } = true;

        public ZoomMode ZoomMode
        {
            get { return zoomMode; }
            set { zoomMode = value; LayoutPages(); }
        }

        public int ZoomPercent
        {
            get { return zoomPercent; }
            set { zoomPercent = value; LayoutPages(); }
        }

        public void SetDisplayMode(DisplayMode mode) { DisplayMode = mode; }

        // The paper (turned when landscape) and margins set here win over the definition's page size.
        public void SetPageSettings(PageSettings pageSettings)
        {
            PaperSize p = pageSettings.PaperSize;
            Margins m = pageSettings.Margins;
            paper = pageSettings.Landscape ? new Size(p.Height, p.Width) : new Size(p.Width, p.Height);
            margins = new Padding(m.Left, m.Top, m.Right, m.Bottom);
            LayoutPages();
        }

        public void RefreshReport()
        {
            foreach (Control page in Controls.OfType<Panel>().ToList()) { Controls.Remove(page); page.Dispose(); }
            error.Visible = false;
            try
            {
                Render();
            }
            catch (Exception ex)
            {
                error.Text = "An error occurred during local report processing.\r\n" + ex.Message;
                error.Visible = true;
            }
            LayoutPages();
        }

        void Render()
        {
            string name = LocalReport.ReportEmbeddedResource;
            Stream s = name == null || LocalReport.ResourceAssembly == null ? null : LocalReport.ResourceAssembly.GetManifestResourceStream(name);
            if (s == null) throw new FileNotFoundException("The report definition for report '" + name + "' has not been specified.");
            XElement[] all;
            using (s) all = XDocument.Load(s).Descendants().ToArray();
            Func<string, XElement> first = n => all.FirstOrDefault(e => e.Name.LocalName == n);

            pageSize = new Size(Length(first("PageWidth"), 850), Length(first("PageHeight"), 1100));
            pageMargins = new Padding(Length(first("LeftMargin"), 0), Length(first("TopMargin"), 0), Length(first("RightMargin"), 0), Length(first("BottomMargin"), 0));
            XElement dataSet = first("DataSet");
            string setName = dataSet == null ? null : (string)dataSet.Attribute("Name");
            ReportDataSource source = LocalReport.DataSources.FirstOrDefault(d => setName == null || d.Name == setName);
            if (source == null) throw new InvalidOperationException("A data source instance has not been supplied for the data source '" + setName + "'.");
            XElement image = all.FirstOrDefault(e => e.Name.LocalName == "Image" && e.Elements().Any(c => c.Name.LocalName == "Source" && c.Value == "External"));
            Match field = image == null ? Match.Empty : Regex.Match(image.Elements().First(c => c.Name.LocalName == "Value").Value, @"Fields!(\w+)\.Value");

            IEnumerable rows = source.Value is IListSource ls ? ls.GetList() : (IEnumerable)source.Value;
            foreach (object row in rows ?? new object[0])
            {
                var picture = new PictureBox { Dock = DockStyle.Fill, SizeMode = PictureBoxSizeMode.Zoom };
                if (field.Success && LocalReport.EnableExternalImages)
                    picture.Image = ReadImage(TypeDescriptor.GetProperties(row)[field.Groups[1].Value]?.GetValue(row) as string);
                var page = new Panel { BackColor = Color.White, BorderStyle = BorderStyle.FixedSingle };
                page.Controls.Add(picture);
                Controls.Add(page);
            }
        }

        // An image file named by a path or file URI; a file that can't be read shows as an empty box, as in the real viewer.
        static Image ReadImage(string path)
        {
            if (string.IsNullOrEmpty(path)) return null;
            if (path.StartsWith("file:", StringComparison.OrdinalIgnoreCase)) path = new Uri(path).LocalPath;
            if (path.Length >= 2 && path[1] == ':' && Path.DirectorySeparatorChar == '/') path = path.Substring(2);
            try
            {
                using (var f = File.OpenRead(path.Replace('\\', Path.DirectorySeparatorChar)))
                using (Image i = Image.FromStream(f))
                    return new Bitmap(i);
            }
            catch (Exception) { return null; }
        }

        // An RDL size ("29.7cm", "210mm", "11in", "72pt") in hundredths of an inch.
        static int Length(XElement e, int missing)
        {
            Match m = e == null ? Match.Empty : Regex.Match(e.Value.Trim(), @"^([\d.]+)\s*(cm|mm|in|pt|pc)$");
            if (!m.Success) return missing;
            double v = double.Parse(m.Groups[1].Value, System.Globalization.CultureInfo.InvariantCulture);
            switch (m.Groups[2].Value)
            {
                case "cm": return (int)Math.Round(v / 2.54 * 100);
                case "mm": return (int)Math.Round(v / 25.4 * 100);
                case "pt": return (int)Math.Round(v / 72 * 100);
                case "pc": return (int)Math.Round(v / 6 * 100);
                default: return (int)Math.Round(v * 100);
            }
        }

        protected override void OnResize(EventArgs e)
        {
            base.OnResize(e);
            LayoutPages();
        }

        // Pages one under another, at the zoom set.
        void LayoutPages()
        {
            Size paper = this.paper.IsEmpty ? pageSize : this.paper;
            Padding margins = this.paper.IsEmpty ? pageMargins : this.margins;
            if (paper.Width <= 0 || paper.Height <= 0) return;
            Size room = ClientSize - new Size(20, 20);
            double scale = zoomMode == ZoomMode.Percent ? zoomPercent * 0.96 / 100
                : zoomMode == ZoomMode.PageWidth ? (double)room.Width / paper.Width
                : Math.Min((double)room.Width / paper.Width, (double)room.Height / paper.Height);
            int y = 10 + AutoScrollPosition.Y;
            foreach (Panel page in Controls.OfType<Panel>())
            {
                page.Bounds = new Rectangle(10 + AutoScrollPosition.X, y, (int)(paper.Width * scale), (int)(paper.Height * scale));
                page.Padding = new Padding((int)(margins.Left * scale), (int)(margins.Top * scale), (int)(margins.Right * scale), (int)(margins.Bottom * scale));
                y += page.Height + 10;
            }
        }
    }
}
