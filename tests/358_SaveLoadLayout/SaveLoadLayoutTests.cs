using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Extension.Models;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGrid;
using Xunit;

public class SaveLoadLayoutTests : IDisposable
{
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

    private T Field<T>(string name)
    {
        return (T)typeof(SaveLoadLayout.SaveLoadLayout).GetField(name, Instance).GetValue(form);
    }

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
    public void CardViewCheckBox_SwitchesCardView()
    {
        Field<UltraCheckEditor>("chkCardView").Checked = true;
        Assert.True(Band.CardView);
        Field<UltraCheckEditor>("chkCardView").Checked = false;
        Assert.False(Band.CardView);
    }

    [Fact]
    public void CardStyleCombo_SetsTheCardStyle()
    {
        Field<UltraComboEditor>("cmbCardView").Value = CardStyle.Compressed;
        Assert.Equal(CardStyle.Compressed, Band.CardSettings.Style);
    }

    [Fact]
    public void SaveThenLoad_RestoresTheSavedLayout_AndResyncsTheControls()
    {
        Field<UltraCheckEditor>("chkCardView").Checked = true;
        Field<UltraComboEditor>("cmbCardView").Value = CardStyle.MergedLabels;
        Field<UltraButton>("btnSave").PerformClick();
        Assert.True(File.Exists(Path.Combine(directory, "SavedUserConfig.xml")));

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
        Band.CardView = true;
        Field<UltraButton>("btnLoad").PerformClick();
        Assert.True(Band.CardView);
        Assert.True(Field<UltraCheckEditor>("chkCardView").Checked);
    }
}
