/*
 * Connects .NET handlers to a COM object's outgoing event interface. The constructor keeps the
 * source object as an IConnectionPointContainer. The first add_ call for any event runs Init,
 * which looks up one connection point and creates a helper list shared by all events. Each add_
 * method advises a new _IImageKitEvents_SinkHelper that holds the handler in that event's delegate
 * field, along with the cookie that Advise returns. Each remove_ method unadvises the first helper
 * whose field for its event equals the handler, and releases the connection point once the last
 * helper of any event is gone, so a later add_ starts again through Init. Every add_ and remove_
 * call locks on the provider instance.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Threading;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace IMAGEKIT7Lib
{
	internal sealed partial class _IImageKitEvents_EventProvider : _IImageKitEvents_Event, IDisposable
	{
		/// <summary>
		/// The event source, cast once in the constructor. Only Init uses it, and Init runs
		/// whenever m_ConnectionPoint is null: on the first subscription and again after the last
		/// removal.
		/// </summary>
		IConnectionPointContainer m_ConnectionPointContainer;
	
		/// <summary>
		/// One sink helper for each successful add_ call, across all events. It is null before the
		/// first subscription and after the last removal, and the remove_ methods test it for null
		/// before searching.
		/// </summary>
		ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// A null value means there is no live subscription. Every add_ method checks it to decide
		/// whether to call Init, and the remove_ methods set it back to null after releasing it
		/// when the list empties.
		/// </summary>
		IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Sets up both subscription fields together: it finds the outgoing connection point and
		/// starts an empty helper list. It is called only under the lock and only while
		/// m_ConnectionPoint is null. That keeps a live list from being replaced, except when a
		/// failed Advise left an empty one behind.
		/// </summary>
		void Init()
		{
			IConnectionPoint pcp = null;
			// The outgoing interface id is built from a 16-byte array with Guid's byte-array
			// constructor. The array must stay exactly 16 bytes long.
			Guid g = new Guid(new Byte [] { 
				0x6b, 0xda, 0xd0, 0xab, 0xe6, 0x7b, 0x6d, 0x43, 0x81, 
				0x85, 0xd2, 0x5f, 0x8e, 0xbd, 0x48, 0x98});
			// FindConnectionPoint takes the id by reference. A failing HRESULT comes back through
			// COM interop as an exception, which passes out of the calling add_ method while its
			// finally releases the lock. m_ConnectionPoint then stays null, so the next add_ tries
			// Init again.
			m_ConnectionPointContainer.FindConnectionPoint(ref g, out pcp);
			m_ConnectionPoint = (IConnectionPoint)pcp;
			// A fresh list is created on each Init, because the last removal sets the previous
			// list to null along with the connection point.
			m_aEventSinkHelpers = new ArrayList();
		}
	
		/// <summary>
		/// Subscribes an EndPopUpMenu handler by giving the COM source a helper of its own. Adding
		/// the same handler twice therefore advises two separate helpers, each with its own cookie.
		/// </summary>
		public void add_EndPopUpMenu(_IImageKitEvents_EndPopUpMenuEventHandler handler)
		{
			// The lock is taken on the provider object itself. The finally below releases it even
			// when Init or Advise throws, so a failed subscription does not leave the lock held.
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					// Runs only when nothing is subscribed. It sets m_ConnectionPoint and
					// m_aEventSinkHelpers before Advise and Add use them below.
					Init();
				}
				// Each subscription gets its own helper with only one delegate field set. The
				// remove_ methods rely on the other fields staying null so that they skip this
				// helper.
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				// Advise registers the helper with the source and returns a cookie for this one
				// connection. If it throws, the helper is never added to the list. After a fresh
				// Init, the connection point and the empty list stay in place for the next add_.
				m_ConnectionPoint.Advise(helper, out cookie);
				// Unadvise accepts only the cookie, so the helper keeps it for remove_EndPopUpMenu
				// to read back later.
				helper.m_dwCookie = cookie;
				helper.m_EndPopUpMenuDelegate = handler;
				// The list holds a managed reference to the helper and is the only place the
				// remove_ methods search for it.
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes the first helper whose EndPopUpMenu delegate equals the handler. If the
		/// handler was never added, or nothing is subscribed, the method does nothing.
		/// </summary>
		public void remove_EndPopUpMenu(_IImageKitEvents_EndPopUpMenuEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				// A null list means no subscription exists, either because no add_ has run or
				// because the last one was removed.
				if (m_aEventSinkHelpers != null)
				{
					// The size is read before RemoveAt, so after a match it still counts the
					// removed helper. The test below uses that earlier size to see whether this
					// was the last helper.
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						// Delegate Equals compares target and method, so a new delegate built from
						// the same method on the same object still matches. Helpers created for
						// other events have a null EndPopUpMenu field and are skipped.
						if (helper.m_EndPopUpMenuDelegate != null && helper.m_EndPopUpMenuDelegate.Equals(handler))
						{
							// The entry leaves the list first. Its cookie then goes to Unadvise so
							// the source stops calling this helper.
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							// Example: with one Click helper and this helper subscribed, count is
							// 2 and the connection point stays. Removing the Click helper later
							// sees count 1 and releases it. Because the list is shared, any
							// remaining subscriber of any event keeps the connection alive.
							if (count == 1)
							{
								// ReleaseComObject drops the wrapper's reference to the connection
								// point. Nulling both fields afterwards makes the next add_ run
								// Init again.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Only the first match is removed. Stopping here also keeps the index
							// from running past the shortened list.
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
		/// Subscribes an EditToolBar handler the same way. The new helper carries it in
		/// m_EditToolBarDelegate, and its other delegate fields stay unset.
		/// </summary>
		public void add_EditToolBar(_IImageKitEvents_EditToolBarEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				// Advise runs before the delegate is stored, and the helper joins the list only
				// after both succeed.
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_EditToolBarDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one EditToolBar subscription. A handler added twice needs two calls, one per
		/// helper and cookie.
		/// </summary>
		public void remove_EditToolBar(_IImageKitEvents_EditToolBarEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_EditToolBarDelegate != null && helper.m_EditToolBarDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							// Example: three helpers of different events, with this one matching
							// at index 1. Count is 3, so only this cookie is unadvised and the
							// connection point stays for the other two.
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a PanWindow handler through a new helper advised on the shared connection
		/// point, creating that connection point first if it is null.
		/// </summary>
		public void add_PanWindow(_IImageKitEvents_PanWindowEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_PanWindowDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first helper whose m_PanWindowDelegate equals the handler. Helpers for other
		/// events stay registered with the source.
		/// </summary>
		public void remove_PanWindow(_IImageKitEvents_PanWindowEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_PanWindowDelegate != null && helper.m_PanWindowDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a ClickOnPanWindow handler. Under the lock, Init, Advise and the list insert
		/// happen as one step relative to any other add_ or remove_ call.
		/// </summary>
		public void add_ClickOnPanWindow(_IImageKitEvents_ClickOnPanWindowEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ClickOnPanWindowDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a ClickOnPanWindow subscription. The loop bound comes from the size read on
		/// entry, which is safe because the loop exits right after its only RemoveAt.
		/// </summary>
		public void remove_ClickOnPanWindow(_IImageKitEvents_ClickOnPanWindowEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_ClickOnPanWindowDelegate != null && helper.m_ClickOnPanWindowDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MagnifierMouseDown handler. The cookie Advise returns is stored on the
		/// helper before the helper is listed.
		/// </summary>
		public void add_MagnifierMouseDown(_IImageKitEvents_MagnifierMouseDownEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MagnifierMouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MagnifierMouseDown subscription. If the helper was the only one in the list,
		/// the connection point is released as well.
		/// </summary>
		public void remove_MagnifierMouseDown(_IImageKitEvents_MagnifierMouseDownEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MagnifierMouseDownDelegate != null && helper.m_MagnifierMouseDownDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MagnifierMouseMove handler through its own helper, so it can be removed
		/// without touching subscriptions of the other events.
		/// </summary>
		public void add_MagnifierMouseMove(_IImageKitEvents_MagnifierMouseMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MagnifierMouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first MagnifierMouseMove helper whose delegate equals the handler,
		/// unadvising it by the cookie stored when it was added.
		/// </summary>
		public void remove_MagnifierMouseMove(_IImageKitEvents_MagnifierMouseMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MagnifierMouseMoveDelegate != null && helper.m_MagnifierMouseMoveDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MagnifierMouseUp handler. When this is the first subscription of any event,
		/// Init runs first and supplies the connection point used by Advise.
		/// </summary>
		public void add_MagnifierMouseUp(_IImageKitEvents_MagnifierMouseUpEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MagnifierMouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MagnifierMouseUp subscription. If none matches, the list and the connection
		/// point are left unchanged.
		/// </summary>
		public void remove_MagnifierMouseUp(_IImageKitEvents_MagnifierMouseUpEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MagnifierMouseUpDelegate != null && helper.m_MagnifierMouseUpDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a StartVectorToRaster handler. The helper exposes only this event's delegate,
		/// in m_StartVectorToRasterDelegate.
		/// </summary>
		public void add_StartVectorToRaster(_IImageKitEvents_StartVectorToRasterEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StartVectorToRasterDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a StartVectorToRaster subscription under the same lock that add_ methods take,
		/// so a removal cannot run in the middle of an add.
		/// </summary>
		public void remove_StartVectorToRaster(_IImageKitEvents_StartVectorToRasterEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_StartVectorToRasterDelegate != null && helper.m_StartVectorToRasterDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes an EndVectorToRaster handler with a newly advised helper and a cookie kept on
		/// that helper.
		/// </summary>
		public void add_EndVectorToRaster(_IImageKitEvents_EndVectorToRasterEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_EndVectorToRasterDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes an EndVectorToRaster subscription. Its helper is found by delegate equality, not
		/// by reference identity of the handler.
		/// </summary>
		public void remove_EndVectorToRaster(_IImageKitEvents_EndVectorToRasterEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_EndVectorToRasterDelegate != null && helper.m_EndVectorToRasterDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a Click handler. Several Click handlers get several helpers, and each holds
		/// its own connection to the source.
		/// </summary>
		public void add_Click(_IImageKitEvents_ClickEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ClickDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one Click helper. Example: with two Click handlers A and B added in that order,
		/// removing B scans index 0 (A, not equal) and then index 1 (B), removes it, and keeps the
		/// connection because count was 2.
		/// </summary>
		public void remove_Click(_IImageKitEvents_ClickEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a DblClick handler. A null connection point here means Init runs and creates
		/// the shared list before the helper is added.
		/// </summary>
		public void add_DblClick(_IImageKitEvents_DblClickEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_DblClickDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a DblClick subscription. A helper set up for a different event never matches,
		/// because its m_DblClickDelegate is null.
		/// </summary>
		public void remove_DblClick(_IImageKitEvents_DblClickEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a KeyDown handler through its own helper, stored in m_KeyDownDelegate and
		/// tracked by its cookie.
		/// </summary>
		public void add_KeyDown(_IImageKitEvents_KeyDownEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_KeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first matching KeyDown helper. Later duplicates of the same handler stay
		/// subscribed until they are removed by further calls.
		/// </summary>
		public void remove_KeyDown(_IImageKitEvents_KeyDownEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a KeyPress handler. If Advise fails, the exception leaves through the finally
		/// and no helper is recorded.
		/// </summary>
		public void add_KeyPress(_IImageKitEvents_KeyPressEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_KeyPressDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a KeyPress subscription. After the last helper of any event is removed, both the
		/// list and the connection point become null.
		/// </summary>
		public void remove_KeyPress(_IImageKitEvents_KeyPressEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a KeyUp handler, lazily creating the connection point on the first
		/// subscription.
		/// </summary>
		public void add_KeyUp(_IImageKitEvents_KeyUpEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_KeyUpDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a KeyUp subscription, unadvising the matched helper with its own cookie so other
		/// connections stay active.
		/// </summary>
		public void remove_KeyUp(_IImageKitEvents_KeyUpEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseDown handler. The stored cookie ties this helper to its entry in the
		/// source's list of sinks.
		/// </summary>
		public void add_MouseDown(_IImageKitEvents_MouseDownEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseDown subscription. Calling it again with the same handler after its only
		/// helper is gone finds nothing and does nothing.
		/// </summary>
		public void remove_MouseDown(_IImageKitEvents_MouseDownEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseMove handler. The new helper's m_MouseMoveDelegate is the only field
		/// the matching remove_ method inspects.
		/// </summary>
		public void add_MouseMove(_IImageKitEvents_MouseMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseMove subscription. Example: as the sole subscriber, count is 1, so after
		/// Unadvise the connection point is released and both fields are nulled.
		/// </summary>
		public void remove_MouseMove(_IImageKitEvents_MouseMoveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseUp handler through a new helper advised under the provider lock.
		/// </summary>
		public void add_MouseUp(_IImageKitEvents_MouseUpEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseUp subscription. The search runs from the front, so the earliest matching
		/// helper is the one removed.
		/// </summary>
		public void remove_MouseUp(_IImageKitEvents_MouseUpEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a StartDispImage handler, calling Init first if no connection point is
		/// currently held.
		/// </summary>
		public void add_StartDispImage(_IImageKitEvents_StartDispImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StartDispImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a StartDispImage subscription. Helpers of other events keep their place in the
		/// list and their connections to the source.
		/// </summary>
		public void remove_StartDispImage(_IImageKitEvents_StartDispImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_StartDispImageDelegate != null && helper.m_StartDispImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes an EndDispImage handler. The list entry is added only after Advise has
		/// returned a cookie.
		/// </summary>
		public void add_EndDispImage(_IImageKitEvents_EndDispImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_EndDispImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes an EndDispImage subscription. The match uses Equals on the stored delegate,
		/// after a null check that filters out helpers of other events.
		/// </summary>
		public void remove_EndDispImage(_IImageKitEvents_EndDispImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_EndDispImageDelegate != null && helper.m_EndDispImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a GetDragDropFileName handler with a helper whose only set delegate is
		/// m_GetDragDropFileNameDelegate.
		/// </summary>
		public void add_GetDragDropFileName(_IImageKitEvents_GetDragDropFileNameEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_GetDragDropFileNameDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a GetDragDropFileName subscription and releases the connection point if this
		/// helper was the last one listed.
		/// </summary>
		public void remove_GetDragDropFileName(_IImageKitEvents_GetDragDropFileNameEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_GetDragDropFileNameDelegate != null && helper.m_GetDragDropFileNameDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a ScrollDispImage handler. Each call advises once, so the source gets one new
		/// sink per call.
		/// </summary>
		public void add_ScrollDispImage(_IImageKitEvents_ScrollDispImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ScrollDispImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a ScrollDispImage subscription, one helper per call, ending the search at the
		/// first match.
		/// </summary>
		public void remove_ScrollDispImage(_IImageKitEvents_ScrollDispImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_ScrollDispImageDelegate != null && helper.m_ScrollDispImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseWheelUpImage handler through a newly advised helper that keeps its
		/// cookie.
		/// </summary>
		public void add_MouseWheelUpImage(_IImageKitEvents_MouseWheelUpImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseWheelUpImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseWheelUpImage subscription. Because the earlier size is compared with 1,
		/// release happens exactly when the list becomes empty.
		/// </summary>
		public void remove_MouseWheelUpImage(_IImageKitEvents_MouseWheelUpImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseWheelUpImageDelegate != null && helper.m_MouseWheelUpImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseWheelDownImage handler, creating the shared connection point first
		/// when it is null.
		/// </summary>
		public void add_MouseWheelDownImage(_IImageKitEvents_MouseWheelDownImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseWheelDownImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseWheelDownImage subscription. If the list is null, the method returns
		/// without touching the connection point.
		/// </summary>
		public void remove_MouseWheelDownImage(_IImageKitEvents_MouseWheelDownImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseWheelDownImageDelegate != null && helper.m_MouseWheelDownImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseDownSelectLayerImage handler with its own helper and cookie.
		/// </summary>
		public void add_MouseDownSelectLayerImage(_IImageKitEvents_MouseDownSelectLayerImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseDownSelectLayerImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseDownSelectLayerImage subscription by delegate equality, unadvising only
		/// the helper that matched.
		/// </summary>
		public void remove_MouseDownSelectLayerImage(_IImageKitEvents_MouseDownSelectLayerImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseDownSelectLayerImageDelegate != null && helper.m_MouseDownSelectLayerImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseUpSelectLayerImage handler. The lock keeps this from interleaving with
		/// Init or release done by another call.
		/// </summary>
		public void add_MouseUpSelectLayerImage(_IImageKitEvents_MouseUpSelectLayerImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseUpSelectLayerImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseUpSelectLayerImage subscription. Example: with one helper of this event
		/// and two of others, count is 3 and the connection stays open.
		/// </summary>
		public void remove_MouseUpSelectLayerImage(_IImageKitEvents_MouseUpSelectLayerImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseUpSelectLayerImageDelegate != null && helper.m_MouseUpSelectLayerImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseDownImage handler by advising a helper whose m_MouseDownImageDelegate
		/// holds it.
		/// </summary>
		public void add_MouseDownImage(_IImageKitEvents_MouseDownImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseDownImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseDownImage subscription, leaving any other helpers that carry the same
		/// handler for other events untouched.
		/// </summary>
		public void remove_MouseDownImage(_IImageKitEvents_MouseDownImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseDownImageDelegate != null && helper.m_MouseDownImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseUpImage handler. The helper's cookie is set before the helper becomes
		/// visible in the list.
		/// </summary>
		public void add_MouseUpImage(_IImageKitEvents_MouseUpImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseUpImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseUpImage subscription and, when it was the last helper, releases and
		/// clears the connection point.
		/// </summary>
		public void remove_MouseUpImage(_IImageKitEvents_MouseUpImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseUpImageDelegate != null && helper.m_MouseUpImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a MouseMoveImage handler, running Init only when no connection point is held.
		/// </summary>
		public void add_MouseMoveImage(_IImageKitEvents_MouseMoveImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_MouseMoveImageDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a MouseMoveImage subscription. Only the first equal helper is unadvised per
		/// call.
		/// </summary>
		public void remove_MouseMoveImage(_IImageKitEvents_MouseMoveImageEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_MouseMoveImageDelegate != null && helper.m_MouseMoveImageDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a Progress handler with a helper advised on the shared connection point.
		/// </summary>
		public void add_Progress(_IImageKitEvents_ProgressEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ProgressDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a Progress subscription. A handler that was never added leaves every field
		/// unchanged.
		/// </summary>
		public void remove_Progress(_IImageKitEvents_ProgressEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_ProgressDelegate != null && helper.m_ProgressDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a StartLoad handler through a new helper and records it in the shared list.
		/// </summary>
		public void add_StartLoad(_IImageKitEvents_StartLoadEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StartLoadDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a StartLoad subscription by matching m_StartLoadDelegate and unadvising with the
		/// helper's cookie.
		/// </summary>
		public void remove_StartLoad(_IImageKitEvents_StartLoadEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_StartLoadDelegate != null && helper.m_StartLoadDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes an EndLoad handler. After a removal has emptied the list, this call runs Init
		/// again and obtains a new connection point.
		/// </summary>
		public void add_EndLoad(_IImageKitEvents_EndLoadEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_EndLoadDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes an EndLoad subscription. The release branch runs only when the list held this
		/// one helper on entry.
		/// </summary>
		public void remove_EndLoad(_IImageKitEvents_EndLoadEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_EndLoadDelegate != null && helper.m_EndLoadDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a StartSave handler with its own advised helper.
		/// </summary>
		public void add_StartSave(_IImageKitEvents_StartSaveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StartSaveDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a StartSave subscription, with the same first-match and last-helper release
		/// rules as the other remove_ methods.
		/// </summary>
		public void remove_StartSave(_IImageKitEvents_StartSaveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_StartSaveDelegate != null && helper.m_StartSaveDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes an EndSave handler, storing it in m_EndSaveDelegate on a freshly advised
		/// helper.
		/// </summary>
		public void add_EndSave(_IImageKitEvents_EndSaveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_EndSaveDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes an EndSave subscription. Helpers whose m_EndSaveDelegate is null are skipped
		/// without an Equals call.
		/// </summary>
		public void remove_EndSave(_IImageKitEvents_EndSaveEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_EndSaveDelegate != null && helper.m_EndSaveDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a BeforeScan handler through a new helper and cookie.
		/// </summary>
		public void add_BeforeScan(_IImageKitEvents_BeforeScanEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_BeforeScanDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a BeforeScan subscription. Example: if BeforeScan and AfterScan each have one
		/// helper, removing BeforeScan sees count 2 and keeps the connection.
		/// </summary>
		public void remove_BeforeScan(_IImageKitEvents_BeforeScanEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_BeforeScanDelegate != null && helper.m_BeforeScanDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a Scanning handler, initialising the connection point lazily under the lock.
		/// </summary>
		public void add_Scanning(_IImageKitEvents_ScanningEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_ScanningDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a Scanning subscription and unadvises only the matched helper.
		/// </summary>
		public void remove_Scanning(_IImageKitEvents_ScanningEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_ScanningDelegate != null && helper.m_ScanningDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes an AfterScan handler with a newly advised helper.
		/// </summary>
		public void add_AfterScan(_IImageKitEvents_AfterScanEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_AfterScanDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes an AfterScan subscription. Continuing the BeforeScan example, this later call
		/// sees count 1 and releases the connection point.
		/// </summary>
		public void remove_AfterScan(_IImageKitEvents_AfterScanEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_AfterScanDelegate != null && helper.m_AfterScanDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a StartRasterToVector handler through its own helper, stored in
		/// m_StartRasterToVectorDelegate.
		/// </summary>
		public void add_StartRasterToVector(_IImageKitEvents_StartRasterToVectorEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StartRasterToVectorDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a StartRasterToVector subscription by delegate equality on that field alone.
		/// </summary>
		public void remove_StartRasterToVector(_IImageKitEvents_StartRasterToVectorEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_StartRasterToVectorDelegate != null && helper.m_StartRasterToVectorDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes an EndRasterToVector handler, running Init first when nothing is currently
		/// subscribed.
		/// </summary>
		public void add_EndRasterToVector(_IImageKitEvents_EndRasterToVectorEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_EndRasterToVectorDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes an EndRasterToVector subscription, releasing the connection point if the list
		/// held only this helper.
		/// </summary>
		public void remove_EndRasterToVector(_IImageKitEvents_EndRasterToVectorEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_EndRasterToVectorDelegate != null && helper.m_EndRasterToVectorDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a SelEditFunc handler with a new helper advised under the provider lock.
		/// </summary>
		public void add_SelEditFunc(_IImageKitEvents_SelEditFuncEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SelEditFuncDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a SelEditFunc subscription. The earliest matching helper in the list is the one
		/// unadvised.
		/// </summary>
		public void remove_SelEditFunc(_IImageKitEvents_SelEditFuncEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_SelEditFuncDelegate != null && helper.m_SelEditFuncDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a SelEditObj handler through its own helper and cookie.
		/// </summary>
		public void add_SelEditObj(_IImageKitEvents_SelEditObjEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_SelEditObjDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a SelEditObj subscription. It does nothing when the list is null or holds no
		/// equal SelEditObj delegate.
		/// </summary>
		public void remove_SelEditObj(_IImageKitEvents_SelEditObjEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_SelEditObjDelegate != null && helper.m_SelEditObjDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Subscribes a StartPopUpMenu handler. Each call adds one helper to the shared list.
		/// </summary>
		public void add_StartPopUpMenu(_IImageKitEvents_StartPopUpMenuEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				_IImageKitEvents_SinkHelper helper = new _IImageKitEvents_SinkHelper();
				int cookie;
				m_ConnectionPoint.Advise(helper, out cookie);
				helper.m_dwCookie = cookie;
				helper.m_StartPopUpMenuDelegate = handler;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes a StartPopUpMenu subscription and, as in every remove_ method, clears both
		/// fields once the final helper is gone.
		/// </summary>
		public void remove_StartPopUpMenu(_IImageKitEvents_StartPopUpMenuEventHandler handler)
		{
			Monitor.Enter(this);
			try 
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index=0;index<count;index++)
					{
						_IImageKitEvents_SinkHelper helper = (_IImageKitEvents_SinkHelper)m_aEventSinkHelpers[index];
						if (helper.m_StartPopUpMenuDelegate != null && helper.m_StartPopUpMenuDelegate.Equals(handler))
						{
							m_aEventSinkHelpers.RemoveAt(index);
							m_ConnectionPoint.Unadvise(helper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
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
		/// Only stores the source; no connection point is requested until the first add_. If the
		/// object does not implement IConnectionPointContainer, the cast throws
		/// InvalidCastException here.
		/// </summary>
		public _IImageKitEvents_EventProvider(Object container)
		{
			m_ConnectionPointContainer = (IConnectionPointContainer)container;
		}
		
		/// <summary>
		/// Ends the provider's lifetime explicitly instead of waiting for the garbage collector.
		/// </summary>
		public void Dispose()
		{
			// Invoking Object.Finalize through reflection dispatches to the most derived override,
			// so the instance's own finalization runs at this point.
			typeof(Object).GetMethod("Finalize", BindingFlags.NonPublic | BindingFlags.Instance).Invoke(this, null);
			// Stops the garbage collector from running the finalizer a second time after the
			// explicit run above.
			GC.SuppressFinalize(this);
		}
	}
}
