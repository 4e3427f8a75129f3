using System.Runtime.InteropServices;

namespace QTOLibrary
{
	/// <summary>
	/// The managed events of _IQTObjectEvents. ComEventInterface hands a subscription made on a
	/// QuickTime object to _IQTObjectEvents_EventProvider, which joins the object's connection point.
	/// </summary>
	[ComEventInterface(typeof(_IQTObjectEvents), typeof(_IQTObjectEvents_EventProvider)), ComVisible(false), TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface _IQTObjectEvents_Event
	{
		event _IQTObjectEvents_QTEventEventHandler QTEvent;
		event _IQTObjectEvents_ErrorEventHandler Error;
	}
	/// <summary>
	/// Implemented by QTQuickTimeClass; nothing calls a member of it, so it declares none.
	/// </summary>
	public interface _IQTEventCapture
	{
	}
	/// <summary>
	/// The events are extern like the class's other members: the runtime hands them to the
	/// event provider named on _IQTObjectEvents_Event.
	/// </summary>
	public partial class QTQuickTimeClass
	{
		public virtual extern event _IQTObjectEvents_QTEventEventHandler QTEvent;
		public virtual extern event _IQTObjectEvents_ErrorEventHandler Error;
	}
	internal sealed partial class _IQTObjectEvents_EventProvider
	{
		event _IQTObjectEvents_QTEventEventHandler _IQTObjectEvents_Event.QTEvent
		{
			add { this.add_QTEvent(value); }
			remove { this.remove_QTEvent(value); }
		}
		event _IQTObjectEvents_ErrorEventHandler _IQTObjectEvents_Event.Error
		{
			add { this.add_Error(value); }
			remove { this.remove_Error(value); }
		}
		/// <summary>
		/// The teardown that Dispose calls: under the lock of the add and remove methods it ends
		/// every subscription still open and releases the connection point. Like a finalizer it
		/// throws nothing; a failure while tearing down is dropped.
		/// </summary>
		private void Finalize()
		{
			System.Threading.Monitor.Enter(this);
			try
			{
				if (this.m_ConnectionPoint != null)
				{
					foreach (_IQTObjectEvents_SinkHelper sinkHelper in this.m_aEventSinkHelpers)
					{
						this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
					}
					Marshal.ReleaseComObject(this.m_ConnectionPoint);
				}
			}
			catch (System.Exception)
			{
			}
			finally
			{
				System.Threading.Monitor.Exit(this);
			}
		}
	}
}
