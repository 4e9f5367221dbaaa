// Stands in for the COM binding of an ActiveX control: a proxy that answers an interop interface by calling a stand-in control by member name.
using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Windows.Forms;

namespace Stubs.ActiveX
{
    /// <summary>Base of a stand-in control: its public methods answer the interface members of the same name and arity.</summary>
    public abstract class OcxBehavior
    {
        private OcxProxy proxy;

        protected OcxBehavior(Control host)
        {
            Host = host;
            Bag = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        }

        /// <summary>The wrapper control the stand-in draws on and takes input from.</summary>
        protected Control Host { get; private set; }

        /// <summary>Values of the properties the stand-in keeps but does not act on.</summary>
        internal Dictionary<string, object> Bag { get; private set; }

        /// <summary>The simple names of the interfaces the proxy answers to.</summary>
        internal abstract string[] InterfaceNames { get; }

        /// <summary>The object the wrapper casts to its interop interface.</summary>
        public object GetTransparentProxy()
        {
            if (proxy == null)
            {
                proxy = new OcxProxy(this);
            }
            return proxy.GetTransparentProxy();
        }

        /// <summary>Raises an event on the connected sinks; returns the arguments as the handlers left them.</summary>
        protected object[] Raise(string name, params object[] args)
        {
            return proxy == null ? args : proxy.Raise(name, args);
        }

        protected object BagValue(string name, object fallback)
        {
            object v;
            return Bag.TryGetValue(name, out v) && v != null ? v : fallback;
        }
    }

    public sealed class OcxProxy : RealProxy, IRemotingTypeInfo
    {
        private readonly OcxBehavior behavior;
        private readonly List<KeyValuePair<object, Type>> sinks = new List<KeyValuePair<object, Type>>();

        internal OcxProxy(OcxBehavior behavior) : base(typeof(MarshalByRefObject))
        {
            this.behavior = behavior;
        }

        public string TypeName
        {
            get { return behavior.GetType().FullName; }
            set { }
        }

        public bool CanCastTo(Type fromType, object o)
        {
            return fromType.IsInterface && Array.IndexOf(behavior.InterfaceNames, fromType.Name) >= 0;
        }

        internal void Advise(object sink, Type eventInterface)
        {
            sinks.Add(new KeyValuePair<object, Type>(sink, eventInterface));
        }

        internal void Unadvise(object sink)
        {
            sinks.RemoveAll(s => ReferenceEquals(s.Key, sink));
        }

        internal object[] Raise(string name, object[] args)
        {
            foreach (KeyValuePair<object, Type> s in sinks.ToArray())
            {
                MethodInfo m = s.Value.GetMethod(name);
                if (m == null)
                {
                    continue;
                }
                ParameterInfo[] ps = m.GetParameters();
                object[] a = new object[ps.Length];
                for (int i = 0; i < ps.Length; i++)
                {
                    Type t = ps[i].ParameterType.IsByRef ? ps[i].ParameterType.GetElementType() : ps[i].ParameterType;
                    a[i] = Coerce(i < args.Length ? args[i] : null, t);
                }
                try
                {
                    m.Invoke(s.Key, a);
                }
                catch (TargetInvocationException e)
                {
                    throw e.InnerException ?? e;
                }
                Array.Copy(a, args, Math.Min(a.Length, args.Length));
            }
            return args;
        }

        public override IMessage Invoke(IMessage msg)
        {
            IMethodCallMessage call = (IMethodCallMessage)msg;
            MethodInfo im = (MethodInfo)call.MethodBase;
            object[] args = call.Args;
            try
            {
                object ret = Dispatch(call.MethodName, im, args);
                return new ReturnMessage(ret, args, args.Length, call.LogicalCallContext, call);
            }
            catch (Exception e)
            {
                TargetInvocationException t = e as TargetInvocationException;
                return new ReturnMessage(t != null && t.InnerException != null ? t.InnerException : e, call);
            }
        }

        private object Dispatch(string name, MethodInfo im, object[] args)
        {
            if (im.DeclaringType == typeof(object))
            {
                switch (name)
                {
                    case "GetType": return im.ReturnType == typeof(Type) ? behavior.GetType() : null;
                    case "GetHashCode": return behavior.GetHashCode();
                    case "Equals": return args.Length == 1 && ReferenceEquals(args[0], GetTransparentProxy());
                    case "ToString": return behavior.ToString();
                }
            }
            object[] a = (object[])args.Clone();
            for (int i = 0; i < a.Length; i++)
            {
                if (a[i] == Missing.Value)
                {
                    a[i] = null;
                }
            }
            MethodInfo m = Find(name, a.Length);
            if (m != null)
            {
                ParameterInfo[] ps = m.GetParameters();
                for (int i = 0; i < ps.Length; i++)
                {
                    Type t = ps[i].ParameterType.IsByRef ? ps[i].ParameterType.GetElementType() : ps[i].ParameterType;
                    a[i] = Coerce(a[i], t);
                }
                object r;
                try
                {
                    r = m.Invoke(behavior, a);
                }
                catch (TargetInvocationException e)
                {
                    throw e.InnerException ?? e;
                }
                ParameterInfo[] ips = im.GetParameters();
                for (int i = 0; i < ips.Length && i < a.Length; i++)
                {
                    if (ips[i].ParameterType.IsByRef)
                    {
                        args[i] = Coerce(a[i], ips[i].ParameterType.GetElementType());
                    }
                }
                return Coerce(r, im.ReturnType);
            }
            object v;
            if (name.StartsWith("get_", StringComparison.Ordinal))
            {
                return behavior.Bag.TryGetValue(Key(name.Substring(4), a, a.Length), out v) ? Coerce(v, im.ReturnType) : Coerce(null, im.ReturnType);
            }
            if (name.StartsWith("set_", StringComparison.Ordinal) && a.Length >= 1)
            {
                behavior.Bag[Key(name.Substring(4), a, a.Length - 1)] = a[a.Length - 1];
                return null;
            }
            return Coerce(null, im.ReturnType);
        }

        private MethodInfo Find(string name, int arity)
        {
            foreach (MethodInfo m in behavior.GetType().GetMethods(BindingFlags.Public | BindingFlags.Instance))
            {
                if (m.Name == name && m.GetParameters().Length == arity && m.DeclaringType != typeof(object))
                {
                    return m;
                }
            }
            return null;
        }

        private static string Key(string name, object[] a, int count)
        {
            if (count == 0)
            {
                return name;
            }
            string[] parts = new string[count];
            for (int i = 0; i < count; i++)
            {
                parts[i] = Convert.ToString(a[i]);
            }
            return name + "[" + string.Join(",", parts) + "]";
        }

        internal static object Coerce(object v, Type t)
        {
            if (t == typeof(void))
            {
                return null;
            }
            if (v == null)
            {
                if (t == typeof(string))
                {
                    return "";
                }
                return t.IsValueType ? Activator.CreateInstance(t) : null;
            }
            if (t.IsInstanceOfType(v) || t == typeof(object))
            {
                return v;
            }
            if (t.IsEnum)
            {
                return Enum.ToObject(t, Convert.ChangeType(v, Enum.GetUnderlyingType(t)));
            }
            if (v is bool && t != typeof(string))
            {
                v = (bool)v ? -1 : 0;
            }
            if (v is IConvertible && typeof(IConvertible).IsAssignableFrom(t))
            {
                return Convert.ChangeType(v, t);
            }
            return v;
        }
    }

    /// <summary>Finds the stand-in control for a wrapper's class id.</summary>
    public static class OcxRegistry
    {
        internal static object Create(string clsid, Control host)
        {
            switch ((clsid ?? "").Trim('{', '}').ToLowerInvariant())
            {
                case "9d998140-b884-11ce-8d47-444553540000":
                    return new TListStandIn(host).GetTransparentProxy();
                case "0842d100-1e19-101b-9aaf-1a1626551e7c":
                    return new GraphStandIn(host).GetTransparentProxy();
                default:
                    return null;
            }
        }
    }
}
