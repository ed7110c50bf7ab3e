/*
 * Tests two event paths of the MSGrid interop: the AxGrid wrapper's multicaster, called as the
 * control calls its sink, and the internal GridEvents event provider, built by reflection on the
 * ConnectionPoints test container. The first test checks senders, arguments and ref write-backs in
 * call order. The second counts the sinks on the container to see advise and unadvise happen.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using AxMSGrid;
using Xunit;

namespace InteropTests
{
    public class MSGridTests
    {
        // The control calls the multicaster; each event reaches AxGrid's handlers with the wrapper
        // as sender, and the key handlers' changes go back through the ref arguments.
        [Fact]
        public void AxGridRaisesEventsFromItsMulticaster()
        {
            AxGrid ax = new AxGrid();
            AxGridEventMulticaster m = new AxGridEventMulticaster(ax);
            List<string> seen = new List<string>();
            // Every handler goes through this, so a sender other than ax fails the test at the
            // event that carried it, and seen keeps the raise order for the final comparison.
            Action<object, string> got = (s, what) => { Assert.Same(ax, s); seen.Add(what); };
            ax.RowColChange += (s, e) => got(s, "RowColChange");
            ax.SelChange += (s, e) => got(s, "SelChange");
            ax.ClickEvent += (s, e) => got(s, "Click");
            ax.DblClick += (s, e) => got(s, "DblClick");
            // Each key handler changes one field of e, so the asserts after each call can see
            // whether the multicaster copies e back into the caller's ref variable.
            ax.KeyDownEvent += (s, e) => { got(s, "KeyDown " + e.keyCode + " " + e.shift); e.keyCode = 0; };
            ax.KeyUpEvent += (s, e) => { got(s, "KeyUp " + e.keyCode + " " + e.shift); e.shift = 0; };
            ax.KeyPressEvent += (s, e) => { got(s, "KeyPress " + e.keyAscii); e.keyAscii = 66; };
            ax.MouseDownEvent += (s, e) => got(s, "MouseDown " + e.button + " " + e.shift + " " + e.x + " " + e.y);
            ax.MouseMoveEvent += (s, e) => got(s, "MouseMove " + e.button + " " + e.shift + " " + e.x + " " + e.y);
            ax.MouseUpEvent += (s, e) => got(s, "MouseUp " + e.button + " " + e.shift + " " + e.x + " " + e.y);

            // Calls go through the GridEvents interface, as the control would make them.
            MSGrid.GridEvents control = m;
            short key = 65, code = 13, shift = 1;
            control.RowColChange();
            control.SelChange();
            control.Click();
            control.DblClick();
            control.KeyDown(ref code, ref shift);
            Assert.Equal(0, code);
            // KeyDown's handler set code to 0, so resetting it makes KeyUp report 13 again; shift
            // is still 1 because KeyDown's handler left it alone.
            code = 13;
            control.KeyUp(ref code, ref shift);
            Assert.Equal(0, shift);
            control.KeyPress(ref key);
            Assert.Equal(66, key);
            control.MouseDown(1, 2, 30, 40);
            control.MouseMove(0, 0, 31, 41);
            control.MouseUp(1, 2, 32, 42);

            Assert.Equal(new[] { "RowColChange", "SelChange", "Click", "DblClick", "KeyDown 13 1", "KeyUp 13 1",
                "KeyPress 65", "MouseDown 1 2 30 40", "MouseMove 0 0 31 41", "MouseUp 1 2 32 42" }, seen);
        }

        // The provider advises a sink per handler on the GridEvents connection point, the sink
        // calls its handler, remove unadvises that sink (and before any add does nothing), and
        // Dispose unadvises the rest.
        [Fact]
        public void EventProviderAdvisesDeliversAndUnadvises()
        {
            ConnectionPoints cp = new ConnectionPoints();
            object provider = cp.Provider(typeof(MSGrid.GridClass).Assembly, "MSGrid.GridEvents_EventProvider");
            int clicks = 0;
            MSGrid.GridEvents_ClickEventHandler click = () => clicks++;
            MSGrid.GridEvents_KeyPressEventHandler press = (ref short k) => k = (short)(k + 1);
            ConnectionPoints.Call(provider, "remove_Click", click);
            ConnectionPoints.Call(provider, "add_Click", click);
            ConnectionPoints.Call(provider, "add_KeyPress", press);
            Assert.Equal(typeof(MSGrid.GridEvents).GUID, cp.Points.Keys.Single());
            Assert.Equal(2, cp.Sinks.Count());

            short key = 65;
            // Every sink gets both Click and KeyPress, yet clicks ends at 1 and key at 66, not 2
            // and 67: each sink forwards only the event its handler was added for. ToList copies
            // the sinks before any is called.
            foreach (MSGrid.GridEvents sink in cp.Sinks.ToList())
            {
                sink.Click();
                sink.KeyPress(ref key);
            }
            Assert.Equal(1, clicks);
            Assert.Equal(66, key);

            ConnectionPoints.Call(provider, "remove_Click", click);
            // The remaining sink is the KeyPress one, which ignores Click, so clicks staying at 1
            // shows the click sink no longer reaches its handler.
            foreach (MSGrid.GridEvents sink in cp.Sinks.ToList()) sink.Click();
            Assert.Equal(1, clicks);
            Assert.Single(cp.Sinks);

            ((IDisposable)provider).Dispose();
            Assert.Empty(cp.Sinks);
        }
    }
}
