// Stand-in for the Windows Forms ActiveX host, System.Windows.Forms.AxHost. Mono has no COM, and its own AxHost
// throws NotSupportedException when a control's handle is created off Windows. AxMetaDrawLib compiles this file
// only off Windows, where this type wins over the framework's (warning CS0436). It holds just what AxMetaDraw and
// the form's designer code use. EndInit creates the control: the class in the loaded assemblies whose Guid is the
// clsid and that is no COM import (the MetaDraw stand-in), given this host and the OcxState bytes. GetOcx() is
// then an object that casts to any interface and calls the control's member of the same name: late binding, as
// COM dispatch is.
namespace System.Windows.Forms
{
    using System.ComponentModel;
    using System.Drawing;
    using System.IO;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Runtime.Remoting;
    using System.Runtime.Remoting.Messaging;
    using System.Runtime.Remoting.Proxies;

    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object ocx;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        /// <summary>
        /// The control's persisted state, set by the designer code before EndInit.
        /// </summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public State OcxState { get; set; }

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
            if (ocx != null)
            {
                return;
            }
            foreach (Assembly assembly in AppDomain.CurrentDomain.GetAssemblies())
            {
                foreach (Type type in assembly.GetTypes())
                {
                    if (type.IsClass && !type.IsImport && type.IsDefined(typeof(GuidAttribute), false) && type.GUID == clsid)
                    {
                        object control = Activator.CreateInstance(type, this, OcxState == null ? null : OcxState.Bytes);
                        ocx = new Dispatcher(control).GetTransparentProxy();
                        AttachInterfaces();
                        CreateSink();
                        return;
                    }
                }
            }
        }

        protected object GetOcx()
        {
            return ocx;
        }

        protected bool PropsValid()
        {
            return ocx != null;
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

        protected delegate void AboutBoxDelegate();

        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle((int)color);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        /// <summary>
        /// The control hands out System.Drawing images; late binding passes them through as they are.
        /// </summary>
        protected static Image GetPictureFromIPicture(object picture)
        {
            return (Image)Dispatcher.Unwrap(picture);
        }

        protected static object GetIPictureFromPicture(Image image)
        {
            return image == null ? null : new Dispatcher(image).GetTransparentProxy();
        }

        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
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
                : base(string.Format("The ActiveX control is not created: {0} of {1} failed.", kind, name))
            {
            }
        }

        /// <summary>
        /// Advises the sink on the control behind the dispatch object, as a COM connection point does.
        /// </summary>
        public class ConnectionPointCookie
        {
            private readonly object control;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                control = Dispatcher.Unwrap(source);
                Dispatcher.Call(control, "Advise", new object[] { sink });
            }

            public void Disconnect()
            {
                Dispatcher.Call(control, "Advise", new object[] { null });
            }
        }

        /// <summary>
        /// The persisted state of a control: the bytes of the stream it is built from (a resource file).
        /// </summary>
        public class State
        {
            internal readonly byte[] Bytes;

            public State(Stream ms)
            {
                using (MemoryStream copy = new MemoryStream())
                {
                    ms.CopyTo(copy);
                    Bytes = copy.ToArray();
                }
            }
        }

        /// <summary>
        /// Late binding: a transparent proxy that casts to any interface and calls the target's public member of the
        /// called member's name; a by-reference argument comes back as the member left it.
        /// </summary>
        private sealed class Dispatcher : RealProxy, IRemotingTypeInfo
        {
            private readonly object target;

            public Dispatcher(object target)
                : base(typeof(MarshalByRefObject))
            {
                this.target = target;
            }

            public string TypeName { get; set; }

            public bool CanCastTo(Type fromType, object o)
            {
                return true;
            }

            public static object Unwrap(object o)
            {
                Dispatcher d = o != null && RemotingServices.IsTransparentProxy(o) ? RemotingServices.GetRealProxy(o) as Dispatcher : null;
                return d == null ? o : d.target;
            }

            public static object Call(object target, string name, object[] args)
            {
                MethodInfo method = target.GetType().GetMethod(name);
                if (method == null)
                {
                    throw new MissingMethodException(target.GetType().FullName, name);
                }
                try
                {
                    return method.Invoke(target, args);
                }
                catch (TargetInvocationException e)
                {
                    throw e.InnerException;
                }
            }

            public override IMessage Invoke(IMessage msg)
            {
                IMethodCallMessage call = (IMethodCallMessage)msg;
                object[] args = call.Args;
                try
                {
                    object result = Call(target, call.MethodName, args);
                    Type returns = ((MethodInfo)call.MethodBase).ReturnType;
                    if (result != null && returns.IsInterface && !returns.IsInstanceOfType(result))
                    {
                        result = new Dispatcher(result).GetTransparentProxy();
                    }
                    return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
                }
                catch (Exception e)
                {
                    return new ReturnMessage(e, call);
                }
            }
        }
    }
}
