/*
 * Bridges events raised by a COM object into .NET delegates through the COM connection-point
 * protocol. The event provider wraps an object that must implement IConnectionPointContainer. On
 * the first subscription it looks up one connection point by a fixed interface identifier and
 * keeps it. Each add_ call creates a fresh sink helper, registers it with Advise, stores the
 * returned cookie and one handler in it, and appends it to a shared list. When the COM source
 * calls a sink method, the sink forwards the arguments to its stored delegate if one is set; each
 * remove_ call unadvises the first matching sink and releases the connection point once no sinks
 * remain.
 */
using System;
using System.Threading;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;
namespace IMAGEKIT7THUMBLib
{
	/// <summary>
	/// Marked hidden in type-library terms and given no generated class interface, so COM reaches
	/// this object only through the event interface it implements.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IImageKitThumbEvents_SinkHelper: _IImageKitThumbEvents
	{
		/// <summary>
		/// The provider's add_ methods set exactly one of these delegate fields on each sink they
		/// create, so a sink forwards one kind of event and silently ignores calls for all the
		/// others.
		/// </summary>
		public _IImageKitThumbEvents_ClickEventHandler m_ClickDelegate;
		public _IImageKitThumbEvents_DblClickEventHandler m_DblClickDelegate;
		public _IImageKitThumbEvents_KeyDownEventHandler m_KeyDownDelegate;
		public _IImageKitThumbEvents_KeyPressEventHandler m_KeyPressDelegate;
		public _IImageKitThumbEvents_KeyUpEventHandler m_KeyUpDelegate;
		public _IImageKitThumbEvents_MouseDownEventHandler m_MouseDownDelegate;
		public _IImageKitThumbEvents_MouseMoveEventHandler m_MouseMoveDelegate;
		public _IImageKitThumbEvents_MouseUpEventHandler m_MouseUpDelegate;
		public _IImageKitThumbEvents_StartLoadFileEventHandler m_StartLoadFileDelegate;
		public _IImageKitThumbEvents_EndLoadFileEventHandler m_EndLoadFileDelegate;
		public _IImageKitThumbEvents_SelectFileEventHandler m_SelectFileDelegate;
		public _IImageKitThumbEvents_MouseMoveOnThumbEventHandler m_MouseMoveOnThumbDelegate;
		public _IImageKitThumbEvents_ShowThumbImageEventHandler m_ShowThumbImageDelegate;
		public _IImageKitThumbEvents_DropFileInThumbEventHandler m_DropFileInThumbDelegate;
		/// <summary>
		/// Cookie that IConnectionPoint.Advise returned for this sink; the provider hands it back
		/// to Unadvise to end this one subscription. It stays zero until Advise has filled it in.
		/// </summary>
		public int m_dwCookie;
		public void Click()
		{
			// Reads the field once into a local so the null test and the call use the same
			// delegate even if the field is reassigned in between; a null delegate means this sink
			// has no click handler and the call is dropped.
			_IImageKitThumbEvents_ClickEventHandler _IImageKitThumbEvents_ClickEventHandler = this.m_ClickDelegate;
			if (_IImageKitThumbEvents_ClickEventHandler != null)
			{
				_IImageKitThumbEvents_ClickEventHandler();
			}
		}
		public void DblClick()
		{
			// Same copy-then-test pattern as Click; a sink created for any other event has no
			// double-click handler and returns without effect.
			_IImageKitThumbEvents_DblClickEventHandler _IImageKitThumbEvents_DblClickEventHandler = this.m_DblClickDelegate;
			if (_IImageKitThumbEvents_DblClickEventHandler != null)
			{
				_IImageKitThumbEvents_DblClickEventHandler();
			}
		}
		/// <summary>
		/// Both short arguments reach the handler unchanged and in the same order; no conversion or
		/// range check happens here.
		/// </summary>
		public void KeyDown(short a, short b)
		{
			_IImageKitThumbEvents_KeyDownEventHandler _IImageKitThumbEvents_KeyDownEventHandler = this.m_KeyDownDelegate;
			if (_IImageKitThumbEvents_KeyDownEventHandler != null)
			{
				_IImageKitThumbEvents_KeyDownEventHandler(a, b);
			}
		}
		/// <summary>
		/// Single short argument, relayed as received to the key-press handler when one is set.
		/// </summary>
		public void KeyPress(short a)
		{
			_IImageKitThumbEvents_KeyPressEventHandler _IImageKitThumbEvents_KeyPressEventHandler = this.m_KeyPressDelegate;
			if (_IImageKitThumbEvents_KeyPressEventHandler != null)
			{
				_IImageKitThumbEvents_KeyPressEventHandler(a);
			}
		}
		/// <summary>
		/// Same two-short shape as KeyDown, relayed unchanged to the key-up handler.
		/// </summary>
		public void KeyUp(short a, short b)
		{
			_IImageKitThumbEvents_KeyUpEventHandler _IImageKitThumbEvents_KeyUpEventHandler = this.m_KeyUpDelegate;
			if (_IImageKitThumbEvents_KeyUpEventHandler != null)
			{
				_IImageKitThumbEvents_KeyUpEventHandler(a, b);
			}
		}
		/// <summary>
		/// All four arguments, two shorts then two ints, go to the handler as received, with no
		/// conversion or checking.
		/// </summary>
		public void MouseDown(short a, short b, int c, int d)
		{
			_IImageKitThumbEvents_MouseDownEventHandler _IImageKitThumbEvents_MouseDownEventHandler = this.m_MouseDownDelegate;
			if (_IImageKitThumbEvents_MouseDownEventHandler != null)
			{
				_IImageKitThumbEvents_MouseDownEventHandler(a, b, c, d);
			}
		}
		/// <summary>
		/// Identical relay shape to MouseDown, targeting the mouse-move delegate; it may be called
		/// often, and costs only a field read and a null test when no handler is attached.
		/// </summary>
		public void MouseMove(short a, short b, int c, int d)
		{
			_IImageKitThumbEvents_MouseMoveEventHandler _IImageKitThumbEvents_MouseMoveEventHandler = this.m_MouseMoveDelegate;
			if (_IImageKitThumbEvents_MouseMoveEventHandler != null)
			{
				_IImageKitThumbEvents_MouseMoveEventHandler(a, b, c, d);
			}
		}
		/// <summary>
		/// Same four-argument relay, targeting the mouse-up delegate.
		/// </summary>
		public void MouseUp(short a, short b, int c, int d)
		{
			_IImageKitThumbEvents_MouseUpEventHandler _IImageKitThumbEvents_MouseUpEventHandler = this.m_MouseUpDelegate;
			if (_IImageKitThumbEvents_MouseUpEventHandler != null)
			{
				_IImageKitThumbEvents_MouseUpEventHandler(a, b, c, d);
			}
		}
		/// <summary>
		/// The two strings and two shorts are handed on without any null or content check, so the
		/// handler must cope with whatever the COM source sends.
		/// </summary>
		public void StartLoadFile(string a, string b, short c, short d)
		{
			_IImageKitThumbEvents_StartLoadFileEventHandler _IImageKitThumbEvents_StartLoadFileEventHandler = this.m_StartLoadFileDelegate;
			if (_IImageKitThumbEvents_StartLoadFileEventHandler != null)
			{
				_IImageKitThumbEvents_StartLoadFileEventHandler(a, b, c, d);
			}
		}
		/// <summary>
		/// Mirrors StartLoadFile argument for argument, forwarding to the end-of-load delegate
		/// instead.
		/// </summary>
		public void EndLoadFile(string a, string b, short c, short d)
		{
			_IImageKitThumbEvents_EndLoadFileEventHandler _IImageKitThumbEvents_EndLoadFileEventHandler = this.m_EndLoadFileDelegate;
			if (_IImageKitThumbEvents_EndLoadFileEventHandler != null)
			{
				_IImageKitThumbEvents_EndLoadFileEventHandler(a, b, c, d);
			}
		}
		/// <summary>
		/// Eight arguments are relayed strictly by position; the delegate signature must keep this
		/// order for each value to reach the matching parameter.
		/// </summary>
		public void SelectFile(string a, string b, short c, short d, short e, short f, short g, short h)
		{
			_IImageKitThumbEvents_SelectFileEventHandler _IImageKitThumbEvents_SelectFileEventHandler = this.m_SelectFileDelegate;
			if (_IImageKitThumbEvents_SelectFileEventHandler != null)
			{
				_IImageKitThumbEvents_SelectFileEventHandler(a, b, c, d, e, f, g, h);
			}
		}
		/// <summary>
		/// Same eight-argument positional relay as SelectFile, forwarding to the
		/// mouse-move-on-thumb delegate.
		/// </summary>
		public void MouseMoveOnThumb(string a, string b, short c, short d, short e, short f, short g, short h)
		{
			_IImageKitThumbEvents_MouseMoveOnThumbEventHandler _IImageKitThumbEvents_MouseMoveOnThumbEventHandler = this.m_MouseMoveOnThumbDelegate;
			if (_IImageKitThumbEvents_MouseMoveOnThumbEventHandler != null)
			{
				_IImageKitThumbEvents_MouseMoveOnThumbEventHandler(a, b, c, d, e, f, g, h);
			}
		}
		/// <summary>
		/// Same eight-argument positional relay, forwarding to the show-thumb-image delegate.
		/// </summary>
		public void ShowThumbImage(string a, string b, short c, short d, short e, short f, short g, short h)
		{
			_IImageKitThumbEvents_ShowThumbImageEventHandler _IImageKitThumbEvents_ShowThumbImageEventHandler = this.m_ShowThumbImageDelegate;
			if (_IImageKitThumbEvents_ShowThumbImageEventHandler != null)
			{
				_IImageKitThumbEvents_ShowThumbImageEventHandler(a, b, c, d, e, f, g, h);
			}
		}
		/// <summary>
		/// Two string arguments passed through unchanged to the drop handler.
		/// </summary>
		public void DropFileInThumb(string a, string b)
		{
			_IImageKitThumbEvents_DropFileInThumbEventHandler _IImageKitThumbEvents_DropFileInThumbEventHandler = this.m_DropFileInThumbDelegate;
			if (_IImageKitThumbEvents_DropFileInThumbEventHandler != null)
			{
				_IImageKitThumbEvents_DropFileInThumbEventHandler(a, b);
			}
		}
		/// <summary>
		/// Internal, so only code in this assembly, such as the provider's add_ methods, creates
		/// sinks; every delegate starts null and the cookie at zero until the creating add_ fills
		/// in one delegate and the cookie.
		/// </summary>
		internal _IImageKitThumbEvents_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_ClickDelegate = null;
			this.m_DblClickDelegate = null;
			this.m_KeyDownDelegate = null;
			this.m_KeyPressDelegate = null;
			this.m_KeyUpDelegate = null;
			this.m_MouseDownDelegate = null;
			this.m_MouseMoveDelegate = null;
			this.m_MouseUpDelegate = null;
			this.m_StartLoadFileDelegate = null;
			this.m_EndLoadFileDelegate = null;
			this.m_SelectFileDelegate = null;
			this.m_MouseMoveOnThumbDelegate = null;
			this.m_ShowThumbImageDelegate = null;
			this.m_DropFileInThumbDelegate = null;
		}
	}
	internal sealed partial class _IImageKitThumbEvents_EventProvider: _IImageKitThumbEvents_Event, IDisposable
	{
		/// <summary>
		/// Container given to the constructor; it is queried for the connection point only lazily,
		/// inside Init.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One entry per active subscription of any event kind, in subscription order; null before
		/// the first add_ and again after the last sink has been removed.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// A null here means not connected: every add_ tests it to decide whether Init must run
		/// first, and the remove_ that takes out the last sink resets it to null.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Looks up the connection point for one event interface, identified by the GUID built from
		/// these sixteen bytes, and starts an empty sink list. It runs under the caller's lock and
		/// replaces any existing list, which is why add_ calls it only when no connection point is
		/// held.
		/// </summary>
		private void Init()
		{
			IConnectionPoint connectionPoint = null;
			Guid guid = new Guid(new byte[]
			{
				100,
				49,
				155,
				208,
				23,
				248,
				73,
				67,
				143,
				61,
				249,
				153,
				251,
				41,
				70,
				71
			});
			// The out value is copied into the field afterwards, so if FindConnectionPoint throws,
			// neither field changes and the add_ that called Init fails with it.
			this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
			this.m_ConnectionPoint = connectionPoint;
			this.m_aEventSinkHelpers = new ArrayList();
		}
		/// <summary>
		/// Subscribes one handler by giving it its own sink and its own COM connection. Adding the
		/// same handler twice creates two sinks, so it then runs twice per event and needs two
		/// removes to stop.
		/// </summary>
		public void add_Click(_IImageKitThumbEvents_ClickEventHandler handler)
		{
			// Locks on the provider instance, so adds and removes from different threads run one
			// at a time and Init cannot run twice at once.
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				// Advise registers the new sink with the COM source; if it throws, the sink never
				// receives the handler and is not listed, so nothing is left behind to unadvise.
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_ClickDelegate = handler;
				// Listing the sink is what lets remove_Click find it later by comparing delegates
				// and recover its cookie.
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first sink whose click delegate equals the handler. Delegate equality
		/// compares target and method, so a different delegate instance wrapping the same method on
		/// the same object still matches. A handler that was never added, or a call made while
		/// nothing is subscribed, changes nothing.
		/// </summary>
		public void remove_Click(_IImageKitThumbEvents_ClickEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				// Null before any add_ and after the last remove_, which turns the whole call into
				// a no-op in those states.
				if (this.m_aEventSinkHelpers != null)
				{
					// Count is captured before RemoveAt, so the test count <= 1 further down means
					// the sink just removed was the only entry in the list.
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					// With an empty list the loop body is skipped entirely.
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							// Sinks created for other events hold a null click delegate and fail
							// the first test, so they are passed over.
							if (_IImageKitThumbEvents_SinkHelper.m_ClickDelegate != null && _IImageKitThumbEvents_SinkHelper.m_ClickDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								// Unadvise uses the cookie stored at add time to stop the COM
								// source from calling this sink.
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								// The list holds sinks of every event kind, so this counts all
								// subscriptions, not just clicks. Example: with a click sink and a
								// mouse-down sink, count is 2 and the connection point stays; with
								// only one sink, count is 1, so the connection point is released,
								// both fields reset to null, and the next add_ of any kind runs
								// Init again.
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								// Stops after the first match, so each call removes at most one
								// subscription even if the handler was added several times.
								break;
							}
							// Advances the index; once it reaches the captured count every sink
							// has been checked without a match and the method returns.
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription path as add_Click, storing the handler in the double-click slot of a
		/// new sink.
		/// </summary>
		public void add_DblClick(_IImageKitThumbEvents_DblClickEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					// Init runs only when no connection point is held, which is the state before
					// the first add and after the last remove.
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_DblClickDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Mirror of remove_Click that matches on the double-click delegate; the release of the
		/// connection point still depends on the total number of sinks of all kinds.
		/// </summary>
		public void remove_DblClick(_IImageKitThumbEvents_DblClickEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_DblClickDelegate != null && _IImageKitThumbEvents_SinkHelper.m_DblClickDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Each key-down subscription costs one Advise call and one separate connection on the COM
		/// side.
		/// </summary>
		public void add_KeyDown(_IImageKitThumbEvents_KeyDownEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_KeyDownDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Finds the first sink with an equal key-down delegate; the cast assumes every list entry
		/// is a sink helper, which the add_ methods here keep true.
		/// </summary>
		public void remove_KeyDown(_IImageKitThumbEvents_KeyDownEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_KeyDownDelegate != null && _IImageKitThumbEvents_SinkHelper.m_KeyDownDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same lazy Init, Advise and list-append sequence, filling the key-press slot of the new
		/// sink.
		/// </summary>
		public void add_KeyPress(_IImageKitThumbEvents_KeyPressEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_KeyPressDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes at most one key-press subscription; a missing handler leaves the list and
		/// connection untouched.
		/// </summary>
		public void remove_KeyPress(_IImageKitThumbEvents_KeyPressEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_KeyPressDelegate != null && _IImageKitThumbEvents_SinkHelper.m_KeyPressDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Key-up subscription; like every add_, it fails before touching the list if Init or
		/// Advise throws.
		/// </summary>
		public void add_KeyUp(_IImageKitThumbEvents_KeyUpEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_KeyUpDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same first-match removal, keyed on the key-up delegate, with release of the connection
		/// point when the removed sink was the last of any kind.
		/// </summary>
		public void remove_KeyUp(_IImageKitThumbEvents_KeyUpEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_KeyUpDelegate != null && _IImageKitThumbEvents_SinkHelper.m_KeyUpDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Mouse-down subscription through a new, single-purpose sink.
		/// </summary>
		public void add_MouseDown(_IImageKitThumbEvents_MouseDownEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_MouseDownDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches on the mouse-down delegate; sinks created for other events never match because
		/// their mouse-down field is null.
		/// </summary>
		public void remove_MouseDown(_IImageKitThumbEvents_MouseDownEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_MouseDownDelegate != null && _IImageKitThumbEvents_SinkHelper.m_MouseDownDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Mouse-move subscription; each handler added gets its own sink, so handler count and
		/// connection count stay equal.
		/// </summary>
		public void add_MouseMove(_IImageKitThumbEvents_MouseMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_MouseMoveDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first sink whose mouse-move delegate equals the handler, then unadvises it
		/// by its cookie.
		/// </summary>
		public void remove_MouseMove(_IImageKitThumbEvents_MouseMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_MouseMoveDelegate != null && _IImageKitThumbEvents_SinkHelper.m_MouseMoveDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Mouse-up subscription following the same locked add sequence.
		/// </summary>
		public void add_MouseUp(_IImageKitThumbEvents_MouseUpEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_MouseUpDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Mouse-up removal; the captured count decides whether the shared connection point is
		/// released afterwards.
		/// </summary>
		public void remove_MouseUp(_IImageKitThumbEvents_MouseUpEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_MouseUpDelegate != null && _IImageKitThumbEvents_SinkHelper.m_MouseUpDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Start-of-load subscription through a new sink.
		/// </summary>
		public void add_StartLoadFile(_IImageKitThumbEvents_StartLoadFileEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_StartLoadFileDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one start-of-load subscription; duplicates of the same handler need one call
		/// each.
		/// </summary>
		public void remove_StartLoadFile(_IImageKitThumbEvents_StartLoadFileEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_StartLoadFileDelegate != null && _IImageKitThumbEvents_SinkHelper.m_StartLoadFileDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// End-of-load subscription following the same locked add sequence.
		/// </summary>
		public void add_EndLoadFile(_IImageKitThumbEvents_EndLoadFileEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_EndLoadFileDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// End-of-load removal, matching by delegate equality rather than by reference.
		/// </summary>
		public void remove_EndLoadFile(_IImageKitThumbEvents_EndLoadFileEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_EndLoadFileDelegate != null && _IImageKitThumbEvents_SinkHelper.m_EndLoadFileDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Select-file subscription; the handler lands in the select-file slot of a fresh sink.
		/// </summary>
		public void add_SelectFile(_IImageKitThumbEvents_SelectFileEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_SelectFileDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Select-file removal; when the list held only this sink, the connection point is released
		/// and the list reset to null.
		/// </summary>
		public void remove_SelectFile(_IImageKitThumbEvents_SelectFileEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_SelectFileDelegate != null && _IImageKitThumbEvents_SinkHelper.m_SelectFileDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Mouse-move-on-thumb subscription following the same locked add sequence.
		/// </summary>
		public void add_MouseMoveOnThumb(_IImageKitThumbEvents_MouseMoveOnThumbEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_MouseMoveOnThumbDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first sink holding an equal mouse-move-on-thumb delegate.
		/// </summary>
		public void remove_MouseMoveOnThumb(_IImageKitThumbEvents_MouseMoveOnThumbEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_MouseMoveOnThumbDelegate != null && _IImageKitThumbEvents_SinkHelper.m_MouseMoveOnThumbDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Show-thumb-image subscription through a new sink and Advise call.
		/// </summary>
		public void add_ShowThumbImage(_IImageKitThumbEvents_ShowThumbImageEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_ShowThumbImageDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Show-thumb-image removal; a call while nothing is subscribed finds a null list and does
		/// nothing.
		/// </summary>
		public void remove_ShowThumbImage(_IImageKitThumbEvents_ShowThumbImageEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_ShowThumbImageDelegate != null && _IImageKitThumbEvents_SinkHelper.m_ShowThumbImageDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Drop-file subscription, the last of the add_ methods, following the same locked
		/// sequence.
		/// </summary>
		public void add_DropFileInThumb(_IImageKitThumbEvents_DropFileInThumbEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = new _IImageKitThumbEvents_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_IImageKitThumbEvents_SinkHelper, out dwCookie);
				_IImageKitThumbEvents_SinkHelper.m_dwCookie = dwCookie;
				_IImageKitThumbEvents_SinkHelper.m_DropFileInThumbDelegate = handler;
				this.m_aEventSinkHelpers.Add(_IImageKitThumbEvents_SinkHelper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Drop-file removal; like every remove_, it holds the provider lock for the whole search,
		/// unadvise and possible release.
		/// </summary>
		public void remove_DropFileInThumb(_IImageKitThumbEvents_DropFileInThumbEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					int num = 0;
					if (num < count)
					{
						while (true)
						{
							_IImageKitThumbEvents_SinkHelper _IImageKitThumbEvents_SinkHelper = (_IImageKitThumbEvents_SinkHelper)this.m_aEventSinkHelpers[num];
							if (_IImageKitThumbEvents_SinkHelper.m_DropFileInThumbDelegate != null && _IImageKitThumbEvents_SinkHelper.m_DropFileInThumbDelegate.Equals(handler))
							{
								this.m_aEventSinkHelpers.RemoveAt(num);
								this.m_ConnectionPoint.Unadvise(_IImageKitThumbEvents_SinkHelper.m_dwCookie);
								if (count <= 1)
								{
									Marshal.ReleaseComObject(this.m_ConnectionPoint);
									this.m_ConnectionPoint = null;
									this.m_aEventSinkHelpers = null;
								}
								break;
							}
							if (++num >= count)
								break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Casts the container to IConnectionPointContainer, which throws InvalidCastException if
		/// the object does not support that interface; no other COM call happens until the first
		/// add_.
		/// </summary>
		public _IImageKitThumbEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (IConnectionPointContainer)container;
		}
		public void Dispose()
		{
			// GetMethod finds the protected Finalize declared on object, hence the NonPublic and
			// Instance flags, and invokes it on this instance with no arguments.
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance).Invoke(this, null);
			// Tells the runtime not to run a finalizer for this object later.
			GC.SuppressFinalize(this);
		}
	}
}
