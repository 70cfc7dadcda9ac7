// Stand-in for System.Windows.Forms.AxHost, compiled into each ActiveX wrapper off Windows, in the
// wrapper's own namespace (AXHOST_IMAGEKIT: AxIMAGEKIT7Lib and AxIMAGEKIT7THUMBLib; else AxIMAGEKIT7SLIDELib).
// Mono's AxHost throws when it creates its window, so no ActiveX control can sit on a form there.
// This one creates the stand-in control (stubs/ActiveX) whose Guid is the wrapper's CLSID, shows it
// as a child filling this control, and connects the wrapper's event multicaster to it.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

#if AXHOST_IMAGEKIT
namespace AxIMAGEKIT7THUMBLib
{
    public class AxHost : AxIMAGEKIT7Lib.AxHost
    {
        public AxHost(string clsid) : base(clsid) { }
    }
}

namespace AxIMAGEKIT7Lib
#else
namespace AxIMAGEKIT7SLIDELib
#endif
{
    public class AxHost : Control, ISupportInitialize
    {
        readonly object instance;

        public AxHost(string clsid)
        {
            Guid guid = new Guid(clsid);
            foreach (Type t in typeof(ActiveX.IEventSource).Assembly.GetTypes())
            {
                if (t.IsClass && !t.IsAbstract && t.GUID == guid)
                {
                    instance = Activator.CreateInstance(t);
                }
            }
            Control c = instance as Control;
            if (c != null)
            {
                c.Dock = DockStyle.Fill;
                Controls.Add(c);
            }
            AttachInterfaces();
            CreateSink();
        }

        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public global::System.Windows.Forms.AxHost.State OcxState { get; set; }

        public new virtual bool Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        public void BeginInit() { }

        public void EndInit() { }

        protected object GetOcx()
        {
            return instance;
        }

        protected bool PropsValid()
        {
            return instance != null;
        }

        protected virtual void AttachInterfaces() { }

        protected virtual void CreateSink() { }

        protected virtual void DetachSink() { }

        /// <summary>The about box is shown only by a designer; nothing to keep here.</summary>
        protected void SetAboutBoxDelegate(AboutBoxDelegate d) { }

        protected static Color GetColorFromOleColor(uint oleColor)
        {
            return ColorTranslator.FromOle((int)oleColor);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing) DetachSink();
            base.Dispose(disposing);
        }

        public delegate void AboutBoxDelegate();

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            readonly string value;

            public ClsidAttribute(string clsid)
            {
                value = clsid;
            }

            public string Value
            {
                get { return value; }
            }
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " " + name + ": the control has not been created.")
            {
            }
        }

        /// <summary>Connects a sink to the stand-in control's events until Disconnect.</summary>
        public class ConnectionPointCookie
        {
            ActiveX.IEventSource source;
            readonly int cookie;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                if (!eventInterface.IsInstanceOfType(sink))
                {
                    throw new InvalidCastException(sink.GetType() + " does not implement " + eventInterface);
                }
                this.source = (ActiveX.IEventSource)source;
                cookie = this.source.Advise(sink);
            }

            public void Disconnect()
            {
                if (source != null) source.Unadvise(cookie);
                source = null;
            }
        }
    }
}
