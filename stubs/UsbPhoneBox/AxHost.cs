// Stand-in for System.Windows.Forms.AxHost (the Windows Forms host of ActiveX controls), compiled
// into AxInterop.USBPHONEBOXCTRLLib, where this source type wins over Mono's (warning CS0436).
// Mono's AxHost cannot host ActiveX off Windows. This one keeps only what the wrapper
// AxUsbPhoneBoxCtrl and the program's designer use, and creates the control object the way
// CreateObject does here: an instance of the program's loaded class (outside the GAC, not a
// ComImport type) whose Guid attribute is the CLSID, made in EndInit, on handle creation or on
// the first GetOcx, after which the wrapper's AttachInterfaces and CreateSink run.

namespace System.Windows.Forms
{
    using System.ComponentModel;
    using System.Runtime.InteropServices;

    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object instance;
        private bool initializing;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        [Browsable(false)]
        [DefaultValue(null)]
        public State OcxState { get; set; }

        public void BeginInit()
        {
            this.initializing = true;
        }

        public void EndInit()
        {
            this.initializing = false;
            this.GetOcx();
        }

        public object GetOcx()
        {
            if (this.instance == null)
            {
                this.instance = Activator.CreateInstance(FindClass(this.clsid));
                this.AttachInterfaces();
                this.CreateSink();
            }
            return this.instance;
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

        /// <summary>The About entry is a designer verb; there is no designer here to offer it.</summary>
        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (!this.initializing)
            {
                this.GetOcx();
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && this.instance != null)
            {
                this.DetachSink();
                (this.instance as IDisposable)?.Dispose();
                this.instance = null;
            }
            base.Dispose(disposing);
        }

        private static Type FindClass(Guid clsid)
        {
            foreach (Reflection.Assembly assembly in AppDomain.CurrentDomain.GetAssemblies())
            {
                if (assembly.GlobalAssemblyCache)
                {
                    continue;
                }
                Type[] types;
                try
                {
                    types = assembly.GetTypes();
                }
                catch (Reflection.ReflectionTypeLoadException ex)
                {
                    types = ex.Types;
                }
                foreach (Type type in types)
                {
                    if (type != null && type.IsClass && !type.IsAbstract && !type.IsImport
                        && Attribute.GetCustomAttribute(type, typeof(GuidAttribute), false) is GuidAttribute guid
                        && new Guid(guid.Value) == clsid)
                    {
                        return type;
                    }
                }
            }
            throw new COMException("Class not registered: {" + clsid + "}", unchecked((int)0x80040154));
        }

        protected delegate void AboutBoxDelegate();

        public class State
        {
        }

        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
                this.Value = clsid;
            }

            public string Value { get; }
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
                : base(kind + " " + name + ": the ActiveX control has not been created.")
            {
            }
        }

        /// <summary>
        /// Connects a sink to the event source of a control object created here; the object takes
        /// it through <see cref="IEventSource"/>, the managed counterpart of a connection point.
        /// </summary>
        public class ConnectionPointCookie
        {
            private IEventSource source;
            private readonly object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                if (!(source is IEventSource eventSource))
                {
                    throw new ArgumentException("The source object has no connection point for " + eventInterface.Name + ".");
                }
                if (!eventInterface.IsInstanceOfType(sink))
                {
                    throw new InvalidCastException("The sink does not implement " + eventInterface.Name + ".");
                }
                eventSource.Advise(eventInterface, sink);
                this.source = eventSource;
                this.sink = sink;
            }

            public void Disconnect()
            {
                this.source?.Unadvise(this.sink);
                this.source = null;
            }
        }
    }

    /// <summary>What a control object created by AxHost offers in place of a connection point.</summary>
    internal interface IEventSource
    {
        void Advise(Type eventInterface, object sink);

        void Unadvise(object sink);
    }
}
