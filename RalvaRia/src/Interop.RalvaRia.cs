/*
 * Declares managed views of a COM histogram component: a dual interface whose runtime-implemented
 * members are reached by dispatch number, an empty IDispatch events interface, and the classes
 * that would connect event sinks to it. The event provider wraps the component's connection point
 * container. Init looks up one connection point and starts an empty sink list. Dispose unadvises
 * each sink by the cookie it stores, then releases the connection point.
 */
namespace RalvaRia
{
    using System;
    using System.Collections;
    using System.Runtime.CompilerServices;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// ClassInterfaceType.None stops COM from generating a class interface, so callers reach this
    /// sink only through the events interface. FHidden keeps it out of type library browsers.
    /// </summary>
    [ClassInterfaceAttribute(ClassInterfaceType.None), 
     TypeLibTypeAttribute(TypeLibTypeFlags.FHidden)]
    public sealed class _IZenlanoHistogramEvents_SinkHelper : _IZenlanoHistogramEvents
    {
        /// <summary>
        /// Dispose passes this value to IConnectionPoint.Unadvise, so it must hold the cookie the
        /// sink's Advise returned.
        /// </summary>
        public int m_dwCookie;

        internal _IZenlanoHistogramEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
        }
    }

    [ComImport, 
     TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable), 
     Guid("53850691-A891-4538-98F3-AA0B644FF8A3")]
    public interface IZenlanoHistogram
    {
        /// <summary>
        /// InternalCall with DispId means the runtime forwards each call to the COM object by
        /// dispatch number. No managed body exists.
        /// </summary>
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(1)]
        void GetErrReport(out int ErrRep);
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(2)]
        void Execute([In, MarshalAs(UnmanagedType.IUnknown)] object pIZenlanoImage);
        /// <summary>
        /// Get and set share one DispId, as COM properties do; the dispatch kind tells them apart.
        /// </summary>
        [DispId(3)]
        int InpArea_SX { [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(3)] [param: In] set; }
        [DispId(4)]
        int InpArea_SY { [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(4)] [param: In] set; }
        [DispId(5)]
        int InpArea_EX { [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(5)] [param: In] set; }
        [DispId(6)]
        int InpArea_EY { [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] get; [MethodImpl(MethodImplOptions.InternalCall), DispId(6)] [param: In] set; }
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(7)]
        void SetInspectArea([In, MarshalAs(UnmanagedType.IUnknown)] object pIData);
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(8)]
        void GetInspectArea([In, MarshalAs(UnmanagedType.IUnknown)] object pIData);
        [MethodImpl(MethodImplOptions.InternalCall), 
         DispId(9)]
        void ShowGraph([In, MarshalAs(UnmanagedType.IUnknown)] object pIZenlanoImage);
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall)]
        void ShowPropertyPage();
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall)]
        void GetResult([In, MarshalAs(UnmanagedType.IUnknown)] object pIFvResult);
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall)]
        void GetResultTable([In, MarshalAs(UnmanagedType.IUnknown)] object pIFvResult);
    }

    internal sealed class _IZenlanoHistogramEvents_EventProvider : _IZenlanoHistogramEvents_Event, IDisposable
    {
        private ArrayList m_aEventSinkHelpers;
        private IConnectionPointContainer m_ConnectionPointContainer;
        private IConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// The cast throws InvalidCastException if the wrapped object does not implement
        /// IConnectionPointContainer.
        /// </summary>
        public _IZenlanoHistogramEvents_EventProvider(object RCWObj)
        {
            this.m_ConnectionPointContainer = (IConnectionPointContainer) RCWObj;
        }

        private void Init()
        {
            IConnectionPoint ppCP = null;
            // The interface ID is passed by reference to FindConnectionPoint, so it is held in a
            // local.
            Guid riid = new Guid(new byte[] { 0x98, 0xe4, 0x54, 0xdd, 0xb4, 0x76, 0x14, 0x46, 0xa0, 0x3c, 0x0a, 0x39, 0xab, 0x87, 0x91, 0xb3 });
            // This overload returns no HRESULT, so a container without this connection point
            // throws rather than leaving ppCP null.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref riid, out ppCP);
            this.m_ConnectionPoint = (IConnectionPoint) ppCP;
            this.m_aEventSinkHelpers = new ArrayList();
        }

        public void Dispose()
        {
            // Unadvises every sink and releases the connection point that Init found.
            if (this.m_ConnectionPoint != null)
            {
                // The sink list is read only when the connection point is set, and Init sets both.
                foreach (_IZenlanoHistogramEvents_SinkHelper helper in this.m_aEventSinkHelpers)
                {
                    this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                }
                Marshal.ReleaseComObject(this.m_ConnectionPoint);
                // Clearing the field makes a second Dispose skip the unadvise and release steps.
                this.m_ConnectionPoint = null;
            }
            GC.SuppressFinalize(this);
        }
    }

    /// <summary>
    /// The interface declares no members, so a sink implementing it receives no typed event calls.
    /// </summary>
    [ComImport, 
     Guid("DD54E498-76B4-4614-A03C-0A39AB8791B3"), 
     InterfaceType(ComInterfaceType.InterfaceIsIDispatch), 
     TypeLibType(TypeLibTypeFlags.FDispatchable)]
    public interface _IZenlanoHistogramEvents
    {
    }

    /// <summary>
    /// ComEventInterface ties the source interface to the provider type that the runtime creates to
    /// connect event handlers. Both interfaces are empty here.
    /// </summary>
    [ComEventInterface(typeof(_IZenlanoHistogramEvents), typeof(_IZenlanoHistogramEvents_EventProvider)), 
     TypeLibType(TypeLibTypeFlags.FHidden), 
     ComVisible(false)]
    public interface _IZenlanoHistogramEvents_Event
    {
    }

    /// <summary>
    /// The interface the ActiveX wrapper holds: IZenlanoHistogram plus the per-channel results and
    /// the 3D graph. Its IID and dispatch numbers are not in this source, so it is declared
    /// without ComImport.
    /// </summary>
    public interface IZenlanoHistogram2 : IZenlanoHistogram
    {
        /// <summary>
        /// Unlike the base members, these carry no DispId or MethodImpl. The two result methods add
        /// an int argument ahead of the same IUnknown parameter.
        /// </summary>
        void GetResult2([In] int lCh, [In, MarshalAs(UnmanagedType.IUnknown)] object pIFvResult);
        void GetResultTable2([In] int lCh, [In, MarshalAs(UnmanagedType.IUnknown)] object pIFvResult);
        void Show3DGraph([In, MarshalAs(UnmanagedType.IUnknown)] object pIZenlanoImage);
    }
}
