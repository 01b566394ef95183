/*
 * Declares COM bindings for a performance counter object that exposes three dispatch methods:
 * StartCount, StopCount (returns a double through its out parameter) and GetErrReport (fills an
 * int by reference). The coclass, dual interface and event interfaces are linked by attributes
 * rather than code. For the declared event source, the provider takes a container object in its
 * constructor. Its Init method then finds the connection point and creates the list that holds
 * sink helpers.
 */
using System;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Collections;
namespace MideVo
{
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class _IZenlanoPerformanceCounterEvents_SinkHelper : _IZenlanoPerformanceCounterEvents
	{
		public int m_dwCookie;

		internal _IZenlanoPerformanceCounterEvents_SinkHelper()
		{
			m_dwCookie = 0;
		}
	}

	internal sealed class _IZenlanoPerformanceCounterEvents_EventProvider : _IZenlanoPerformanceCounterEvents_Event, IDisposable
	{
		private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

		private ArrayList m_aEventSinkHelpers;

		private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

		private void Init()
		{
			System.Runtime.InteropServices.ComTypes.IConnectionPoint ppCP;
			// The connection point is looked up by this 16-byte interface identifier, which
			// FindConnectionPoint takes by reference.
			System.Guid guid = new System.Guid(new byte[]
			{
				53,
				239,
				54,
				110,
				224,
				110,
				180,
				67,
				160,
				168,
				174,
				176,
				141,
				214,
				177,
				74
			});
			// A failing result from the container surfaces as an exception here, so the list below
			// is not created.
			this.m_ConnectionPointContainer.FindConnectionPoint(ref guid, out ppCP);
			this.m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)ppCP;
			// The sink-helper list exists only after Init has run.
			this.m_aEventSinkHelpers = new ArrayList();
		}

		public _IZenlanoPerformanceCounterEvents_EventProvider(object pContainer)
		{
			// The cast throws if the object does not implement the container interface, and no
			// connection point is looked up yet.
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)pContainer;
		}

		public void Dispose()
		{
			System.GC.SuppressFinalize(this);
		}
	}

	/// <summary>
	/// The source interface names are null-separated and end with a double null.
	/// </summary>
	[ComSourceInterfaces("MideVo._IZenlanoPerformanceCounterEvents\0\0")]
	[ClassInterface(ClassInterfaceType.None)]
	[TypeLibType(TypeLibTypeFlags.FCanCreate)]
	[Guid("25EC6C99-2F1E-4823-9FE8-3E5E23A412E7")]
	[ComImport]
	public class ZenlanoPerformanceCounterClass : IZenlanoPerformanceCounter, ZenlanoPerformanceCounter, _IZenlanoPerformanceCounterEvents_Event
	{
		/// <summary>
		/// Calls are routed by the runtime to the COM object, and each DispId matches the one on
		/// IZenlanoPerformanceCounter.
		/// </summary>
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		public virtual extern void StartCount();

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void StopCount(out double dTime);

		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		public virtual extern void GetErrReport(ref int lpErrorCode);
	}

	[TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
	[Guid("7664B292-AF82-457B-A9F0-D573AE6BE365")]
	[ComImport]
	public interface IZenlanoPerformanceCounter
	{
		[MethodImpl(MethodImplOptions.InternalCall)]
		[DispId(1)]
		void StartCount();

		[DispId(2)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void StopCount(out double dTime);

		[DispId(3)]
		[MethodImpl(MethodImplOptions.InternalCall)]
		void GetErrReport(ref int lpErrorCode);
	}

	/// <summary>
	/// With no methods declared, this interface offers no events to handle.
	/// </summary>
	[Guid("6E36EF35-6EE0-43B4-A0A8-AEB08DD6B14A")]
	[InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	[TypeLibType(TypeLibTypeFlags.FDispatchable)]
	[ComImport]
	public interface _IZenlanoPerformanceCounterEvents
	{
	}

	[ComEventInterface(typeof(_IZenlanoPerformanceCounterEvents), typeof(_IZenlanoPerformanceCounterEvents_EventProvider))]
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ComVisible(false)]
	public interface _IZenlanoPerformanceCounterEvents_Event
	{
	}

	/// <summary>
	/// The CoClass attribute lets code create the class through this interface, which shares
	/// IZenlanoPerformanceCounter's GUID.
	/// </summary>
	[CoClass(typeof(ZenlanoPerformanceCounterClass))]
	[Guid("7664B292-AF82-457B-A9F0-D573AE6BE365")]
	[ComImport]
	public interface ZenlanoPerformanceCounter : IZenlanoPerformanceCounter, _IZenlanoPerformanceCounterEvents_Event
	{
	}
}
