using System;
using System.Linq;
using AxTDCLib;
using TDCLib;
using Xunit;

namespace InteropTests
{
    public class TDCLibTests
    {
        [Fact]
        public void AxCTDCCtl_RaisesOnreadystatechange_WithWrapperAsSender()
        {
            var ax = new AxCTDCCtl();
            object sender = null;
            EventArgs args = null;
            ax.onreadystatechange += (s, e) => { sender = s; args = e; };

            new AxCTDCCtlEventMulticaster(ax).onreadystatechange();

            Assert.Same(ax, sender);
            Assert.NotNull(args);
        }

        [Fact]
        public void EventProvider_DeliversOnreadystatechange_AndUnadvises()
        {
            var cp = new ConnectionPoints();
            var provider = cp.Provider(typeof(ITDCCtlEvents).Assembly, "TDCLib.ITDCCtlEvents_EventProvider");
            int first = 0, second = 0;
            ITDCCtlEvents_onreadystatechangeEventHandler h1 = () => first++;
            ITDCCtlEvents_onreadystatechangeEventHandler h2 = () => second++;

            ConnectionPoints.Call(provider, "add_onreadystatechange", h1);
            ConnectionPoints.Call(provider, "add_onreadystatechange", h2);
            Assert.Equal(typeof(ITDCCtlEvents).GUID, cp.Points.Keys.Single());
            foreach (ITDCCtlEvents sink in cp.Sinks.ToList()) sink.onreadystatechange();
            Assert.Equal(1, first);
            Assert.Equal(1, second);

            // Removing one handler unadvises its sink only.
            ConnectionPoints.Call(provider, "remove_onreadystatechange", h1);
            foreach (ITDCCtlEvents sink in cp.Sinks.ToList()) sink.onreadystatechange();
            Assert.Equal(1, first);
            Assert.Equal(2, second);

            // Dispose (through Finalize) unadvises the sinks that remain.
            ((IDisposable)provider).Dispose();
            Assert.Empty(cp.Sinks);
        }
    }
}
