// Stands in for System.Windows.Forms.AxHost, the ActiveX container, which Mono can't provide off Windows:
// it hosts the edit-control stand-in (EditControl.cs) in place of the OCX the wrappers name by CLSID.
namespace AxEditLib
{
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Runtime.Remoting;
    using System.Windows.Forms;

    public class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private EditControl ocx;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        // The OCX's saved properties: kept, but only the OCX itself could read them.
        public System.Windows.Forms.AxHost.State OcxState { get; set; }
        public ContainerControl ContainingControl { get; set; }
        public void BeginInit() { }
        public void EndInit() { }

        public new virtual bool Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        protected delegate void AboutBoxDelegate();
        // The About verb belongs to a designer, which there is none of here.
        protected void SetAboutBoxDelegate(AboutBoxDelegate d) { }
        protected bool PropsValid() { return ocx != null; }
        public object GetOcx() { return ocx == null ? null : ocx.GetTransparentProxy(); }
        protected virtual void CreateSink() { }
        protected virtual void DetachSink() { }
        protected virtual void AttachInterfaces() { }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (ocx != null) return;
            ocx = new EditControl(clsid, this, base.Font);
            AttachInterfaces();
            CreateSink();
        }

        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            if (ocx != null) ocx.Focus();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && ocx != null)
            {
                DetachSink();
                ocx = null;
            }
            base.Dispose(disposing);
        }

        protected static Color GetColorFromOleColor(uint color) { return ColorTranslator.FromOle((int)color); }
        protected static uint GetOleColorFromColor(Color color) { return (uint)ColorTranslator.ToOle(color); }
        protected static Font GetFontFromIFont(object font) { return (Font)Carrier.Unwrap(font); }
        /// <summary>
        /// This gives a transparent proxy around the Font, and every member called on it throws
        /// NotSupportedException, unlike WinForms, which gives an OLE IFont that the control can
        /// use.
        /// </summary>
        protected static object GetIFontFromFont(Font font) { return Carrier.Wrap(font); }
        protected static Image GetPictureFromIPicture(object picture) { return (Image)Carrier.Unwrap(picture); }
        protected static object GetIPictureFromPicture(Image image) { return Carrier.Wrap(image); }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            /// <summary>
            /// The CLSID passed in is ignored and kept nowhere, unlike the WinForms ClsidAttribute,
            /// which stores it and returns it from its Value property.
            /// </summary>
            public ClsidAttribute(string clsid) { }
        }

        public enum ActiveXInvokeKind { MethodInvoke, PropertyGet, PropertySet }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base("The control is not created: " + kind + " of " + name) { }
        }

        // Delivers the control's events to the sink, as the eventInterface that the wrapper names.
        public class ConnectionPointCookie
        {
            private EditControl source;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = (EditControl)RemotingServices.GetRealProxy(source);
                this.source.Connect(sink, eventInterface);
            }

            public void Disconnect()
            {
                if (source != null) source.Connect(null, null);
                source = null;
            }
        }
    }
}
