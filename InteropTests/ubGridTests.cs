using System;
using System.Collections.Generic;
using System.Windows.Forms;
using AxubGridControl;
using Xunit;

namespace InteropTests
{
    public class ubGridTests
    {
        private static AxubGrid GridOnForm(Form form)
        {
            AxubGrid grid = new AxubGrid();
            grid.Size = new System.Drawing.Size(300, 200);
            ((System.ComponentModel.ISupportInitialize)grid).BeginInit();
            form.Controls.Add(grid);
            ((System.ComponentModel.ISupportInitialize)grid).EndInit();
            form.Show();
            return grid;
        }

        private static void Type(AxubGrid grid, int row, int col, string text)
        {
            DataGridView view = (DataGridView)grid.Controls[0];
            view.CurrentCell = view[col - 1, row - 1];
            if (view.BeginEdit(false))
            {
                view.EditingControl.Text = text;
                view.EndEdit();
            }
        }

        [Fact]
        public void CellsAreWrittenAndReadAsTheProgramDoes()
        {
            using (Form form = new Form())
            {
                AxubGrid grid = GridOnForm(form);
                Assert.Equal(1, grid.Rows);
                grid.set_ColAllowEdit(1, false);
                grid.Cols = 3;
                grid.Rows = 2;
                grid.Row = 1; grid.Col = 2;
                grid.CtlText = "Vector(1)";
                grid.Row = 2; grid.Col = 3;
                grid.CtlText = "0.5";
                grid.Row = 0;
                Assert.Equal("", grid.CtlText);
                grid.Row = 5;
                Assert.Equal(5, grid.Rows);
                Assert.Equal("", grid.CtlText);
                grid.Row = 1; grid.Col = 2;
                Assert.Equal("Vector(1)", grid.CtlText);
                grid.Row = 2; grid.Col = 3;
                Assert.Equal("0.5", grid.CtlText);
                Assert.False(grid.get_ColAllowEdit(1));
                Type(grid, 2, 1, "typed");
                grid.Col = 1;
                Assert.Equal("", grid.CtlText);
            }
        }

        [Fact]
        public void AUsersEditReachesCtlTextAndAfterEditUnlessBeforeEditCancels()
        {
            using (Form form = new Form())
            {
                AxubGrid grid = GridOnForm(form);
                grid.Cols = 3;
                grid.Rows = 3;
                List<string> edits = new List<string>();
                grid.AfterEdit += (sender, e) => { Assert.Same(grid, sender); edits.Add(e.row + "," + e.col + "=" + e.newValue); };
                Type(grid, 2, 3, "0.25");
                Assert.Equal(new[] { "2,3=0.25" }, edits);
                Assert.Equal(2, grid.Row);
                Assert.Equal(3, grid.Col);
                Assert.Equal("0.25", grid.CtlText);

                grid.BeforeEdit += (sender, e) => e.cancel = true;
                Type(grid, 3, 2, "9");
                grid.Row = 3; grid.Col = 2;
                Assert.Equal("", grid.CtlText);
                Assert.Single(edits);
            }
        }

        [Fact]
        public void TheEventProviderDeliversTheGridsEventsUntilRemoved()
        {
            ubGridStub.ubGrid grid = new ubGridStub.ubGrid();
            object provider = Activator.CreateInstance(typeof(ubGridControl.__ubGrid).Assembly.GetType("ubGridControl.__ubGrid_EventProvider", true),
                System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.NonPublic, null, new object[] { grid }, null);
            List<string> moves = new List<string>();
            ubGridControl.__ubGrid_RowColChangeEventHandler handler = (row, col) => moves.Add(row + "," + col);
            ConnectionPoints.Call(provider, "remove_RowColChange", handler);
            ConnectionPoints.Call(provider, "add_RowColChange", handler);
            ((ubGridControl._ubGrid)grid).Row = 3;
            Assert.Equal(new[] { "1,1" }, moves);
            ConnectionPoints.Call(provider, "remove_RowColChange", handler);
            ((ubGridControl._ubGrid)grid).Row = 4;
            Assert.Single(moves);
        }
    }
}
