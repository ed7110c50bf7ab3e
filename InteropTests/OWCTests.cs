/*
 * Drives the AxOWC wrappers of four controls (chart space, data source control, spreadsheet and
 * pivot table) through their event multicasters. Each test subscribes to every event of one
 * wrapper, calls the multicaster's sink methods in a fixed order, and compares the recorded names
 * with that order. One Info object is passed as the event info, and handlers check by reference
 * that their arguments carry it; the pivot table's reason arguments are checked the same way by
 * value.
 */
using System;
using System.Collections.Generic;
using AxOWC;
using Xunit;

namespace InteropTests
{
    // The OWC wrappers' event paths: each multicaster, called as the control calls its sink, raises
    // the wrapper's events with the wrapper as sender and the event's info object.
    public class OWCTests
    {
        /// <summary>
        /// Implements the three event info interfaces with an empty body, so one instance can be
        /// passed to the chart, spreadsheet and data source sinks alike.
        /// </summary>
        class Info : OWC.WCChartEventInfo, OWC.SpreadsheetEventInfo, OWC.DSCEventInfo { }

        /// <summary>
        /// Compared by reference in the handlers: e.chartEventInfo == info holds only if the
        /// multicaster passed this very object through to the event arguments.
        /// </summary>
        readonly Info info = new Info();
        /// <summary>
        /// Names in the order the handlers ran; xUnit makes a new OWCTests instance for each test,
        /// so each test starts with an empty list.
        /// </summary>
        readonly List<string> got = new List<string>();

        /// <summary>
        /// Shared by every handler: it fails when the sender is not the wrapper, or when carried is
        /// false, naming the event in the failure message, and otherwise records the name.
        /// </summary>
        void Seen(object wrapper, object sender, string name, bool carried)
        {
            Assert.Same(wrapper, sender);
            Assert.True(carried, name);
            got.Add(name);
        }

        [Fact]
        public void AxChartSpace_MulticasterRaisesEvents()
        {
            var ax = new AxChartSpace();
            var sink = new AxChartSpaceEventMulticaster(ax);
            // SelectionChange and DataSetChange take no argument from the sink, so their handlers
            // only check that e is not null.
            ax.SelectionChange += (s, e) => Seen(ax, s, "SelectionChange", e != null);
            ax.MouseUpEvent += (s, e) => Seen(ax, s, "MouseUp", e.chartEventInfo == info);
            ax.MouseMoveEvent += (s, e) => Seen(ax, s, "MouseMove", e.chartEventInfo == info);
            ax.MouseDownEvent += (s, e) => Seen(ax, s, "MouseDown", e.chartEventInfo == info);
            ax.KeyUpEvent += (s, e) => Seen(ax, s, "KeyUp", e.chartEventInfo == info);
            ax.KeyPressEvent += (s, e) => Seen(ax, s, "KeyPress", e.chartEventInfo == info);
            ax.KeyDownEvent += (s, e) => Seen(ax, s, "KeyDown", e.chartEventInfo == info);
            ax.ClickEvent += (s, e) => Seen(ax, s, "Click", e.chartEventInfo == info);
            ax.DblClick += (s, e) => Seen(ax, s, "DblClick", e.chartEventInfo == info);
            ax.DataSetChange += (s, e) => Seen(ax, s, "DataSetChange", e != null);

            // Called in the order the handlers were added, so the expected list below matches
            // both; a missing, doubled or misrouted event changes the list.
            sink.SelectionChange(); sink.MouseUp(info); sink.MouseMove(info); sink.MouseDown(info);
            sink.KeyUp(info); sink.KeyPress(info); sink.KeyDown(info); sink.Click(info);
            sink.DblClick(info); sink.DataSetChange();

            Assert.Equal(new[] { "SelectionChange", "MouseUp", "MouseMove", "MouseDown", "KeyUp", "KeyPress",
                "KeyDown", "Click", "DblClick", "DataSetChange" }, got);
        }

        [Fact]
        public void AxDataSourceControl_MulticasterRaisesEvents()
        {
            var ax = new AxDataSourceControl();
            // Typed as the control's event interface, so each call goes through that interface as
            // the control would make it.
            OWC._DataSourceControlEvent sink = new AxDataSourceControlEventMulticaster(ax);
            ax.Current += (s, e) => Seen(ax, s, "Current", e.dSCEventInfo == info);
            ax.BeforeExpand += (s, e) => Seen(ax, s, "BeforeExpand", e.dSCEventInfo == info);
            ax.BeforeCollapse += (s, e) => Seen(ax, s, "BeforeCollapse", e.dSCEventInfo == info);
            ax.BeforeFirstPage += (s, e) => Seen(ax, s, "BeforeFirstPage", e.dSCEventInfo == info);
            ax.BeforePreviousPage += (s, e) => Seen(ax, s, "BeforePreviousPage", e.dSCEventInfo == info);
            ax.BeforeNextPage += (s, e) => Seen(ax, s, "BeforeNextPage", e.dSCEventInfo == info);
            ax.BeforeLastPage += (s, e) => Seen(ax, s, "BeforeLastPage", e.dSCEventInfo == info);
            ax.DataError += (s, e) => Seen(ax, s, "DataError", e.dSCEventInfo == info);
            ax.DataPageComplete += (s, e) => Seen(ax, s, "DataPageComplete", e.dSCEventInfo == info);

            sink.Current(info); sink.BeforeExpand(info); sink.BeforeCollapse(info); sink.BeforeFirstPage(info);
            sink.BeforePreviousPage(info); sink.BeforeNextPage(info); sink.BeforeLastPage(info);
            sink.DataError(info); sink.DataPageComplete(info);

            // Nine names for nine calls: each sink method must raise its own event exactly once.
            Assert.Equal(new[] { "Current", "BeforeExpand", "BeforeCollapse", "BeforeFirstPage", "BeforePreviousPage",
                "BeforeNextPage", "BeforeLastPage", "DataError", "DataPageComplete" }, got);
        }

        [Fact]
        public void AxSpreadsheet_MulticasterRaisesEvents()
        {
            var ax = new AxSpreadsheet();
            // Calls go through IWebCalcEventSink, as with the data source control.
            OWC.IWebCalcEventSink sink = new AxSpreadsheetEventMulticaster(ax);
            ax.ViewChange += (s, e) => Seen(ax, s, "ViewChange", e.eventInfo == info);
            ax.StartEdit += (s, e) => Seen(ax, s, "StartEdit", e.eventInfo == info);
            ax.SelectionChanging += (s, e) => Seen(ax, s, "SelectionChanging", e.eventInfo == info);
            ax.SelectionChange += (s, e) => Seen(ax, s, "SelectionChange", e.eventInfo == info);
            ax.MouseUpEvent += (s, e) => Seen(ax, s, "MouseUp", e.eventInfo == info);
            ax.MouseOver += (s, e) => Seen(ax, s, "MouseOver", e.eventInfo == info);
            ax.MouseOut += (s, e) => Seen(ax, s, "MouseOut", e.eventInfo == info);
            ax.MouseDownEvent += (s, e) => Seen(ax, s, "MouseDown", e.eventInfo == info);
            ax.KeyUpEvent += (s, e) => Seen(ax, s, "KeyUp", e.eventInfo == info);
            ax.KeyPressEvent += (s, e) => Seen(ax, s, "KeyPress", e.eventInfo == info);
            ax.KeyDownEvent += (s, e) => Seen(ax, s, "KeyDown", e.eventInfo == info);
            ax.EndEdit += (s, e) => Seen(ax, s, "EndEdit", e.eventInfo == info);
            ax.DblClick += (s, e) => Seen(ax, s, "DblClick", e.eventInfo == info);
            ax.Command += (s, e) => Seen(ax, s, "Command", e.eventInfo == info);
            ax.ClickEvent += (s, e) => Seen(ax, s, "Click", e.eventInfo == info);
            ax.Change += (s, e) => Seen(ax, s, "Change", e.eventInfo == info);
            ax.CancelEdit += (s, e) => Seen(ax, s, "CancelEdit", e.eventInfo == info);
            ax.Calculate += (s, e) => Seen(ax, s, "Calculate", e.eventInfo == info);
            ax.BeforeCommand += (s, e) => Seen(ax, s, "BeforeCommand", e.eventInfo == info);

            sink.ViewChange(info); sink.StartEdit(info); sink.SelectionChanging(info); sink.SelectionChange(info);
            sink.MouseUp(info); sink.MouseOver(info); sink.MouseOut(info); sink.MouseDown(info);
            sink.KeyUp(info); sink.KeyPress(info); sink.KeyDown(info); sink.EndEdit(info);
            sink.DblClick(info); sink.Command(info); sink.Click(info); sink.Change(info);
            sink.CancelEdit(info); sink.Calculate(info); sink.BeforeCommand(info);

            // All nineteen subscribed events of the spreadsheet wrapper, in call order, each of
            // them carrying the same info object.
            Assert.Equal(new[] { "ViewChange", "StartEdit", "SelectionChanging", "SelectionChange", "MouseUp",
                "MouseOver", "MouseOut", "MouseDown", "KeyUp", "KeyPress", "KeyDown", "EndEdit", "DblClick",
                "Command", "Click", "Change", "CancelEdit", "Calculate", "BeforeCommand" }, got);
        }

        [Fact]
        public void AxPivotTable_MulticasterRaisesEvents()
        {
            var ax = new AxPivotTable();
            OWC.IPivotControlEvents sink = new AxPivotTableEventMulticaster(ax);
            // Reason values cast from distinct integers; each handler that takes a reason compares
            // e.reason with the value passed to its sink method, so a reason altered on the way
            // through fails the test.
            var table = (OWC.PivotTableReasonEnum)1;
            var query = (OWC.PivotQueryReasonEnum)2;
            var view = (OWC.PivotViewReasonEnum)3;
            // QueryComplete, DblClick, Click and SelectionChange take no arguments, so their
            // handlers only check that e is not null.
            ax.QueryComplete += (s, e) => Seen(ax, s, "QueryComplete", e != null);
            ax.PivotTableChange += (s, e) => Seen(ax, s, "PivotTableChange", e.reason == table);
            ax.Query += (s, e) => Seen(ax, s, "Query", e.reason == query);
            ax.DblClick += (s, e) => Seen(ax, s, "DblClick", e != null);
            ax.ClickEvent += (s, e) => Seen(ax, s, "Click", e != null);
            ax.ViewChange += (s, e) => Seen(ax, s, "ViewChange", e.reason == view);
            ax.SelectionChange += (s, e) => Seen(ax, s, "SelectionChange", e != null);

            sink.QueryComplete(); sink.PivotTableChange(table); sink.Query(query); sink.DblClick();
            sink.Click(); sink.ViewChange(view); sink.SelectionChange();

            // Seven events in call order, three of which carried a reason that was checked on the
            // way.
            Assert.Equal(new[] { "QueryComplete", "PivotTableChange", "Query", "DblClick", "Click", "ViewChange",
                "SelectionChange" }, got);
        }
    }
}
