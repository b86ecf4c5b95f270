/*
 * Connects COM connection-point events from a preview component to .NET delegates, and declares
 * the imported COM class and a dispatch interface for that component. The first add_ call finds
 * the connection point on the wrapped container. Each add_ call then creates a sink helper that
 * holds only the new handler, advises it, and stores it with its cookie. The COM source calls the
 * sink methods, and each method forwards only to the delegate its helper holds. Removing a handler
 * unadvises its helper; removing the last helper, or disposing, releases the connection point, so
 * a later add looks it up again.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
namespace GridEX20
{
	/// <summary>
	/// Sink object handed to IConnectionPoint.Advise. The event provider fills exactly one delegate
	/// field per instance. The COM source calls every method on every advised sink, so the methods
	/// whose field is null simply do nothing.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class __GEXPreview_SinkHelper : __GEXPreview
	{
		/// <summary>
		/// At most one of these six fields is non-null per helper. Remove methods find a helper by
		/// comparing the field that matches the event being removed.
		/// </summary>
		public __GEXPreview_OnCloseClickEventHandler m_OnCloseClickDelegate;
		public __GEXPreview_OnPrintClickEventHandler m_OnPrintClickDelegate;
		public __GEXPreview_BeforePaginatingEventHandler m_BeforePaginatingDelegate;
		public __GEXPreview_AfterPaginatingEventHandler m_AfterPaginatingDelegate;
		public __GEXPreview_ZoomChangedEventHandler m_ZoomChangedDelegate;
		public __GEXPreview_PageChangedEventHandler m_PageChangedDelegate;
		/// <summary>
		/// Cookie returned by Advise. Unadvise needs it to detach this particular sink.
		/// </summary>
		public int m_dwCookie;
		public void OnCloseClick()
		{
			// A sink advised for a different event has a null field here, so the call from the COM
			// source is ignored.
			if (this.m_OnCloseClickDelegate != null)
			{
				this.m_OnCloseClickDelegate();
				return;
			}
		}
		/// <summary>
		/// The returnValue object is passed to the handler unchanged.
		/// </summary>
		public void OnPrintClick(JSRetBoolean returnValue)
		{
			if (this.m_OnPrintClickDelegate != null)
			{
				this.m_OnPrintClickDelegate(returnValue);
				return;
			}
		}
		public void BeforePaginating()
		{
			if (this.m_BeforePaginatingDelegate != null)
			{
				this.m_BeforePaginatingDelegate();
				return;
			}
		}
		public void AfterPaginating()
		{
			if (this.m_AfterPaginatingDelegate != null)
			{
				this.m_AfterPaginatingDelegate();
				return;
			}
		}
		public void ZoomChanged()
		{
			if (this.m_ZoomChangedDelegate != null)
			{
				this.m_ZoomChangedDelegate();
				return;
			}
		}
		public void PageChanged()
		{
			if (this.m_PageChangedDelegate != null)
			{
				this.m_PageChangedDelegate();
				return;
			}
		}
		/// <summary>
		/// Internal, so only the event provider in this assembly creates helpers. The explicit
		/// assignments match the default field values.
		/// </summary>
		internal __GEXPreview_SinkHelper()
		{
			this.m_dwCookie = 0;
			this.m_OnCloseClickDelegate = null;
			this.m_OnPrintClickDelegate = null;
			this.m_BeforePaginatingDelegate = null;
			this.m_AfterPaginatingDelegate = null;
			this.m_ZoomChangedDelegate = null;
			this.m_PageChangedDelegate = null;
		}
	}
	internal sealed partial class __GEXPreview_EventProvider : __GEXPreview_Event, IDisposable
	{
		/// <summary>
		/// Set from the constructor argument and used only to look up the connection point.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Holds one sink helper per subscribed handler, in subscription order. It is null until
		/// the first add and again after the last remove or Dispose.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means not connected yet, or released. Add methods test this field to decide whether
		/// Init must run.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;
		/// <summary>
		/// Looks up the connection point for the source interface and starts an empty helper list.
		/// It must run before any Advise call.
		/// </summary>
		private void Init()
		{
			// The interface id is built from a 16-byte array in the byte order Guid expects. It
			// selects which connection point the container returns.
			Guid iid = new Guid(new byte[]
			{
				155,
				205,
				175,
				102,
				210,
				95,
				79,
				77,
				134,
				43,
				7,
				0,
				236,
				85,
				109,
				56
			});
			// The out parameter writes straight into the field, so the connection point is stored
			// before the list is created.
			this.m_ConnectionPointContainer.FindConnectionPoint(ref iid, out this.m_ConnectionPoint);
			// Creating a new list here discards nothing, because Init only runs when both fields
			// were cleared together.
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		/// <summary>
		/// Subscribes one close handler by giving it its own advised sink. Adding the same delegate
		/// twice creates two sinks, so the handler is invoked twice per event.
		/// </summary>
		public void add_OnCloseClick(__GEXPreview_OnCloseClickEventHandler value)
		{
			// Locks on the provider so that Init, Advise and the list update happen as one step
			// with respect to the other add, remove and Dispose methods.
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__GEXPreview_SinkHelper _GEXPreview_SinkHelper = new __GEXPreview_SinkHelper();
				int dwCookie = 0;
				// If Advise throws, the helper is never stored or assigned its delegate, so
				// nothing has to be undone.
				this.m_ConnectionPoint.Advise(_GEXPreview_SinkHelper, out dwCookie);
				_GEXPreview_SinkHelper.m_dwCookie = dwCookie;
				_GEXPreview_SinkHelper.m_OnCloseClickDelegate = value;
				this.m_aEventSinkHelpers.Add(_GEXPreview_SinkHelper);
			}
		}
		/// <summary>
		/// Unsubscribes one close handler. Only the first helper whose close delegate equals value
		/// is removed. Removing a delegate that was never added does nothing.
		/// </summary>
		public void remove_OnCloseClick(__GEXPreview_OnCloseClickEventHandler value)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					// Count is read before any removal, so count == 1 below means the list held
					// only this helper.
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						// Delegate.Equals compares target and method. A different delegate
						// instance wrapping the same method and target still matches.
						if (_GEXPreview_SinkHelper.m_OnCloseClickDelegate != null && _GEXPreview_SinkHelper.m_OnCloseClickDelegate.Equals(value))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							// The helper leaves the list before Unadvise is called. If Unadvise
							// throws, the helper is already gone.
							this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
							// The last subscription is gone, so the COM connection point is
							// released. Both fields are cleared together, and the next add runs
							// Init again.
							if (count == 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							// Stopping after the first match means duplicate subscriptions are
							// removed one call at a time.
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Same steps as add_OnCloseClick, except the helper holds only a print handler.
		/// </summary>
		public void add_OnPrintClick(__GEXPreview_OnPrintClickEventHandler value)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__GEXPreview_SinkHelper _GEXPreview_SinkHelper = new __GEXPreview_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_GEXPreview_SinkHelper, out dwCookie);
				_GEXPreview_SinkHelper.m_dwCookie = dwCookie;
				_GEXPreview_SinkHelper.m_OnPrintClickDelegate = value;
				this.m_aEventSinkHelpers.Add(_GEXPreview_SinkHelper);
			}
		}
		/// <summary>
		/// Same matching and release rules as remove_OnCloseClick, comparing only the print
		/// delegate field.
		/// </summary>
		public void remove_OnPrintClick(__GEXPreview_OnPrintClickEventHandler value)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						if (_GEXPreview_SinkHelper.m_OnPrintClickDelegate != null && _GEXPreview_SinkHelper.m_OnPrintClickDelegate.Equals(value))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Subscribes a before-paginating handler through its own advised sink helper.
		/// </summary>
		public void add_BeforePaginating(__GEXPreview_BeforePaginatingEventHandler value)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__GEXPreview_SinkHelper _GEXPreview_SinkHelper = new __GEXPreview_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_GEXPreview_SinkHelper, out dwCookie);
				_GEXPreview_SinkHelper.m_dwCookie = dwCookie;
				_GEXPreview_SinkHelper.m_BeforePaginatingDelegate = value;
				this.m_aEventSinkHelpers.Add(_GEXPreview_SinkHelper);
			}
		}
		/// <summary>
		/// Removes the first helper whose before-paginating delegate equals value, and releases the
		/// connection point if it was the only helper.
		/// </summary>
		public void remove_BeforePaginating(__GEXPreview_BeforePaginatingEventHandler value)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						if (_GEXPreview_SinkHelper.m_BeforePaginatingDelegate != null && _GEXPreview_SinkHelper.m_BeforePaginatingDelegate.Equals(value))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Subscribes an after-paginating handler through its own advised sink helper.
		/// </summary>
		public void add_AfterPaginating(__GEXPreview_AfterPaginatingEventHandler value)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__GEXPreview_SinkHelper _GEXPreview_SinkHelper = new __GEXPreview_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_GEXPreview_SinkHelper, out dwCookie);
				_GEXPreview_SinkHelper.m_dwCookie = dwCookie;
				_GEXPreview_SinkHelper.m_AfterPaginatingDelegate = value;
				this.m_aEventSinkHelpers.Add(_GEXPreview_SinkHelper);
			}
		}
		/// <summary>
		/// Removes the first helper whose after-paginating delegate equals value. Helpers for other
		/// events are skipped even if they wrap the same method.
		/// </summary>
		public void remove_AfterPaginating(__GEXPreview_AfterPaginatingEventHandler value)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						if (_GEXPreview_SinkHelper.m_AfterPaginatingDelegate != null && _GEXPreview_SinkHelper.m_AfterPaginatingDelegate.Equals(value))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Subscribes a zoom-change handler through its own advised sink helper.
		/// </summary>
		public void add_ZoomChanged(__GEXPreview_ZoomChangedEventHandler value)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__GEXPreview_SinkHelper _GEXPreview_SinkHelper = new __GEXPreview_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_GEXPreview_SinkHelper, out dwCookie);
				_GEXPreview_SinkHelper.m_dwCookie = dwCookie;
				_GEXPreview_SinkHelper.m_ZoomChangedDelegate = value;
				this.m_aEventSinkHelpers.Add(_GEXPreview_SinkHelper);
			}
		}
		/// <summary>
		/// Removes the first matching zoom-change helper, releasing the connection point when the
		/// list held one entry.
		/// </summary>
		public void remove_ZoomChanged(__GEXPreview_ZoomChangedEventHandler value)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						if (_GEXPreview_SinkHelper.m_ZoomChangedDelegate != null && _GEXPreview_SinkHelper.m_ZoomChangedDelegate.Equals(value))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Subscribes a page-change handler through its own advised sink helper.
		/// </summary>
		public void add_PageChanged(__GEXPreview_PageChangedEventHandler value)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init();
				}
				__GEXPreview_SinkHelper _GEXPreview_SinkHelper = new __GEXPreview_SinkHelper();
				int dwCookie = 0;
				this.m_ConnectionPoint.Advise(_GEXPreview_SinkHelper, out dwCookie);
				_GEXPreview_SinkHelper.m_dwCookie = dwCookie;
				_GEXPreview_SinkHelper.m_PageChangedDelegate = value;
				this.m_aEventSinkHelpers.Add(_GEXPreview_SinkHelper);
			}
		}
		/// <summary>
		/// Removes the first matching page-change helper, with the same last-helper release as the
		/// other remove methods.
		/// </summary>
		public void remove_PageChanged(__GEXPreview_PageChangedEventHandler value)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers != null)
				{
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						if (_GEXPreview_SinkHelper.m_PageChangedDelegate != null && _GEXPreview_SinkHelper.m_PageChangedDelegate.Equals(value))
						{
							this.m_aEventSinkHelpers.RemoveAt(i);
							this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
							if (count == 1)
							{
								Marshal.ReleaseComObject(this.m_ConnectionPoint);
								this.m_ConnectionPoint = null;
								this.m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
		}
		/// <summary>
		/// Only stores the container; no COM connection is made until the first subscription. The
		/// cast throws InvalidCastException if the container does not implement
		/// IConnectionPointContainer.
		/// </summary>
		public __GEXPreview_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (IConnectionPointContainer)container;
		}
		/// <summary>
		/// Unadvises every remaining helper, then releases the connection point. If nothing was
		/// ever subscribed, or everything was already removed, it only suppresses finalization.
		/// </summary>
		public void Dispose()
		{
			lock (this)
			{
				if (this.m_ConnectionPoint != null)
				{
					// The list is non-null whenever the connection point is, because both are set
					// in Init and cleared together.
					int count = this.m_aEventSinkHelpers.Count;
					for (int i = 0; i < count; i++)
					{
						__GEXPreview_SinkHelper _GEXPreview_SinkHelper = (__GEXPreview_SinkHelper)this.m_aEventSinkHelpers[i];
						this.m_ConnectionPoint.Unadvise(_GEXPreview_SinkHelper.m_dwCookie);
					}
					// Helpers are unadvised before the release, since Unadvise needs the live
					// connection point.
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
					this.m_ConnectionPoint = null;
					this.m_aEventSinkHelpers = null;
				}
			}
			// Called outside the lock so that finalization is skipped on every Dispose call,
			// connected or not.
			GC.SuppressFinalize(this);
		}
	}
	/// <summary>
	/// Imported COM class for the preview component. The runtime creates the COM object and routes
	/// calls on it. ComSourceInterfaces names the event interface in its double-null-terminated
	/// list form; that is what lets __GEXPreview_Event be served by the event provider above.
	/// </summary>
	[Guid("0F7FCEA9-A94B-447A-93FA-37EA81C92698"), ComSourceInterfaces("GridEX20.__GEXPreview\0\0"), ClassInterface(ClassInterfaceType.None), TypeLibType(36), ComImport]
	public class GEXPreviewClass : _GEXPreview, GEXPreview, __GEXPreview_Event, IObjectSafetyTLB.IObjectSafety
	{
		/// <summary>
		/// Extern with InternalCall and no body, so the runtime forwards the call to the COM
		/// object. The DispId matches the same member in the dispatch interface below.
		/// </summary>
		[DispId(1610809370), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void NextPage();
		[DispId(1610809372), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void Repaginate();
		[DispId(1610809398), MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void PreviousPage();
		/// <summary>
		/// IObjectSafety members are implemented by the COM object. The by-ref option parameters
		/// are declared [In], so the extern declarations take no values back from them.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetInterfaceSafetyOptions([In] int riid, [In] ref int pdwSupportedOptions, [In] ref int pdwEnabledOptions);
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void SetInterfaceSafetyOptions([In] int riid, [In] int dwOptionsSetMask, [In] int dwEnabledOptions);
	}
	/// <summary>
	/// Dispatch interface of the preview component. Each member is bound by the DispId shown, not
	/// by its name or its position.
	/// </summary>
	[Guid("AA6AA4A4-60DC-4178-A62E-242715761989"), TypeLibType(16), ComImport]
	public interface GEXPreview___v0
	{
		[DispId(1610809370), MethodImpl(MethodImplOptions.InternalCall)]
		void NextPage();
		[DispId(1610809372), MethodImpl(MethodImplOptions.InternalCall)]
		void Repaginate();
		/// <summary>
		/// Read-only page count; no setter is declared.
		/// </summary>
		[DispId(1745027084)]
		int TotalPages
		{
			[DispId(1745027084), MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		/// <summary>
		/// Current page is readable and writable through the same DispId.
		/// </summary>
		[DispId(1745027083)]
		int CurrentPage
		{
			[DispId(1745027083), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027083), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}
		[DispId(1610809398), MethodImpl(MethodImplOptions.InternalCall)]
		void PreviousPage();
		/// <summary>
		/// The font is marshaled as a COM interface pointer in both directions.
		/// </summary>
		[DispId(1745027082)]
		stdole.StdFont ToolbarFont
		{
			[return: MarshalAs(UnmanagedType.Interface)]
			[DispId(1745027082), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027082), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.Interface)]
			set;
		}
		[DispId(1745027080)]
		jgexZoomConstants Zoom
		{
			[DispId(1745027080), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027080), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}
		[DispId(1745027079)]
		bool ToolbarVisible
		{
			[DispId(1745027079), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027079), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			set;
		}
		/// <summary>
		/// The label strings below are marshaled as BSTRs in both directions.
		/// </summary>
		[DispId(1745027075)]
		string PageSetupText
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			[DispId(1745027075), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027075), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}
		[DispId(1745027074)]
		string PrintText
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			[DispId(1745027074), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027074), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}
		[DispId(1745027073)]
		string CloseButtonText
		{
			[return: MarshalAs(UnmanagedType.BStr)]
			[DispId(1745027073), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027073), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: MarshalAs(UnmanagedType.BStr)]
			set;
		}
		/// <summary>
		/// Read-only window handle, exposed as a 32-bit int.
		/// </summary>
		[DispId(1745027072)]
		int hWnd
		{
			[DispId(1745027072), MethodImpl(MethodImplOptions.InternalCall)]
			get;
		}
		/// <summary>
		/// OLE_COLOR value carried as a uint in both directions.
		/// </summary>
		[DispId(1745027127)]
		[ComAliasName("stdole.OLE_COLOR")]
		uint BackColor
		{
			[return: ComAliasName("stdole.OLE_COLOR")]
			[DispId(1745027127), MethodImpl(MethodImplOptions.InternalCall)]
			get;
			[DispId(1745027127), MethodImpl(MethodImplOptions.InternalCall)]
			[param: In]
			[param: ComAliasName("stdole.OLE_COLOR")]
			set;
		}
	}
}
