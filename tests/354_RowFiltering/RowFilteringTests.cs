/*
 * Tests the row-filtering form by reading its private controls through reflection and driving the
 * grid as a user would. Presses on header filter areas are sent by invoking the protected
 * OnMouseDown, and an entry of the filter drop-down's list is picked by setting its selection and
 * invoking OnClick. Assertions count rows that are not HiddenResolved, so they measure what the
 * filters leave visible. The option set, combo, check box and appearance buttons are checked for
 * the Override settings they write. For the buttons, the test also checks the AppearancePicker
 * they open, which Dispose closes before the form.
 */
using System;
using System.Data;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

public class RowFilteringTests : IDisposable
{
    /// <summary>
    /// Includes non-public fields, because the form's controls and the grid's drop-down are
    /// private.
    /// </summary>
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly RowFiltering.RowFiltering form = new RowFiltering.RowFiltering();

    public RowFilteringTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        // The picker is a separate form that only exists once an appearance button was clicked, so
        // it may be null.
        AppearancePicker picker = Field<AppearancePicker>("_appearancePickerForm");
        if (picker != null)
            picker.Close();
        form.Close();
    }

    private T Field<T>(string name)
    {
        // Looks the field up on the form's class, so a wrong name throws NullReferenceException
        // here.
        return (T)typeof(RowFiltering.RowFiltering).GetField(name, Instance).GetValue(form);
    }

    private UltraGrid Grid { get { return Field<UltraGrid>("ultraGrid1"); } }

    /// <summary>Clicks the item of the filter drop-down's list; returns the list's texts.</summary>
    private string[] PickFromFilterDropDown(string text)
    {
        // The grid keeps its filter drop-down in a private field; the drop-down's first item hosts
        // the ListBox of filter entries.
        ContextMenuStrip dropDown = (ContextMenuStrip)typeof(UltraGrid).GetField("filterDropDown", Instance).GetValue(Grid);
        ListBox list = (ListBox)((ToolStripControlHost)dropDown.Items[0]).Control;
        string[] texts = list.Items.Cast<ValueListItem>().Select(i => i.DisplayText).ToArray();
        // IndexOf gives -1 for a text that isn't listed, which clears the selection, so the click
        // then picks nothing.
        list.SelectedIndex = Array.IndexOf(texts, text);
        // Raises the list's Click as a mouse click on the selected entry would.
        typeof(Control).GetMethod("OnClick", Instance).Invoke(list, new object[] { EventArgs.Empty });
        return texts;
    }

    [Fact]
    public void Load_BindsCategoriesWithTheirProducts_AndStartsOnRowsAndCells()
    {
        DataTable categories = (DataTable)Grid.DataSource;
        Assert.Equal("Categories", categories.TableName);
        // The sample data has 8 categories and 17 products, bound as a parent band and a child
        // band.
        Assert.Equal(8, categories.Rows.Count);
        Assert.Equal(17, categories.DataSet.Tables["Products"].Rows.Count);
        Assert.Equal(2, Grid.DisplayLayout.Bands.Count);
        Assert.Equal(DefaultableBoolean.True, Grid.DisplayLayout.Override.AllowRowFiltering);
        Assert.Equal(RowFilterAction.RowsAndCells, Grid.DisplayLayout.Override.RowFilterAction);
        // The filtered-in-cells group stays disabled until the action is FilterCells.
        Assert.False(Field<UltraGroupBox>("gbxFilterInCells").Enabled);
    }

    [Fact]
    public void PickingANameInTheHeadersFilterDropDown_ShowsOnlyThatCategory()
    {
        System.Drawing.Rectangle header = Grid.DisplayLayout.Bands[0].Columns["CategoryName"].Header.GetUIElement().Rect;
        // Presses 8 px left of the header's right edge at half its height. Example: a header at x
        // 100–200, y 20–40 gives the point (192, 30).
        typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.Right - 8, header.Y + header.Height / 2, 0) });
        PickFromFilterDropDown("Seafood");
        Assert.Equal(new[] { "Seafood" }, Grid.Rows.Where(r => !r.HiddenResolved).Select(r => r.Cells["CategoryName"].Text).ToArray());
    }

    private void PressAt(System.Drawing.Point point)
    {
        typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, point.X, point.Y, 0) });
    }

    private string[] Products(int category)
    {
        // Lists the product names still visible under the category row at that index.
        return Grid.Rows[category].ChildBands[0].Rows.Where(r => !r.HiddenResolved).Select(r => r.Cells["ProductName"].Text).ToArray();
    }

    [Fact]
    public void SiblingRowsOnly_AChildHeadersFilterDropDownFiltersThatParentsProductsAlone()
    {
        // Both categories are expanded so that each shows its own products header.
        Grid.Rows[0].Expanded = true;
        Grid.Rows[1].Expanded = true;
        UltraOptionSet options = Field<UltraOptionSet>("optionRowFilterMode");
        // Index 1 is SiblingRowsOnly, as FilterModeOptions_SetTheChildBandsMode checks.
        options.CheckedIndex = 1;
        // The first Products header is the one over Beverages' products.
        System.Drawing.Rectangle header = Grid.DisplayLayout.Bands[1].Columns["ProductName"].Header.GetUIElement().Rect;
        PressAt(new System.Drawing.Point(header.Right - 8, header.Y + header.Height / 2));
        // The drop-down offers the four fixed entries, then only the values of Beverages' own
        // products.
        Assert.Equal(new[] { "(All)", "(Custom)", "(Blanks)", "(NonBlanks)", "Chai", "Chang" }, PickFromFilterDropDown("Chang"));
        Assert.Equal(new[] { "Chang" }, Products(0));
        // The second category's three products are untouched, because the filter belongs to the
        // first parent's rows alone.
        Assert.Equal(3, Products(1).Length);
        // Over the whole band, the band's own (empty) filters apply again.
        options.CheckedIndex = 0;
        Assert.Equal(new[] { "Chai", "Chang" }, Products(0));
    }

    [Fact]
    public void FilterCellsAction_KeepsTheRows_AndGivesFilteredInCellsTheirAppearance()
    {
        // FilterCells keeps filtered-out rows visible and marks cells instead.
        Field<UltraComboEditor>("cmbRowFilterAction").Value = RowFilterAction.FilterCells;
        Grid.DisplayLayout.Override.FilteredInCellAppearance.BackColor = System.Drawing.Color.Yellow;
        Grid.DisplayLayout.Bands[0].ColumnFilters["CategoryName"].FilterConditions.Add(FilterComparisionOperator.Equals, "Seafood");
        // All 8 categories stay visible although only one passes the condition.
        Assert.Equal(8, Grid.Rows.Count(r => !r.HiddenResolved));
        // Rows[7] is expected to be the Seafood row that passes the condition; Rows[6] fails it.
        System.Drawing.Rectangle cell = Grid.Rows[7].Cells["CategoryName"].GetUIElement(null, null).Rect;
        System.Drawing.Rectangle other = Grid.Rows[6].Cells["CategoryName"].GetUIElement(null, null).Rect;
        using (System.Drawing.Bitmap shot = new System.Drawing.Bitmap(Grid.Width, Grid.Height))
        {
            Grid.DrawToBitmap(shot, new System.Drawing.Rectangle(0, 0, Grid.Width, Grid.Height));
            // Samples 2 px inside the cell's corner, clear of its border.
            Assert.Equal(System.Drawing.Color.Yellow.ToArgb(), shot.GetPixel(cell.X + 2, cell.Y + 2).ToArgb());
            Assert.NotEqual(System.Drawing.Color.Yellow.ToArgb(), shot.GetPixel(other.X + 2, other.Y + 2).ToArgb());
        }
    }

    [Theory]
    [InlineData(FilterComparisionOperator.DoesNotStartWith, "C", 6)]
    [InlineData(FilterComparisionOperator.DoesNotEndWith, "s", 3)]
    [InlineData(FilterComparisionOperator.DoesNotContain, "ea", 5)]
    [InlineData(FilterComparisionOperator.NotLike, "*o*", 2)]
    [InlineData(FilterComparisionOperator.DoesNotMatch, "^[A-D]", 4)]
    [InlineData(FilterComparisionOperator.Like, "?ea*", 2)]
    public void NegatedOperators_PassTheRowsTheirOperatorRefuses(FilterComparisionOperator op, string operand, int shown)
    {
        // Each case adds one condition on CategoryName, then counts the rows still visible out of
        // the 8 categories.
        Grid.DisplayLayout.Bands[0].ColumnFilters["CategoryName"].FilterConditions.Add(op, operand);
        Assert.Equal(shown, Grid.Rows.Count(r => !r.HiddenResolved));
    }

    [Fact]
    public void AllowRowFilteringCheckBox_SwitchesFilteringOffExplicitly()
    {
        UltraCheckEditor check = Field<UltraCheckEditor>("checkAllowRowFiltering");
        // Unchecking writes False, not Default, to the override.
        check.Checked = false;
        Assert.Equal(DefaultableBoolean.False, Grid.DisplayLayout.Override.AllowRowFiltering);
        check.Checked = true;
        Assert.Equal(DefaultableBoolean.True, Grid.DisplayLayout.Override.AllowRowFiltering);
    }

    [Fact]
    public void FilterActionCombo_SetsTheAction_AndOnlyFilterCellsEnablesTheAppearanceButtons()
    {
        UltraComboEditor combo = Field<UltraComboEditor>("cmbRowFilterAction");
        // Setting Value picks the combo item by its enum value, which the form copies into the
        // override.
        combo.Value = RowFilterAction.FilterCells;
        Assert.Equal(RowFilterAction.FilterCells, Grid.DisplayLayout.Override.RowFilterAction);
        Assert.True(Field<UltraGroupBox>("gbxFilterInCells").Enabled);

        combo.Value = RowFilterAction.HideFilteredOutRows;
        Assert.Equal(RowFilterAction.HideFilteredOutRows, Grid.DisplayLayout.Override.RowFilterAction);
        Assert.False(Field<UltraGroupBox>("gbxFilterInCells").Enabled);
    }

    [Fact]
    public void FilterModeOptions_SetTheChildBandsMode()
    {
        UltraOptionSet options = Field<UltraOptionSet>("optionRowFilterMode");
        options.CheckedIndex = 1;
        Assert.Equal(RowFilterMode.SiblingRowsOnly, Grid.DisplayLayout.Bands[1].Override.RowFilterMode);
        options.CheckedIndex = 0;
        Assert.Equal(RowFilterMode.AllRowsInBand, Grid.DisplayLayout.Bands[1].Override.RowFilterMode);
    }

    [Theory]
    [InlineData("btnFilteredInCells", "FilteredInCellAppearance")]
    [InlineData("btnFilteredOutCells", "FilteredOutCellAppearance")]
    [InlineData("btnFilteredInRows", "FilteredInRowAppearance")]
    [InlineData("btnFilteredOutRows", "FilteredOutRowAppearance")]
    public void AppearanceButtons_ShowThePickerOnTheirAppearance(string button, string appearance)
    {
        // FilterCells enables the group box that holds the appearance buttons.
        Field<UltraComboEditor>("cmbRowFilterAction").Value = RowFilterAction.FilterCells;
        UltraButton btn = Field<UltraButton>(button);
        btn.PerformClick();

        AppearancePicker picker = Field<AppearancePicker>("_appearancePickerForm");
        Assert.True(picker.Visible);
        // The picker's title ends with the caption of the button that opened it.
        Assert.EndsWith(btn.Text, picker.Text);
        PropertyGrid grid = (PropertyGrid)typeof(AppearancePicker).GetField("PropertyGrid", Instance).GetValue(picker);
        // Same checks that the picker edits the override's own appearance object.
        Assert.Same(typeof(UltraGridOverride).GetProperty(appearance).GetValue(Grid.DisplayLayout.Override), grid.SelectedObject);
    }

    [Fact]
    public void ASecondButton_ReplacesTheFirstPicker()
    {
        Field<UltraComboEditor>("cmbRowFilterAction").Value = RowFilterAction.FilterCells;
        Field<UltraButton>("btnFilteredInCells").PerformClick();
        AppearancePicker first = Field<AppearancePicker>("_appearancePickerForm");
        Field<UltraButton>("btnFilteredOutRows").PerformClick();
        // Opening a second picker disposes the first and stores the new one in the same field.
        Assert.True(first.IsDisposed);
        Assert.NotSame(first, Field<AppearancePicker>("_appearancePickerForm"));
    }
}
