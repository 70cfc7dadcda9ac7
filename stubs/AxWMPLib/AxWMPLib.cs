// Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer) and its
// WMPLib settings. A plain control: it keeps what it is told to play and its volume, and shows the
// file's name; it plays no sound.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace WMPLib
{
    public interface IWMPSettings
    {
        int volume { get; set; }
    }
}

namespace AxWMPLib
{
    public class AxWindowsMediaPlayer : Control, ISupportInitialize
    {
        string url = "";
        readonly PlayerSettings settings_ = new PlayerSettings();

        public AxWindowsMediaPlayer()
        {
            BackColor = Color.Black;
            ForeColor = Color.White;
        }

        public AxHost.State OcxState { get; set; }

        public string URL
        {
            get { return url; }
            set { url = value ?? ""; Invalidate(); }
        }

        public WMPLib.IWMPSettings settings { get { return settings_; } }

        public void close() { URL = ""; }

        public void BeginInit() { }

        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            TextRenderer.DrawText(e.Graphics, System.IO.Path.GetFileName(url.Replace('\\', '/')), Font, ClientRectangle, ForeColor,
                TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak);
            base.OnPaint(e);
        }

        class PlayerSettings : WMPLib.IWMPSettings
        {
            public int volume { get; set; } = 50;
        }
    }
}
