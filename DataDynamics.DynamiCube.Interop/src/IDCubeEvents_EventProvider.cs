/*
 * Subscribes .NET handlers to a COM object's outgoing event interface through the standard
 * connection-point mechanism. The constructor keeps the object's connection-point container. The
 * first add_ call for any event looks up the connection point. Each add_ call then advises a fresh
 * sink helper that carries one delegate and the cookie COM returned, and records it in a shared
 * list. Each remove_ call unadvises the first matching helper and releases the connection point
 * once the list would be empty. Dispose or the finalizer unadvises whatever is left, and every
 * path mutates the shared state under a lock on the instance.
 */
using System;
using System.Runtime.InteropServices;
using System.Security;
using System.Collections;
using DataDynamics.DynamiCube.Interop;

#pragma warning disable 1591

namespace DataDynamics.DynamiCube.Interop
{
	/// <summary>
	///   Event provider for COM callable Runtime Callable Wrapper.
	/// </summary>
	[SuppressUnmanagedCodeSecurity]
	internal sealed partial class IDCubeEvents_EventProvider : IDCubeEvents_Event, IDisposable
	{
		/// <summary>
		/// Connection-point container taken from the wrapped COM object in the constructor and
		/// never cleared, so Init can look the connection point up again after it has been
		/// released.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// One entry per successful add_ call across all event kinds, each an
		/// IDCubeEvents_SinkHelper holding one delegate and its cookie; null before the first add_
		/// and again after the last remove_ or Cleanup.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Connection point for the event interface; null means "not connected", which add_ methods
		/// use to trigger Init and Cleanup uses to return early.
		/// </summary>
		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Lazily connects: callers invoke it only under the instance lock and only when
		/// m_ConnectionPoint is null, and it resets the sink list at the same time so the two
		/// fields become non-null together.
		/// </summary>
		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint tmpConnectionPoint = null;
			// The 16 bytes are the interface id of the outgoing event interface; the container is
			// asked for the connection point matching exactly this id.
			Guid tmpGuid = new Guid(new byte[] {0x43, 0xf7, 0x63, 0x6d, 0x88, 0x36, 0x00, 0x30, 0x9C, 0x0F, 0x00, 0xA0, 0xC9, 0x0F, 0x29, 0xFC});

			// If the container has no connection point for this id, the call fails before either
			// field is assigned, so the provider stays unconnected and the add_ call that
			// triggered Init does not register anything.
			m_ConnectionPointContainer.FindConnectionPoint(ref tmpGuid, out tmpConnectionPoint);

			// Assigned only after the lookup returns, so a failed lookup leaves m_ConnectionPoint
			// null and the next add_ retries Init.
			m_ConnectionPoint = tmpConnectionPoint;
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// Every add_ method follows this shape and differs only in which delegate field of the new
		/// sink helper it fills; the COM side calls back into that helper, which dispatches to the
		/// stored delegate.
		/// </summary>
		public void add_SelChange(IDCubeEvents_SelChangeEventHandler handler)
		{
			// One monitor guards both the list and the connection point for all add_, remove_ and
			// Cleanup calls, so concurrent subscriptions to different events cannot interleave an
			// Init with a release.
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				// A separate sink is advised for every handler, even the same handler added twice,
				// so each subscription owns its own COM connection and cookie.
				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				// Advise hands the sink to the COM object and returns the cookie needed later to
				// Unadvise; if it fails, nothing is added to the list.
				m_ConnectionPoint.Advise(tmp, out cookie);
				// The cookie is stored on the helper because remove_ and Cleanup find the helper
				// first and then unadvise it by this value.
				tmp.m_dwCookie = cookie;
				tmp.m_SelChangeDelegate = handler;
				// Added only after Advise succeeded, so every list entry corresponds to a live
				// connection with a valid cookie.
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Every remove_ method follows this shape, matching on its own delegate field; removing a
		/// handler that was never added, or removing after everything was released, does nothing.
		/// </summary>
		public void remove_SelChange(IDCubeEvents_SelChangeEventHandler handler)
		{
			lock (this)
			{
				// Null when nothing has been added yet or after the last helper was removed, in
				// which case there is nothing to unadvise.
				if (m_aEventSinkHelpers != null)
				{
					// Taken before removal and counts helpers of every event kind, so it tells
					// whether any other subscription will remain after this one is removed.
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Delegate.Equals matches the same target and method, so only the first
						// helper registered with an equal delegate is removed; a handler added
						// twice needs two remove calls.
						if ((tmp.m_SelChangeDelegate != null) && (tmp.m_SelChangeDelegate.Equals(handler)))
						{
							// Removing and then breaking at once keeps the index valid even though
							// the list shrinks below the captured count.
							m_aEventSinkHelpers.RemoveAt(i);
							// The cookie from this helper's Advise call ends only this helper's
							// connection; other helpers stay advised.
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							// Example: with Click helper A and KeyPress helper B registered,
							// removing A sees count 2, leaves the list as [B] and keeps the
							// connection point for B.
							if (count > 1)
								break;

							// Reached only when the removed helper was the last one (count was 1),
							// so no advised sink depends on the connection point any more and the
							// wrapper reference is released.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							// Clearing both fields returns the provider to its initial state, so a
							// later add_ call runs Init again against the retained container.
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Same pattern as add_SelChange, filling only the KeyPress delegate of a new helper.
		/// </summary>
		public void add_KeyPress(IDCubeEvents_KeyPressEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_KeyPressDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		public void remove_KeyPress(IDCubeEvents_KeyPressEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						// Helpers registered for other events have a null KeyPress delegate and
						// are skipped by this check.
						if ((tmp.m_KeyPressDelegate != null) && (tmp.m_KeyPressDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Adds a KeyDown subscription with its own advised sink; shares the list and lock with
		/// every other event.
		/// </summary>
		public void add_KeyDown(IDCubeEvents_KeyDownEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_KeyDownDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Unadvises the first helper whose KeyDown delegate equals the handler and disconnects
		/// only when no helper is left.
		/// </summary>
		public void remove_KeyDown(IDCubeEvents_KeyDownEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_KeyDownDelegate != null) && (tmp.m_KeyDownDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// KeyUp counterpart of the add_ pattern; triggers Init only for the first subscription of
		/// any kind.
		/// </summary>
		public void add_KeyUp(IDCubeEvents_KeyUpEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_KeyUpDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// KeyUp counterpart of the remove_ pattern.
		/// </summary>
		public void remove_KeyUp(IDCubeEvents_KeyUpEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_KeyUpDelegate != null) && (tmp.m_KeyUpDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Adds a Click handler; adding the same delegate twice creates two helpers and two COM
		/// connections, each invoking it.
		/// </summary>
		public void add_Click(IDCubeEvents_ClickEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_ClickDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Removes one Click subscription per call, the earliest matching one in list order.
		/// </summary>
		public void remove_Click(IDCubeEvents_ClickEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_ClickDelegate != null) && (tmp.m_ClickDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							// Example: after adding Click handler H twice, the first remove sees
							// count 2 and keeps the connection; the second sees count 1 and
							// releases it.
							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// DblClick counterpart of the add_ pattern.
		/// </summary>
		public void add_DblClick(IDCubeEvents_DblClickEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_DblClickDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// DblClick counterpart of the remove_ pattern.
		/// </summary>
		public void remove_DblClick(IDCubeEvents_DblClickEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_DblClickDelegate != null) && (tmp.m_DblClickDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// MouseDown counterpart of the add_ pattern.
		/// </summary>
		public void add_MouseDown(IDCubeEvents_MouseDownEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_MouseDownDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// MouseDown counterpart of the remove_ pattern.
		/// </summary>
		public void remove_MouseDown(IDCubeEvents_MouseDownEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_MouseDownDelegate != null) && (tmp.m_MouseDownDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// MouseMove counterpart of the add_ pattern; each handler still costs one Advise call and
		/// one list entry.
		/// </summary>
		public void add_MouseMove(IDCubeEvents_MouseMoveEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_MouseMoveDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// MouseMove counterpart of the remove_ pattern.
		/// </summary>
		public void remove_MouseMove(IDCubeEvents_MouseMoveEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_MouseMoveDelegate != null) && (tmp.m_MouseMoveDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// MouseUp counterpart of the add_ pattern.
		/// </summary>
		public void add_MouseUp(IDCubeEvents_MouseUpEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_MouseUpDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// MouseUp counterpart of the remove_ pattern.
		/// </summary>
		public void remove_MouseUp(IDCubeEvents_MouseUpEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_MouseUpDelegate != null) && (tmp.m_MouseUpDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// FetchAttributes counterpart of the add_ pattern.
		/// </summary>
		public void add_FetchAttributes(IDCubeEvents_FetchAttributesEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_FetchAttributesDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// FetchAttributes counterpart of the remove_ pattern.
		/// </summary>
		public void remove_FetchAttributes(IDCubeEvents_FetchAttributesEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_FetchAttributesDelegate != null) && (tmp.m_FetchAttributesDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Error counterpart of the add_ pattern.
		/// </summary>
		public void add_Error(IDCubeEvents_ErrorEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_ErrorDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Error counterpart of the remove_ pattern.
		/// </summary>
		public void remove_Error(IDCubeEvents_ErrorEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_ErrorDelegate != null) && (tmp.m_ErrorDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// QueryCompleted counterpart of the add_ pattern.
		/// </summary>
		public void add_QueryCompleted(IDCubeEvents_QueryCompletedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_QueryCompletedDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// QueryCompleted counterpart of the remove_ pattern.
		/// </summary>
		public void remove_QueryCompleted(IDCubeEvents_QueryCompletedEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_QueryCompletedDelegate != null) && (tmp.m_QueryCompletedDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Pivot counterpart of the add_ pattern.
		/// </summary>
		public void add_Pivot(IDCubeEvents_PivotEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_PivotDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Pivot counterpart of the remove_ pattern.
		/// </summary>
		public void remove_Pivot(IDCubeEvents_PivotEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_PivotDelegate != null) && (tmp.m_PivotDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Filter counterpart of the add_ pattern.
		/// </summary>
		public void add_Filter(IDCubeEvents_FilterEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_FilterDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Filter counterpart of the remove_ pattern.
		/// </summary>
		public void remove_Filter(IDCubeEvents_FilterEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_FilterDelegate != null) && (tmp.m_FilterDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// LoadCompleted counterpart of the add_ pattern.
		/// </summary>
		public void add_LoadCompleted(IDCubeEvents_LoadCompletedEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_LoadCompletedDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// LoadCompleted counterpart of the remove_ pattern.
		/// </summary>
		public void remove_LoadCompleted(IDCubeEvents_LoadCompletedEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_LoadCompletedDelegate != null) && (tmp.m_LoadCompletedDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// FetchData counterpart of the add_ pattern.
		/// </summary>
		public void add_FetchData(IDCubeEvents_FetchDataEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_FetchDataDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// FetchData counterpart of the remove_ pattern.
		/// </summary>
		public void remove_FetchData(IDCubeEvents_FetchDataEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_FetchDataDelegate != null) && (tmp.m_FetchDataDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Expand counterpart of the add_ pattern.
		/// </summary>
		public void add_Expand(IDCubeEvents_ExpandEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_ExpandDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// Expand counterpart of the remove_ pattern.
		/// </summary>
		public void remove_Expand(IDCubeEvents_ExpandEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_ExpandDelegate != null) && (tmp.m_ExpandDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// LoadProgress counterpart of the add_ pattern.
		/// </summary>
		public void add_LoadProgress(IDCubeEvents_LoadProgressEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_LoadProgressDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// LoadProgress counterpart of the remove_ pattern.
		/// </summary>
		public void remove_LoadProgress(IDCubeEvents_LoadProgressEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_LoadProgressDelegate != null) && (tmp.m_LoadProgressDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// InvalidFilter counterpart of the add_ pattern.
		/// </summary>
		public void add_InvalidFilter(IDCubeEvents_InvalidFilterEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_InvalidFilterDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// InvalidFilter counterpart of the remove_ pattern.
		/// </summary>
		public void remove_InvalidFilter(IDCubeEvents_InvalidFilterEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_InvalidFilterDelegate != null) && (tmp.m_InvalidFilterDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// BeforeQuery counterpart of the add_ pattern.
		/// </summary>
		public void add_BeforeQuery(IDCubeEvents_BeforeQueryEventHandler handler)
		{
			lock (this)
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				IDCubeEvents_SinkHelper tmp = new IDCubeEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(tmp, out cookie);
				tmp.m_dwCookie = cookie;
				tmp.m_BeforeQueryDelegate = handler;
				m_aEventSinkHelpers.Add(tmp);
			}
		}

		/// <summary>
		/// BeforeQuery counterpart of the remove_ pattern, the last event kind handled.
		/// </summary>
		public void remove_BeforeQuery(IDCubeEvents_BeforeQueryEventHandler handler)
		{
			lock (this)
			{
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						IDCubeEvents_SinkHelper tmp = (IDCubeEvents_SinkHelper) m_aEventSinkHelpers[i];
						if ((tmp.m_BeforeQueryDelegate != null) && (tmp.m_BeforeQueryDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(tmp.m_dwCookie);

							if (count > 1)
								break;

							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
							break;
						}
					}
				}
			}
		}

		/// <summary>
		/// Only stores the container; no COM connection is made until the first add_ call.
		/// </summary>
		public IDCubeEvents_EventProvider(Object container)
		{
			// The cast queries the object for IConnectionPointContainer and throws
			// InvalidCastException if the object does not implement it, so a bad container fails
			// here rather than on first subscription.
			m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) container;
		}

		/// <summary>
		/// Unadvises every sink still connected and releases the connection point.
		/// </summary>
		private void Cleanup()
		{
			lock (this)
			{
				// Null connection point means nothing is advised, whether the provider was never
				// used, was fully unsubscribed, or was already cleaned up, so repeated calls are
				// harmless.
				if (m_ConnectionPoint == null)
					return;
				// Unadvises every remaining helper, of every event kind, using the cookies saved
				// at add_ time.
				foreach (IDCubeEvents_SinkHelper tmp in m_aEventSinkHelpers)
					m_ConnectionPoint.Unadvise(tmp.m_dwCookie);
				// Same release-and-reset as the last-removal path in the remove_ methods, leaving
				// the provider reusable by a later add_.
				Marshal.ReleaseComObject(m_ConnectionPoint);
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
			}
		}

		/// <summary>
		/// Finalizer path for providers never disposed, so remaining COM connections are still
		/// unadvised.
		/// </summary>
		~IDCubeEvents_EventProvider()
		{
			Cleanup();
		}

		/// <summary>
		/// Deterministic disconnect of every subscription at once, unlike remove_ calls which end
		/// one at a time.
		/// </summary>
		public void Dispose()
		{
			Cleanup();
			// Cleanup has already run, so finalization is suppressed and the finalizer does not
			// repeat it.
			GC.SuppressFinalize(this);
		}
	}
}
