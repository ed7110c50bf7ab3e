using System;
using System.Collections.Generic;
using System.Reflection;
using System.Runtime.InteropServices;

namespace InteropTests
{
    // A managed connection point container: what a COM control hands its event providers, here
    // keeping the advised sinks of each event interface so that a test can call them.
    public class ConnectionPoints : UCOMIConnectionPointContainer
    {
        public readonly Dictionary<Guid, Point> Points = new Dictionary<Guid, Point>();

        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            if (!Points.ContainsKey(riid)) Points[riid] = new Point();
            ppCP = Points[riid];
        }

        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) { throw new NotSupportedException(); }

        // The sinks advised on the one interface asked for so far.
        public IEnumerable<object> Sinks { get { foreach (Point p in Points.Values) foreach (object s in p.Sinks.Values) yield return s; } }

        // An event provider of an interop assembly (they are internal), made on this container.
        public object Provider(Assembly assembly, string typeName)
        {
            return Activator.CreateInstance(assembly.GetType(typeName, true), BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic, null, new object[] { this }, null);
        }

        // Calls a provider's add_X or remove_X with a handler.
        public static void Call(object provider, string method, Delegate handler)
        {
            try { provider.GetType().GetMethod(method).Invoke(provider, new object[] { handler }); }
            catch (TargetInvocationException e) { throw e.InnerException; }
        }

        public class Point : UCOMIConnectionPoint
        {
            public readonly Dictionary<int, object> Sinks = new Dictionary<int, object>();
            int last;

            public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++last; Sinks.Add(pdwCookie, pUnkSink); }
            public void Unadvise(int dwCookie) { Sinks.Remove(dwCookie); }
            public void GetConnectionInterface(out Guid pIID) { throw new NotSupportedException(); }
            public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) { throw new NotSupportedException(); }
            public void EnumConnections(out UCOMIEnumConnections ppEnum) { throw new NotSupportedException(); }
        }
    }
}
