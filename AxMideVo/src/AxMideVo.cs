/*
 * Wraps a COM control, named by a fixed class ID, so managed code can start and stop a count and
 * read an error code. Each public method forwards to the control's interface held in ocx, but
 * first throws InvalidActiveXStateException if that interface was never obtained. AttachInterfaces
 * must run before CreateSink, because the event connection needs ocx. DetachSink undoes that
 * connection, and all three hooks swallow any exception.
 */
namespace AxMideVo
{
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    
    
    [System.Windows.Forms.AxHost.ClsidAttribute("{25ec6c99-2f1e-4823-9fe8-3e5e23a412e7}")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxZenlanoPerformanceCounter : Stubs.AxHost
    {
        
        private MideVo.IZenlanoPerformanceCounter ocx;

        private AxZenlanoPerformanceCounterEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Set by CreateSink and disconnected by DetachSink. If CreateSink never set it, the
        /// resulting exception in DetachSink is swallowed too.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;
        
        public AxZenlanoPerformanceCounter() : 
                base("25ec6c99-2f1e-4823-9fe8-3e5e23a412e7")
        {
        }
        
        public virtual void StartCount()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StartCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StartCount();
        }
        
        /// <summary>
        /// dTime is whatever the control returns through its out parameter. Nothing here converts
        /// it.
        /// </summary>
        public virtual void StopCount(out double dTime)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StopCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.StopCount(out dTime);
        }
        
        public virtual void GetErrReport(ref int lpErrorCode)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetErrReport", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetErrReport(ref lpErrorCode);
        }
        
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxZenlanoPerformanceCounterEventMulticaster(this);
                // Connects the multicaster to the control's event interface through a connection
                // point. If this fails, for example because ocx is still null, the error is
                // swallowed and no event sink is left.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(MideVo._IZenlanoPerformanceCounterEvents));
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception )
            {
            }
        }
        
        protected override void AttachInterfaces()
        {
            try
            {
                // A failed cast leaves ocx null instead of throwing, so later method calls report
                // an invalid ActiveX state.
                this.ocx = ((MideVo.IZenlanoPerformanceCounter)(this.GetOcx()));
            }
            catch (System.Exception )
            {
            }
        }
    }
    
    [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class AxZenlanoPerformanceCounterEventMulticaster : MideVo._IZenlanoPerformanceCounterEvents
    {
        private AxZenlanoPerformanceCounter parent;
        
        public AxZenlanoPerformanceCounterEventMulticaster(AxZenlanoPerformanceCounter parent)
        {
            this.parent = parent;
        }
    }
}
