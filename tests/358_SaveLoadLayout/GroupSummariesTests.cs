/*
 * Opens the SaveLoadLayout sample form inside a fresh temporary working directory. The test then
 * adds a Price sum, groups band 0 by Processor and expands all rows. It reads the grid's summary
 * lines through the non-public GetLines method. Dispose closes the form, restores the working
 * directory and deletes the folder.
 */
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

/// <summary>Grouped by Processor, the sample's TopFixed | BottomFixed summary shows above and below each group's rows with that group's sum, and no whole-band line.</summary>
public class GroupSummariesTests : IDisposable
{
    /// <summary>
    /// Saved before the constructor changes the process working directory, so Dispose can put it
    /// back.
    /// </summary>
    private readonly string oldDirectory = Environment.CurrentDirectory;
    private readonly string directory = Path.Combine(Path.GetTempPath(), "GroupSummariesTests" + Guid.NewGuid().ToString("N"));
    private readonly SaveLoadLayout.SaveLoadLayout form;

    public GroupSummariesTests()
    {
        Directory.CreateDirectory(directory);
        // Anything the sample writes relative to the working directory lands in this folder and is
        // deleted with it.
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

    [Fact]
    public void GroupedByProcessor_EachGroupShowsItsOwnSumAboveAndBelowItsRows()
    {
        UltraGrid grid = (UltraGrid)typeof(SaveLoadLayout.SaveLoadLayout).GetField("ultraGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        UltraGridBand band = grid.DisplayLayout.Bands[0];
        // UseSummaryPositionColumn leaves placement to the sample's own summary position settings.
        band.Summaries.Add(SummaryType.Sum, band.Columns["Price"], SummaryPosition.UseSummaryPositionColumn);
        // The arguments are ascending (descending false) and group by (true), which turns the rows
        // into one group per Processor.
        band.SortedColumns.Add("Processor", false, true);
        // Expands nested rows too, so every group's summary lines are laid out.
        grid.Rows.ExpandAll(true);
        IEnumerable lines = (IEnumerable)typeof(UltraGrid).GetMethod("GetLines", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, null);
        // Each List<SummaryValue> the method yields is one summary line, turned into its joined
        // summary texts.
        string[] shown = lines.OfType<List<SummaryValue>>().Select(line => string.Join(", ", line.Select(v => v.SummaryText))).ToArray();
        // Three groups each give two equal lines, one above and one below, and there is no seventh
        // line for the whole band.
        Assert.Equal(new[] { "Sum = 999", "Sum = 999", "Sum = 2449", "Sum = 2449", "Sum = 2450", "Sum = 2450" }, shown);
    }
}
