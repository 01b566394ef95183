// Stand-in for System.Windows.Forms.AxHost, which hosts no ActiveX control under Mono (its
// CreateHandle throws NotSupportedException and GetOcx returns null). The ActiveX wrappers and the
// stand-in controls derive from this class instead.
namespace Stubs
{
    using System;
    using System.ComponentModel;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    public class AxHost : Control, ISupportInitialize
    {
        private readonly object ocx;

        /// <summary>
        /// Stands in for COM activation: creates the class of this assembly whose [Guid] is the
        /// CLSID, then lets the wrapper attach its interface. The control stays hidden, as a
        /// control that is invisible at run time does.
        /// </summary>
        protected AxHost(string clsid)
        {
            Guid guid = new Guid(clsid);
            Type type = typeof(AxHost).Assembly.GetTypes().Single(t => t.IsClass && t.IsDefined(typeof(GuidAttribute), false) && t.GUID == guid);
            this.ocx = Activator.CreateInstance(type);
            this.Visible = false;
            this.AttachInterfaces();
        }

        /// <summary>
        /// A stand-in control that is its own object; hidden unless it sets Visible itself.
        /// </summary>
        protected AxHost()
        {
            this.ocx = this;
            this.Visible = false;
        }

        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public object GetOcx()
        {
            return this.ocx;
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }
    }
}
