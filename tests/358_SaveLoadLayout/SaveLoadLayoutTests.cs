/*
 * Drives the SaveLoadLayout sample form through its private controls, which it reaches by
 * reflection. Each test gets a new form in its own temporary working directory, so files saved by
 * one test never reach another. The tests set combo and check box values or click the save and
 * load buttons. They then check the grid's band, layout and the on-screen rectangles of rows and
 * headers. Several tests depend on the Load handler's initial layout, such as ResizeAllColumns and
 * StandardLabels.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

public class SaveLoadLayoutTests : IDisposable
{
    /// <summary>
    /// Covers public and non-public instance members, so the same flags find private fields and the
    /// protected OnMouseDown and OnClick methods.
    /// </summary>
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly string oldDirectory = Environment.CurrentDirectory;
    private readonly string directory = Path.Combine(Path.GetTempPath(), "SaveLoadLayoutTests" + Guid.NewGuid().ToString("N"));
    private readonly SaveLoadLayout.SaveLoadLayout form;

    public SaveLoadLayoutTests()
    {
        // The sample saves to "SavedUserConfig.xml" in the working directory.
        Directory.CreateDirectory(directory);
        Environment.CurrentDirectory = directory;
        form = new SaveLoadLayout.SaveLoadLayout();
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
        Environment.CurrentDirectory = oldDirectory;
        Directory.Delete(directory, true);
    }

    /// <summary>
    /// Reads a form field by name. A wrong name makes GetField return null and the call fail.
    /// </summary>
    private T Field<T>(string name)
    {
        return (T)typeof(SaveLoadLayout.SaveLoadLayout).GetField(name, Instance).GetValue(form);
    }

    /// <summary>
    /// Read again on each access, so the tests always see the form's current grid.
    /// </summary>
    private UltraGrid Grid { get { return Field<UltraGrid>("ultraGrid1"); } }
    private UltraGridBand Band { get { return Grid.DisplayLayout.Bands[0]; } }

    [Fact]
    public void Load_BindsTheTestData_AndInitializesTheLayout()
    {
        Assert.IsType<TestData>(Grid.DataSource);
        Assert.Equal(AllowRowSummaries.True, Band.Columns["Price"].AllowRowSummaries);
        Assert.Equal(RowFilterMode.SiblingRowsOnly, Grid.DisplayLayout.Override.RowFilterMode);
        Assert.Equal(AutoFitStyle.ResizeAllColumns, Grid.DisplayLayout.AutoFitStyle);
        Assert.Equal(CardStyle.StandardLabels, Field<UltraComboEditor>("cmbCardView").Value);
    }

    [Fact]
    public void AutoFitCombo_SetsTheGridsAutoFitStyle()
    {
        Field<UltraComboEditor>("cmbAutoSizeColumns").Value = AutoFitStyle.ExtendLastColumn;
        Assert.Equal(AutoFitStyle.ExtendLastColumn, Grid.DisplayLayout.AutoFitStyle);
    }

    [Fact]
    public void ExtendLastColumn_WidensThePriceColumnToTheGridsEdge_AlsoAfterLoadLayout()
    {
        // Refresh comes first so the header's UI element reflects the latest width change before
        // its right edge is read.
        Func<int> priceRight = () => { Grid.Refresh(); return Band.Columns["Price"].Header.GetUIElement().Rect.Right; };
        Field<UltraComboEditor>("cmbAutoSizeColumns").Value = AutoFitStyle.ExtendLastColumn;
        int edge = priceRight();
        // Under ExtendLastColumn, the 50 pixels taken from Computer go to the last column, so
        // Price still ends at the edge.
        Band.Columns["Computer"].Width -= 50;
        Assert.Equal(edge, priceRight());
        Field<UltraButton>("btnSave").PerformClick();
        Field<UltraComboEditor>("cmbAutoSizeColumns").Value = AutoFitStyle.None;
        // With fitting off, the earlier shrink is no longer filled, so Price ends at least 50
        // pixels further left.
        Assert.True(priceRight() <= edge - 50);
        // Loading the layout saved under ExtendLastColumn must bring the fitted right edge back.
        Field<UltraButton>("btnLoad").PerformClick();
        Assert.Equal(edge, priceRight());
    }

    [Fact]
    public void NoneAfterResizeAllColumns_KeepsTheFittedWidths_WhenTheGridWidens()
    {
        Func<int> priceRight = () => { Grid.Refresh(); return Band.Columns["Price"].Header.GetUIElement().Rect.Right; };
        // The combo opens on ResizeAllColumns, as InitializeLayout fits the columns: the user picks it, then None.
        Field<UltraComboEditor>("cmbAutoSizeColumns").Value = AutoFitStyle.ResizeAllColumns;
        int right = priceRight();
        Field<UltraComboEditor>("cmbAutoSizeColumns").Value = AutoFitStyle.None;
        // Widening the form would move a fitted column. After None, the widths fitted so far must
        // stay.
        form.Width += 200;
        Assert.Equal(right, priceRight());
    }

    [Fact]
    public void CardViewCheckBox_SwitchesCardView()
    {
        // The height of a plain row, used as the unit for the card height below.
        int line = Grid.Rows[0].GetUIElement().Rect.Height;
        Field<UltraCheckEditor>("chkCardView").Checked = true;
        Assert.True(Band.CardView);
        // A card: a caption, then a line a column.
        Assert.Equal((1 + Band.Columns.Count) * line + 2, Grid.Rows[0].GetUIElement().Rect.Height);
        Field<UltraCheckEditor>("chkCardView").Checked = false;
        Assert.False(Band.CardView);
        Assert.Equal(line, Grid.Rows[0].GetUIElement().Rect.Height);
    }

    [Fact]
    public void CardStyleCombo_SetsTheCardStyle()
    {
        Field<UltraComboEditor>("cmbCardView").Value = CardStyle.Compressed;
        Assert.Equal(CardStyle.Compressed, Band.CardSettings.Style);
    }

    [Fact]
    public void SaveThenLoad_RestoresTheHeaderFilterPickedBeforeSaving()
    {
        System.Drawing.Rectangle header = Band.Columns["Processor"].Header.GetUIElement().Rect;
        // Sends a left press 8 pixels in from the right end of the Processor header, at its
        // vertical middle, to open the filter drop-down.
        typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.Right - 8, header.Y + header.Height / 2, 0) });
        ContextMenuStrip dropDown = (ContextMenuStrip)typeof(UltraGrid).GetField("filterDropDown", Instance).GetValue(Grid);
        // The drop-down's first item hosts the list of filter values.
        ListBox list = (ListBox)((ToolStripControlHost)dropDown.Items[0]).Control;
        list.SelectedItem = list.Items.Cast<Infragistics.Win.ValueListItem>().Single(i => i.DisplayText == "Intel i5");
        // Choosing "Intel i5" alone does not filter. The list's click handler applies the filter.
        typeof(Control).GetMethod("OnClick", Instance).Invoke(list, new object[] { EventArgs.Empty });
        Field<UltraButton>("btnSave").PerformClick();
        Band.ColumnFilters.ClearAllFilters();
        // With all filters cleared, all 5 rows show again, which proves the later result comes
        // from the loaded file.
        Assert.Equal(5, Grid.Rows.Count(r => !r.HiddenResolved));
        Field<UltraButton>("btnLoad").PerformClick();
        // Only the two rows with an Intel i5 processor should remain, in grid order.
        Assert.Equal(new[] { "SONY", "Apple" }, Grid.Rows.Where(r => !r.HiddenResolved).Select(r => r.Cells["Computer"].Text).ToArray());
    }

    [Fact]
    public void SaveThenLoad_RestoresTheSavedLayout_AndResyncsTheControls()
    {
        Field<UltraCheckEditor>("chkCardView").Checked = true;
        Field<UltraComboEditor>("cmbCardView").Value = CardStyle.MergedLabels;
        Field<UltraButton>("btnSave").PerformClick();
        // The file lands in this test's own temporary folder.
        Assert.True(File.Exists(Path.Combine(directory, "SavedUserConfig.xml")));

        // Both controls are moved away from the saved values, so the asserts show that loading
        // sets the band and also updates the controls.
        Field<UltraCheckEditor>("chkCardView").Checked = false;
        Field<UltraComboEditor>("cmbCardView").Value = CardStyle.VariableHeight;
        Field<UltraButton>("btnLoad").PerformClick();

        Assert.True(Band.CardView);
        Assert.Equal(CardStyle.MergedLabels, Band.CardSettings.Style);
        Assert.True(Field<UltraCheckEditor>("chkCardView").Checked);
        Assert.Equal(CardStyle.MergedLabels, Field<UltraComboEditor>("cmbCardView").Value);
    }

    [Fact]
    public void LoadWithoutASavedFile_KeepsTheLayout_AndResyncsTheControls()
    {
        // Set on the band directly, leaving the check box unchanged, to show that loading updates
        // the controls from the band.
        Band.CardView = true;
        // The folder is new for each test, so no saved file exists here.
        Field<UltraButton>("btnLoad").PerformClick();
        Assert.True(Band.CardView);
        Assert.True(Field<UltraCheckEditor>("chkCardView").Checked);
    }

    [Fact]
    public void AutoFitCombo_ShowsTheFittedGrid_AndNoneTurnsFittingOff()
    {
        // The combo starts at the value that the Load handler's layout set.
        Assert.Equal(AutoFitStyle.ResizeAllColumns, Field<UltraComboEditor>("cmbAutoSizeColumns").Value);
        Field<UltraComboEditor>("cmbAutoSizeColumns").Value = AutoFitStyle.None;
        Assert.Equal(AutoFitStyle.None, Grid.DisplayLayout.AutoFitStyle);
    }
}
