/*
 * Tests the grid sample in which a Boolean Option column in both bands acts as radio buttons. Two
 * radio buttons on the form choose whether one option is picked per band or per rows collection.
 * Each test shows the form and calls DoEvents so binding and layout finish before bands and rows
 * are read. ClickOption sends a real mouse-down to a cell, so the grid's own radio handling, not a
 * direct value assignment, decides which cells end up set.
 */
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;
using ColumnStyle = Infragistics.Win.UltraWinGrid.ColumnStyle;

public class SamplesFormTests
{
    private static T Find<T>(Form form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true).Single();
    }

    [Fact]
    public void Load_BindsCategoriesWithProducts_AndOptionColumnsPickOnePerBand()
    {
        using (SamplesForm form = new SamplesForm())
        {
            form.Show();
            // Pending messages are processed here so the grid's rows and cell elements exist
            // before they are queried.
            Application.DoEvents();
            UltraGrid grid = Find<UltraGrid>(form, "ultraGrid1");
            // There are five top-level category rows, and the parent band's Option column is typed
            // bool.
            Assert.Equal(5, grid.Rows.Count);
            Assert.Equal(typeof(bool), grid.DisplayLayout.Bands[0].Columns["Option"].DataType);
            Assert.Equal(ColumnStyle.RadioButton, grid.DisplayLayout.Bands[0].Columns["Option"].Style);
            Assert.Equal(ColumnStyle.RadioButton, grid.DisplayLayout.Bands[1].Columns["Option"].Style);
            form.Close();
        }
    }

    [Fact]
    public void RowsCollectionChoice_GroupsOptionsPerRowsCollection_AndBandChoiceRestores()
    {
        using (SamplesForm form = new SamplesForm())
        {
            form.Show();
            Application.DoEvents();
            UltraGrid grid = Find<UltraGrid>(form, "ultraGrid1");

            Find<UltraRadioButton>(form, "ultraRadioButtonByRowsCollection").Checked = true;
            // Grouping by rows collection switches both bands to RadioButtonGroup.
            Assert.Equal(ColumnStyle.RadioButtonGroup, grid.DisplayLayout.Bands[0].Columns["Option"].Style);
            Assert.Equal(ColumnStyle.RadioButtonGroup, grid.DisplayLayout.Bands[1].Columns["Option"].Style);

            // Choosing by band again turns the child band back to plain RadioButton.
            Find<UltraRadioButton>(form, "ultraRadioButtonByBand").Checked = true;
            Assert.Equal(ColumnStyle.RadioButton, grid.DisplayLayout.Bands[1].Columns["Option"].Style);
            form.Close();
        }
    }

    private static bool ClickOption(UltraGrid grid, UltraGridRow row)
    {
        // GetUIElement needs the cell to be laid out. Its Rect is in grid coordinates, so a
        // 5-pixel offset from the corner lands inside the cell.
        Rectangle cell = row.Cells["Option"].GetUIElement(null, null).Rect;
        // OnMouseDown is protected on Control, so reflection calls it with a single left click;
        // this goes through the grid's mouse handling as a user's click would.
        typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, cell.X + 5, cell.Y + 5, 0) });
        // true.Equals is false for null or DBNull, so a cell with no value counts as not chosen.
        return true.Equals(row.Cells["Option"].Value);
    }

    [Fact]
    public void ClickingOptions_PicksOnePerBand_OrOnePerRowsCollection()
    {
        using (SamplesForm form = new SamplesForm())
        {
            form.Show();
            Application.DoEvents();
            UltraGrid grid = Find<UltraGrid>(form, "ultraGrid1");
            // chai and chang are siblings under the first category. aniseed lies under the second,
            // so it is in the same band but in a different rows collection.
            UltraGridRow chai = grid.Rows[0].ChildBands[0].Rows[0], chang = grid.Rows[0].ChildBands[0].Rows[1], aniseed = grid.Rows[1].ChildBands[0].Rows[0];
            Assert.True(ClickOption(grid, chai));
            Assert.True(ClickOption(grid, aniseed));
            // Per band, choosing aniseed clears chai even though the two rows have different
            // parents.
            Assert.False(true.Equals(chai.Cells["Option"].Value));

            Find<UltraRadioButton>(form, "ultraRadioButtonByRowsCollection").Checked = true;
            // Per rows collection, choosing chang, chai's sibling, leaves aniseed's choice set
            // because it belongs to another collection.
            Assert.True(ClickOption(grid, chang));
            Assert.True(true.Equals(aniseed.Cells["Option"].Value));
            form.Close();
        }
    }
}
