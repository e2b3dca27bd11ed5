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
    private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
    private readonly RowFiltering.RowFiltering form = new RowFiltering.RowFiltering();

    public RowFilteringTests()
    {
        form.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        AppearancePicker picker = Field<AppearancePicker>("_appearancePickerForm");
        if (picker != null)
            picker.Close();
        form.Close();
    }

    private T Field<T>(string name)
    {
        return (T)typeof(RowFiltering.RowFiltering).GetField(name, Instance).GetValue(form);
    }

    private UltraGrid Grid { get { return Field<UltraGrid>("ultraGrid1"); } }

    [Fact]
    public void Load_BindsCategoriesWithTheirProducts_AndStartsOnRowsAndCells()
    {
        DataTable categories = (DataTable)Grid.DataSource;
        Assert.Equal("Categories", categories.TableName);
        Assert.Equal(8, categories.Rows.Count);
        Assert.Equal(17, categories.DataSet.Tables["Products"].Rows.Count);
        Assert.Equal(2, Grid.DisplayLayout.Bands.Count);
        Assert.Equal(DefaultableBoolean.True, Grid.DisplayLayout.Override.AllowRowFiltering);
        Assert.Equal(RowFilterAction.RowsAndCells, Grid.DisplayLayout.Override.RowFilterAction);
        Assert.False(Field<UltraGroupBox>("gbxFilterInCells").Enabled);
    }

    [Fact]
    public void PickingANameInTheHeadersFilterDropDown_ShowsOnlyThatCategory()
    {
        System.Drawing.Rectangle header = Grid.DisplayLayout.Bands[0].Columns["CategoryName"].Header.GetUIElement().Rect;
        typeof(Control).GetMethod("OnMouseDown", Instance).Invoke(Grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.Right - 8, header.Y + header.Height / 2, 0) });
        ContextMenuStrip dropDown = (ContextMenuStrip)typeof(UltraGrid).GetField("filterDropDown", Instance).GetValue(Grid);
        dropDown.Items.Cast<ToolStripItem>().Single(i => i.Text == "Seafood").PerformClick();
        dropDown.Close();
        Assert.Equal(new[] { "Seafood" }, Grid.Rows.Where(r => !r.HiddenResolved).Select(r => r.Cells["CategoryName"].Text).ToArray());
    }

    [Fact]
    public void AllowRowFilteringCheckBox_SwitchesFilteringOffExplicitly()
    {
        UltraCheckEditor check = Field<UltraCheckEditor>("checkAllowRowFiltering");
        check.Checked = false;
        Assert.Equal(DefaultableBoolean.False, Grid.DisplayLayout.Override.AllowRowFiltering);
        check.Checked = true;
        Assert.Equal(DefaultableBoolean.True, Grid.DisplayLayout.Override.AllowRowFiltering);
    }

    [Fact]
    public void FilterActionCombo_SetsTheAction_AndOnlyFilterCellsEnablesTheAppearanceButtons()
    {
        UltraComboEditor combo = Field<UltraComboEditor>("cmbRowFilterAction");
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
        Field<UltraComboEditor>("cmbRowFilterAction").Value = RowFilterAction.FilterCells;
        UltraButton btn = Field<UltraButton>(button);
        btn.PerformClick();

        AppearancePicker picker = Field<AppearancePicker>("_appearancePickerForm");
        Assert.True(picker.Visible);
        Assert.EndsWith(btn.Text, picker.Text);
        PropertyGrid grid = (PropertyGrid)typeof(AppearancePicker).GetField("PropertyGrid", Instance).GetValue(picker);
        Assert.Same(typeof(UltraGridOverride).GetProperty(appearance).GetValue(Grid.DisplayLayout.Override), grid.SelectedObject);
    }

    [Fact]
    public void ASecondButton_ReplacesTheFirstPicker()
    {
        Field<UltraComboEditor>("cmbRowFilterAction").Value = RowFilterAction.FilterCells;
        Field<UltraButton>("btnFilteredInCells").PerformClick();
        AppearancePicker first = Field<AppearancePicker>("_appearancePickerForm");
        Field<UltraButton>("btnFilteredOutRows").PerformClick();
        Assert.True(first.IsDisposed);
        Assert.NotSame(first, Field<AppearancePicker>("_appearancePickerForm"));
    }
}
