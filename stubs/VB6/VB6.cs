// Stand-in for Microsoft.VisualBasic.Compatibility (the VB6 compatibility library), which Mono does not have:
// the drive and folder lists, the twips helpers, SetItemString and FixedLengthString that the forms call.
// Built off Windows only: drives are this machine's mount points, and a drive letter such as "C:" means
// the root, as MONO_IOMAP's drive mapping did.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using Microsoft.VisualBasic.CompilerServices;

namespace Microsoft.VisualBasic.Compatibility.VB6
{
    [StandardModule]
    public static class Support
    {
        static float dpiX, dpiY;

        static void ReadDpi()
        {
            if (dpiX != 0) return;
            using (Graphics g = Graphics.FromHwnd(IntPtr.Zero)) { dpiX = g.DpiX; dpiY = g.DpiY; }
        }

        public static double PixelsToTwipsX(double X) { ReadDpi(); return X * 1440 / dpiX; }
        public static double PixelsToTwipsY(double Y) { ReadDpi(); return Y * 1440 / dpiY; }
        public static double TwipsToPixelsX(double X) { ReadDpi(); return X * dpiX / 1440; }
        public static double TwipsToPixelsY(double Y) { ReadDpi(); return Y * dpiY / 1440; }

        // VB6's List(i) = s: replaces item i, or adds it when i is the count.
        public static void SetItemString(ComboBox cbo, int Index, string Item)
        {
            if (Index == cbo.Items.Count) cbo.Items.Add(Item); else cbo.Items[Index] = Item;
        }

        // Turns a drive or folder the code writes Windows-style ("C:\x", "\x") into this machine's ("/x").
        internal static string LocalPath(string p)
        {
            if (p.Length >= 2 && p[1] == ':' && char.IsLetter(p[0])) p = p.Substring(2);
            p = p.Replace('\\', '/');
            return p.Length == 0 ? "/" : p;
        }
    }

    // A string of fixed length: what is stored is cut or padded with spaces to that length.
    public class FixedLengthString
    {
        readonly int length;
        string value;

        public FixedLengthString(int MaxChars) { length = MaxChars; value = new string('\0', MaxChars); }

        public string Value
        {
            get { return value; }
            set
            {
                string v = value ?? "";
                this.value = v.Length >= length ? v.Substring(0, length) : v.PadRight(length);
            }
        }
    }

    // The drives of this machine; Drive is the selected one.
    public class DriveListBox : ComboBox
    {
        public DriveListBox()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
            foreach (DriveInfo d in DriveInfo.GetDrives())
                Items.Add(d.Name);
            SelectedIndex = Find(Directory.GetCurrentDirectory());
        }

        public string Drive
        {
            get { return SelectedIndex < 0 ? "" : (string)Items[SelectedIndex]; }
            set
            {
                int i = Find(value ?? "");
                if (i < 0) throw new IOException("Device unavailable");
                SelectedIndex = i;
            }
        }

        // The drive a spec ("/:", "/home/x", or "c:" meaning the root) lies on: the one with the longest root it starts with.
        int Find(string spec)
        {
            if (spec.Length >= 2 && spec[1] == ':' && !char.IsLetter(spec[0])) spec = spec.Substring(0, 1);
            string p = Support.LocalPath(spec).TrimEnd('/') + "/";
            int best = -1;
            for (int i = 0; i < Items.Count; i++)
            {
                string root = ((string)Items[i]).TrimEnd('/') + "/";
                if (p.StartsWith(root, StringComparison.Ordinal) && (best < 0 || root.Length > ((string)Items[best]).Length)) best = i;
            }
            return best;
        }
    }

    // The folders from the root down to Path, then Path's own subfolders; a double click opens one.
    public class DirListBox : ListBox
    {
        readonly List<string> paths = new List<string>();
        readonly List<int> levels = new List<int>();
        string path;

        public DirListBox()
        {
            DrawMode = DrawMode.OwnerDrawFixed;
            Path = Directory.GetCurrentDirectory();
        }

        public string Path
        {
            get { return path; }
            set
            {
                string p = System.IO.Path.GetFullPath(Support.LocalPath(value ?? ""));
                string root = System.IO.Path.GetPathRoot(p);
                if (p.Length > root.Length) p = p.TrimEnd(System.IO.Path.DirectorySeparatorChar);
                if (!Directory.Exists(p)) throw new IOException("Path not found: " + value);
                path = p;
                Fill();
            }
        }

        void Fill()
        {
            var up = new List<string>();
            for (DirectoryInfo d = new DirectoryInfo(path); d != null; d = d.Parent) up.Insert(0, d.FullName);
            BeginUpdate();
            Items.Clear(); paths.Clear(); levels.Clear();
            for (int i = 0; i < up.Count; i++) Add(up[i], i);
            var subs = new List<DirectoryInfo>();
            try { subs.AddRange(new DirectoryInfo(path).GetDirectories()); } catch (UnauthorizedAccessException) { }
            subs.Sort((a, b) => string.Compare(a.Name, b.Name, StringComparison.CurrentCultureIgnoreCase));
            foreach (DirectoryInfo s in subs)
                if ((s.Attributes & FileAttributes.Hidden) == 0) Add(s.FullName, up.Count);
            SelectedIndex = up.Count - 1;
            EndUpdate();
        }

        void Add(string full, int level)
        {
            string name = System.IO.Path.GetFileName(full);
            Items.Add(name.Length == 0 ? full : name);
            paths.Add(full);
            levels.Add(level);
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            if (SelectedIndex >= 0) Path = paths[SelectedIndex];
            base.OnDoubleClick(e);
        }

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index >= 0)
            {
                Rectangle r = e.Bounds;
                r.X += levels[e.Index] * 8;
                TextRenderer.DrawText(e.Graphics, (string)Items[e.Index], e.Font, r, e.ForeColor, TextFormatFlags.Left);
            }
            e.DrawFocusRectangle();
            base.OnDrawItem(e);
        }
    }
}
