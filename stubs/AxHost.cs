// Stand-in for the ActiveX hosting that Mono lacks (its AxHost creates no control and a form that
// holds one throws when shown). Compiled into the wrapper library, this System.Windows.Forms.AxHost
// takes over the framework's, so the wrappers run unchanged. It hosts the managed stand-in control
// of stubs/AUDIOCONTROLS2Lib.cs whose Guid is the CLSID, and holds only what the wrappers use.
using System.Drawing;

namespace System.Windows.Forms
{
    public class AxHost : Control
    {
        private readonly Control ocx;

        /// <summary>
        /// Creates the control whose Guid is the CLSID and shows it docked inside this host, then
        /// lets the wrapper take its interface and connect its sink.
        /// </summary>
        protected AxHost(string clsid)
        {
            Guid guid = new Guid(clsid);
            Type type = Array.Find(typeof(AxHost).Assembly.GetTypes(), t => typeof(Control).IsAssignableFrom(t) && t.GUID == guid);
            ocx = (Control)Activator.CreateInstance(type);
            ocx.Dock = DockStyle.Fill;
            Controls.Add(ocx);
            AttachInterfaces();
            CreateSink();
        }

        public object GetOcx()
        {
            return ocx;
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

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                DetachSink();
            }
            base.Dispose(disposing);
        }

        protected static Color GetColorFromOleColor(uint oleColor)
        {
            return ColorTranslator.FromOle((int)oleColor);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
            }
        }

        /// <summary>
        /// Hands the sink to the control, which calls it on each of its events, until Disconnect.
        /// </summary>
        public class ConnectionPointCookie
        {
            private readonly AUDIOCONTROLS2Lib.IEventSource source;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = (AUDIOCONTROLS2Lib.IEventSource)source;
                this.source.Sink = sink;
            }

            public void Disconnect()
            {
                source.Sink = null;
            }
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " " + name + ": the control is not created.")
            {
            }
        }
    }
}
