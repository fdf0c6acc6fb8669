// Stand-in for the Windows Forms ActiveX host (System.Windows.Forms.AxHost) as the DynaZip wrapper in 001
// uses it: Mono's AxHost cannot host ActiveX controls, so this host creates the managed control of DZACTXLib
// that carries the CLSID. Declared in namespace AxDZACTXLib so that the wrapper's "AxHost" binds to it.
namespace AxDZACTXLib
{
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;

    /// <summary>
    /// A plain control that holds the control instance named by its CLSID. The instance is made and
    /// attached (AttachInterfaces, CreateSink) when the host is constructed.
    /// </summary>
    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object instance;

        protected delegate void AboutBoxDelegate();

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
            AttachInterfaces();
            if (instance != null)
            {
                CreateSink();
            }
        }

        /// <summary>
        /// The saved state of the control; held as given (the designer may give Nothing).
        /// </summary>
        [Browsable(false)]
        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public new virtual bool Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        /// <summary>
        /// The control instance, made on first use from the class of this assembly whose Guid is the CLSID.
        /// </summary>
        public object GetOcx()
        {
            if (instance == null)
            {
                foreach (Type type in typeof(AxHost).Assembly.GetTypes())
                {
                    if (type.IsClass && !type.IsAbstract && type.IsDefined(typeof(GuidAttribute), false) && type.GUID == clsid)
                    {
                        instance = Activator.CreateInstance(type);
                        break;
                    }
                }
                if (instance == null)
                {
                    throw new COMException("Class not registered: {" + clsid + "}", unchecked((int)0x80040154));
                }
            }
            return instance;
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

        protected bool PropsValid()
        {
            return instance != null && !IsDisposed;
        }

        /// <summary>
        /// The About verb belongs to a designer, which this host has not; the wrapper's About stays callable.
        /// </summary>
        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && instance != null)
            {
                DetachSink();
                instance = null;
            }
            base.Dispose(disposing);
        }

        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            private readonly string val;

            public ClsidAttribute(string clsid)
            {
                val = clsid;
            }

            public string Value
            {
                get { return val; }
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
            private readonly string name;
            private readonly ActiveXInvokeKind kind;

            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
            {
                this.name = name;
                this.kind = kind;
            }

            public override string Message
            {
                get { return "The control is not attached: cannot " + kind + " " + name + "."; }
            }
        }

        /// <summary>
        /// Connects an event sink to the control that fires the events; Disconnect ends it.
        /// </summary>
        public class ConnectionPointCookie
        {
            private DZACTXLib.dzactxctrlClass source;
            private DZACTXLib._dzactxEvents sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = source as DZACTXLib.dzactxctrlClass;
                this.sink = sink as DZACTXLib._dzactxEvents;
                if (this.source == null || this.sink == null || eventInterface != typeof(DZACTXLib._dzactxEvents))
                {
                    throw new InvalidCastException("The source fires no events of " + eventInterface + " to this sink.");
                }
                this.source.Advise(this.sink);
            }

            public void Disconnect()
            {
                if (source != null)
                {
                    source.Unadvise(sink);
                    source = null;
                }
            }
        }
    }
}
