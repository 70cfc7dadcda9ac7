namespace IMAGEKIT7SLIDELib {
    using System;
    using System.Runtime.InteropServices;

    /// <summary>
    /// <para><c>_IImageKitSlideEvents_SinkHelper</c> is an helper class that implements a sink interface on behalf of a COM event sink.</para>
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    [TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IImageKitSlideEvents_SinkHelper : IMAGEKIT7SLIDELib._IImageKitSlideEvents {
        
        #region Public Fields 
        
        /// <summary>
        /// <para>The Cookie value.</para>
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>Click()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_ClickEventHandler m_ClickDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>DblClick()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_DblClickEventHandler m_DblClickDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>KeyDown()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyDownEventHandler m_KeyDownDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>KeyPress()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyPressEventHandler m_KeyPressDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>KeyUp()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_KeyUpEventHandler m_KeyUpDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>MouseDown()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseDownEventHandler m_MouseDownDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>MouseMove()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>MouseUp()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_MouseUpEventHandler m_MouseUpDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>Progress()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_ProgressEventHandler m_ProgressDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>StartSlide()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_StartSlideEventHandler m_StartSlideDelegate;
        
        /// <summary>
        /// <para>The Delegate associated with the <c>EndSlide()</c> method.</para>
        /// </summary>
        public IMAGEKIT7SLIDELib._IImageKitSlideEvents_EndSlideEventHandler m_EndSlideDelegate;
        
        #endregion 

        #region Constructors 
        
        /// <summary>
        /// <para>Default constructor is only visible within the assembly.</para>
        /// </summary>
        internal _IImageKitSlideEvents_SinkHelper() {
            // Zero means the sink is not yet connected; the cookie is set only after the
            // connection point accepts this sink and is needed later to unadvise it.
            m_dwCookie = 0;
            // Every delegate starts null, so an event the control raises before a handler is
            // attached runs no code and returns at once.
            m_ClickDelegate = null;
            m_DblClickDelegate = null;
            m_KeyDownDelegate = null;
            m_KeyPressDelegate = null;
            m_KeyUpDelegate = null;
            m_MouseDownDelegate = null;
            m_MouseMoveDelegate = null;
            m_MouseUpDelegate = null;
            m_ProgressDelegate = null;
            m_StartSlideDelegate = null;
            m_EndSlideDelegate = null;
        }
        
        #endregion 
        
        #region Public Functions 
        
        /// <summary>
        /// <para>Wraps a call to m_ClickDelegate.</para>
        /// </summary>
        public void Click() {
            // The null check lets the control fire Click while no handler is attached; without it
            // the call would throw into the COM caller.
            if ((m_ClickDelegate != null)) {
                this.m_ClickDelegate();
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_DblClickDelegate.</para>
        /// </summary>
        public void DblClick() {
            // Same rule as Click: with no handler attached the event is ignored.
            if ((m_DblClickDelegate != null)) {
                this.m_DblClickDelegate();
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_KeyDownDelegate.</para>
        /// </summary>
        public void KeyDown(short a, short b) {
            // The two shorts are passed on unchanged and in the same order the control sends them.
            if ((m_KeyDownDelegate != null)) {
                this.m_KeyDownDelegate(a, b);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_KeyPressDelegate.</para>
        /// </summary>
        public void KeyPress(short a) {
            // Only one short is passed; it is forwarded as received.
            if ((m_KeyPressDelegate != null)) {
                this.m_KeyPressDelegate(a);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_KeyUpDelegate.</para>
        /// </summary>
        public void KeyUp(short a, short b) {
            // Forwards the same argument pair as KeyDown, so handlers can share one signature.
            if ((m_KeyUpDelegate != null)) {
                this.m_KeyUpDelegate(a, b);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_MouseDownDelegate.</para>
        /// </summary>
        public void MouseDown(short a, short b, int c, int d) {
            // The four arguments keep the control's order, two shorts then two ints; reordering
            // them would hand handlers the wrong values.
            if ((m_MouseDownDelegate != null)) {
                this.m_MouseDownDelegate(a, b, c, d);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_MouseMoveDelegate.</para>
        /// </summary>
        public void MouseMove(short a, short b, int c, int d) {
            // Fires for each move the control reports, so a slow handler here delays the control
            // itself.
            if ((m_MouseMoveDelegate != null)) {
                this.m_MouseMoveDelegate(a, b, c, d);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_MouseUpDelegate.</para>
        /// </summary>
        public void MouseUp(short a, short b, int c, int d) {
            // Argument order matches MouseDown and MouseMove.
            if ((m_MouseUpDelegate != null)) {
                this.m_MouseUpDelegate(a, b, c, d);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_ProgressDelegate.</para>
        /// </summary>
        public void Progress(short a) {
            // The single short is forwarded as received; no range is checked here.
            if ((m_ProgressDelegate != null)) {
                this.m_ProgressDelegate(a);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_StartSlideDelegate.</para>
        /// </summary>
        public void StartSlide(short a, string b, string c) {
            // The index and both strings are forwarded as received, and null strings are passed on
            // unchanged.
            if ((m_StartSlideDelegate != null)) {
                this.m_StartSlideDelegate(a, b, c);
            }
            return;
        }
        
        /// <summary>
        /// <para>Wraps a call to m_EndSlideDelegate.</para>
        /// </summary>
        public void EndSlide(short a, string b, string c) {
            // Mirrors StartSlide's arguments so a handler can pair each start with its end.
            if ((m_EndSlideDelegate != null)) {
                this.m_EndSlideDelegate(a, b, c);
            }
            return;
        }
        
        #endregion 
    }
}
