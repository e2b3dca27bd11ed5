/*
 * Tests a grid sample whose form handles column resizing itself when the grid's own sizing is off.
 * Mouse input is simulated by invoking Control's protected OnMouseDown, OnMouseMove and OnMouseUp
 * through reflection. MoveTo also puts the real cursor over the same grid point, so code that
 * reads either the event arguments or Cursor.Position sees one position. The tests use header
 * rectangles from the grid's UI elements to find edge and inside points, then check column widths,
 * selection cancelling, auto-fit restoring and the style library combo. ProgramTests runs the
 * entry point and closes the shown form from an Idle handler.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ColumnSizing.Tests
{
    public class ColumnSizingTests : IDisposable
    {
        private readonly ColumnSizing form = new ColumnSizing();

        public ColumnSizingTests()
        {
            // Placing the form at the screen's origin keeps it on screen, so the real cursor set
            // in MoveTo can lie over the grid.
            this.form.StartPosition = FormStartPosition.Manual;
            this.form.Location = new Point(0, 0);
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraGrid Grid
        {
            // Looked up on each use. Find throws if the name is missing or duplicated.
            get { return this.Find<UltraGrid>("ultraGrid1"); }
        }

        /// <summary>
        /// The On* methods are protected instance members of Control. Invoking them raises the
        /// events as if the input had arrived, with no real mouse needed.
        /// </summary>
        private static void Raise(Control control, string method, MouseEventArgs e)
        {
            typeof(Control).GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { e });
        }

        private void MoveTo(Point gridPoint)
        {
            // PointToScreen turns the grid-relative point into screen coordinates for the cursor,
            // while the event itself gets the grid-relative point.
            Cursor.Position = this.Grid.PointToScreen(gridPoint);
            Raise(this.Grid, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, gridPoint.X, gridPoint.Y, 0));
        }

        [Fact]
        public void Load_BindsCategoriesWithProducts_AndTurnsOffTheGridsOwnSizing()
        {
            // Band 0 holds 8 category rows, and band 1 is the related products band keyed by the
            // relation name.
            Assert.Equal(8, this.Grid.Rows.Count);
            Assert.Equal("CategoriesProducts", this.Grid.DisplayLayout.Bands[1].Key);
            // The grid's own sizing and moving are off here; the form's mouse handling does the
            // resizing.
            Assert.Equal(AllowColSizing.None, this.Grid.DisplayLayout.Override.AllowColSizing);
            Assert.Equal(AllowColMoving.NotAllowed, this.Grid.DisplayLayout.Override.AllowColMoving);
        }

        [Fact]
        public void DraggingAHeadersRightEdge_ResizesThatColumn()
        {
            UltraGridColumn column = this.Grid.DisplayLayout.Bands[0].Columns["CategoryName"];
            Rectangle header = column.Header.GetUIElement().Rect;
            // The point sits on the header's right boundary, halfway down, where a press must
            // start a resize.
            Point edge = new Point(header.Right, header.Top + header.Height / 2);
            UltraGridColumn description = this.Grid.DisplayLayout.Bands[0].Columns["Description"];
            int descriptionWidth = description.Width;

            this.MoveTo(edge);
            Raise(this.Grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, edge.X, edge.Y, 0));
            // A drag of 25 pixels to the right must widen the column by exactly 25, for example
            // from 100 to 125. The header element's drawn width must follow, and the neighbouring
            // column must keep its width.
            this.MoveTo(new Point(edge.X + 25, edge.Y));
            Assert.Equal(header.Width + 25, column.Width);
            Assert.Equal(header.Width + 25, column.Header.GetUIElement().Rect.Width);
            Assert.Equal(descriptionWidth, description.Width);
            // This point lies 30 pixels left of the header's left edge, which would give a width
            // of −30. The width stays at 1, the smallest allowed.
            this.MoveTo(new Point(edge.X - header.Width - 30, edge.Y));
            Assert.Equal(1, column.Width);
            Raise(this.Grid, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, edge.X - header.Width - 30, edge.Y, 0));

            // After the button is released, a further move with no press must not resize, so the
            // width stays at 1.
            this.MoveTo(new Point(edge.X + 40, edge.Y));
            Assert.Equal(1, column.Width);
        }

        [Fact]
        public void PressingInsideAHeader_DoesNotResize()
        {
            UltraGridColumn column = this.Grid.DisplayLayout.Bands[0].Columns["CategoryName"];
            Rectangle header = column.Header.GetUIElement().Rect;
            // A point in the middle of the header, away from both edges.
            Point inside = new Point(header.Left + header.Width / 2, header.Top + header.Height / 2);

            this.MoveTo(inside);
            Raise(this.Grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, inside.X, inside.Y, 0));
            this.MoveTo(new Point(inside.X + 30, inside.Y));
            // Pressing here and dragging 30 pixels must leave the width as it was.
            Assert.Equal(header.Width, column.Width);
        }

        [Fact]
        public void WhileResizing_SelectionChangesAreCancelled()
        {
            UltraGridColumn column = this.Grid.DisplayLayout.Bands[0].Columns["Description"];
            Rectangle header = column.Header.GetUIElement().Rect;
            // One pixel inside the right edge and near the top still counts as the resize edge.
            Point edge = new Point(header.Right - 1, header.Top + 2);
            this.MoveTo(edge);

            BeforeSelectChangeEventArgs before = new BeforeSelectChangeEventArgs(typeof(UltraGridRow));
            Raise(this.Grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, edge.X, edge.Y, 0));
            // While the resize drag is active, the form's BeforeSelectChange handler must cancel
            // selection changes.
            RaiseBeforeSelectChange(before);
            Assert.True(before.Cancel);

            Raise(this.Grid, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, edge.X, edge.Y, 0));
            BeforeSelectChangeEventArgs after = new BeforeSelectChangeEventArgs(typeof(UltraGridRow));
            // After mouse up the same event must pass through uncancelled, so the cancelling lasts
            // only for the drag.
            RaiseBeforeSelectChange(after);
            Assert.False(after.Cancel);
        }

        private void RaiseBeforeSelectChange(BeforeSelectChangeEventArgs e)
        {
            // The event's backing delegate is read from UltraGrid's non-public field of the same
            // name. DynamicInvoke then calls every handler subscribed to it, which raises the
            // event without any real selection change.
            Delegate handlers = (Delegate)typeof(UltraGrid).GetField("BeforeSelectChange", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.Grid);
            handlers.DynamicInvoke(this.Grid, e);
        }

        [Fact]
        public void DefaultColumnSizingCheckBox_HandsSizingBackToTheGrid()
        {
            UltraCheckEditor check = this.Find<UltraCheckEditor>("chkDefaultColumnSizing");
            check.Checked = true;
            // Checking the box hands sizing back to the grid, so AllowColSizing becomes Default.
            Assert.Equal(AllowColSizing.Default, this.Grid.DisplayLayout.Override.AllowColSizing);

            // The grid sizes the column itself: the drag goes by the mouse's place in the grid.
            UltraGridColumn column = this.Grid.DisplayLayout.Bands[0].Columns["CategoryName"];
            Rectangle header = column.Header.GetUIElement().Rect;
            Point edge = new Point(header.Right, header.Top + header.Height / 2);
            Raise(this.Grid, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, edge.X, edge.Y, 0));
            Raise(this.Grid, "OnMouseMove", new MouseEventArgs(MouseButtons.Left, 0, edge.X - 40, edge.Y, 0));
            Raise(this.Grid, "OnMouseUp", new MouseEventArgs(MouseButtons.Left, 1, edge.X - 40, edge.Y, 0));
            // The grid's own drag, 40 pixels to the left, narrows the column by 40. For example, a
            // header of width 100 ending at 200 gives width 60 and a right edge at 160.
            Assert.Equal(header.Width - 40, column.Width);
            Assert.Equal(header.Right - 40, column.Header.GetUIElement().Rect.Right);

            check.Checked = false;
            // Unchecking turns the grid's sizing off again.
            Assert.Equal(AllowColSizing.None, this.Grid.DisplayLayout.Override.AllowColSizing);
        }

        [Fact]
        public void AutoFitCheckBox_FitsColumns_AndRestoresTheWidthsWhenTurnedOff()
        {
            UltraGridColumn column = this.Grid.DisplayLayout.Bands[0].Columns["CategoryName"];
            // 140 is the width expected back once auto-fit is turned off.
            column.Width = 140;
            UltraCheckEditor check = this.Find<UltraCheckEditor>("chkAutoFitToColumn");

            check.Checked = true;
            Assert.Equal(AutoFitStyle.ResizeAllColumns, this.Grid.DisplayLayout.AutoFitStyle);
            // The columns now fill the grid's width.
            Assert.InRange(this.Grid.DisplayLayout.Bands[0].Columns["Description"].Header.GetUIElement().Rect.Right, this.Grid.ClientSize.Width - 4, this.Grid.ClientSize.Width);

            // This width is set while auto-fit is on. Turning auto-fit off must bring back 140,
            // the width from before fitting, not 60.
            column.Width = 60;
            check.Checked = false;
            Assert.Equal(AutoFitStyle.None, this.Grid.DisplayLayout.AutoFitStyle);
            Assert.Equal(140, column.Width);
        }

        [Fact]
        public void StyleLibraryCombo_ListsTheEmbeddedLibraries_AndAppliesTheWindows8OneToTheGrid()
        {
            UltraComboEditor combo = this.Find<UltraComboEditor>("cmbAppStyleLibrary");
            // On load the combo selects this library and the grid uses it.
            Assert.Equal("Windows8-DarkGray-Green", combo.SelectedItem.DisplayText);
            Assert.Equal("Windows8-DarkGray-Green", this.Grid.StyleLibraryName);
        }

        [Fact]
        public void TypingANameNoLibraryHas_InTheStyleLibraryCombo_KeepsTheLibrary()
        {
            UltraComboEditor combo = this.Find<UltraComboEditor>("cmbAppStyleLibrary");
            // Text that matches no item leaves no item selected. The grid must keep the library it
            // had.
            combo.Text = "Windows";
            Assert.Null(combo.SelectedItem);
            Assert.Equal("Windows8-DarkGray-Green", this.Grid.StyleLibraryName);
        }
    }

    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            ColumnSizing shown = null;
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<ColumnSizing>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Here Program is a separate non-public type in the sample's assembly. It is found by
            // name and its parameterless static Main is invoked.
            typeof(ColumnSizing).Assembly.GetType("ColumnSizing.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            Assert.True(shown.IsDisposed);
        }
    }
}
