using System;
using System.Collections.Generic;
using System.Linq;
using AxprjSCGrid;
using Xunit;

namespace InteropTests
{
    public class SCGridTests
    {
        // The control calls the multicaster through its event interface; AxSCGrid raises each
        // event with itself as sender, and the multicaster copies ref arguments back from e.
        [Fact]
        public void AxSCGrid_RaisesEventsFromItsMulticaster()
        {
            AxSCGrid ax = new AxSCGrid();
            prjSCGrid.__SCGrid control = new AxSCGridEventMulticaster(ax);
            List<string> raised = new List<string>();
            List<object> senders = new List<object>();
            ax.SearchResult += (s, e) => { senders.Add(s); raised.Add("SearchResult " + e.idSearch + " " + e.pos); e.pos = 42; };
            ax.CellChange += (s, e) => { senders.Add(s); raised.Add("CellChange " + e.row + " " + e.col + " " + e.bCancel); e.bCancel = true; };
            ax.PopulateGrid += (s, e) => { senders.Add(s); raised.Add("PopulateGrid " + e.offset + " " + e.startRow + " " + e.endRow); };
            ax.SplitColsEvent += (s, e) => { senders.Add(s); raised.Add("SplitCols " + e.cols); };
            ax.ClickEvent += (s, e) => { senders.Add(s); raised.Add("Click"); };

            short pos = 7;
            control.SearchResult(3, ref pos);
            bool cancel = false;
            control.CellChange(2, 4, ref cancel);
            control.PopulateGrid(100, 1, 20);
            control.SplitCols(2);
            control.Click();

            Assert.Equal(new[] { "SearchResult 3 7", "CellChange 2 4 False", "PopulateGrid 100 1 20", "SplitCols 2", "Click" }, raised);
            Assert.All(senders, s => Assert.Same(ax, s));
            Assert.Equal(42, pos);
            Assert.True(cancel);
        }

        // The provider advises a sink on the control's __SCGrid connection point when a handler
        // is added, the sink calls the handler, and remove and Dispose unadvise; a remove with
        // nothing left to remove does nothing.
        [Fact]
        public void SCGridEventProvider_DeliversAndUnadvises()
        {
            ConnectionPoints points = new ConnectionPoints();
            object provider = points.Provider(typeof(prjSCGrid.__SCGrid).Assembly, "prjSCGrid.__SCGrid_EventProvider");
            short got = 0;
            prjSCGrid.__SCGrid_SearchResultEventHandler handler = (short id, ref short pos) => { got = id; pos = 9; };

            ConnectionPoints.Call(provider, "add_SearchResult", handler);
            Assert.Equal(typeof(prjSCGrid.__SCGrid).GUID, points.Points.Keys.Single());
            short p = 1;
            ((prjSCGrid.__SCGrid)points.Sinks.Single()).SearchResult(5, ref p);
            Assert.Equal(5, got);
            Assert.Equal(9, p);

            ConnectionPoints.Call(provider, "remove_SearchResult", handler);
            Assert.Empty(points.Sinks);
            ConnectionPoints.Call(provider, "remove_SearchResult", handler);

            ConnectionPoints.Call(provider, "add_SearchResult", handler);
            ConnectionPoints.Call(provider, "add_Click", new prjSCGrid.__SCGrid_ClickEventHandler(() => { }));
            Assert.Equal(2, points.Sinks.Count());
            ((IDisposable)provider).Dispose();
            Assert.Empty(points.Sinks);
        }
    }
}
