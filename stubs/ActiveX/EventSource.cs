// Stand-in for an ActiveX control's connection points: the stand-in controls keep the event sinks
// that the wrappers' AxHost stand-in (AxHost.cs) hands them, and call each sink when they raise an event.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace ActiveX
{
    public interface IEventSource
    {
        int Advise(object sink);
        void Unadvise(int cookie);
    }

    public static class StandIn
    {
        /// <summary>For the interface members that the program never calls.</summary>
        public static Exception NotCalled()
        {
            return new NotSupportedException("This member of the control is not used by the program.");
        }
    }

    /// <summary>Base of the stand-in controls: a scrollable control that keeps its event sinks.</summary>
    public class EventSourceControl : ScrollableControl, IEventSource
    {
        public EventSourceControl()
        {
            SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true);
        }

        readonly Dictionary<int, object> sinks = new Dictionary<int, object>();
        int lastCookie;

        public int Advise(object sink)
        {
            sinks.Add(++lastCookie, sink);
            return lastCookie;
        }

        public void Unadvise(int cookie)
        {
            sinks.Remove(cookie);
        }

        /// <summary>Calls every sink of type T.</summary>
        protected void Fire<T>(Action<T> call) where T : class
        {
            foreach (object sink in new List<object>(sinks.Values))
            {
                T s = sink as T;
                if (s != null) call(s);
            }
        }
    }
}
