using System.Collections.Generic;
using AxvsFlexLib;
using Xunit;

namespace InteropTests
{
    public class vsFlexLibTests
    {
        // The control calls its sink through _DvsFlexArrayEvents; here the test does, on the
        // multicaster that CreateSink would advise (no ActiveX host runs here).
        [Fact]
        public void MulticasterRaisesEventsOnTheWrapperAndReturnsRefAnswers()
        {
            AxvsFlexArray ax = new AxvsFlexArray();
            vsFlexLib._DvsFlexArrayEvents sink = new AxvsFlexArrayEventMulticaster(ax);
            List<string> seen = new List<string>();

            ax.ClickEvent += (s, e) => { Assert.Same(ax, s); seen.Add("Click"); };
            ax.Compare += (s, e) =>
            {
                Assert.Same(ax, s);
                seen.Add("Compare " + e.row1 + "," + e.row2 + "," + e.cmp);
                e.cmp = -1;
            };
            ax.BeforeEdit += (s, e) =>
            {
                Assert.Same(ax, s);
                seen.Add("BeforeEdit " + e.row + "," + e.col + "," + e.cancel);
                e.cancel = true;
            };

            sink.Click();
            int row1 = 5, row2 = 6;
            short cmp = 1;
            sink.Compare(ref row1, ref row2, ref cmp);
            bool cancel = false;
            sink.BeforeEdit(7, 8, ref cancel);

            Assert.Equal(new[] { "Click", "Compare 5,6,1", "BeforeEdit 7,8,False" }, seen);
            Assert.Equal(-1, cmp);
            Assert.Equal(5, row1);
            Assert.Equal(6, row2);
            Assert.True(cancel);
        }
    }
}
