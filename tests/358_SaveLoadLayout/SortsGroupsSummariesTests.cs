/*
 * Checks that the form's save and load buttons keep a grid band's sorted columns, its group-by
 * column and a sum summary. Each test instance creates a fresh temporary folder, makes it the
 * process's current directory and only then creates and shows the form, so any relative path the
 * form uses resolves inside that folder. Dispose closes the form, restores the old directory and
 * deletes the folder with everything in it. Private controls are reached through reflection by
 * field name.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using Xunit;

/// <summary>Save and Load keep the grid's sort, group-by column and summary.</summary>
public class SortsGroupsSummariesTests : IDisposable
{
    /// <summary>
    /// Read at construction, before the constructor changes the current directory, so Dispose can
    /// put it back.
    /// </summary>
    private readonly string oldDirectory = Environment.CurrentDirectory;
    /// <summary>
    /// The GUID in "N" format (32 hex digits, no dashes) gives every test instance its own folder.
    /// </summary>
    private readonly string directory = Path.Combine(Path.GetTempPath(), "SortsGroupsSummariesTests" + Guid.NewGuid().ToString("N"));
    private readonly SaveLoadLayout.SaveLoadLayout form;

    public SortsGroupsSummariesTests()
    {
        Directory.CreateDirectory(directory);
        Environment.CurrentDirectory = directory;
        form = new SaveLoadLayout.SaveLoadLayout();
        form.Show();
        // Pumps queued window messages so the shown form settles before the test reads its
        // controls.
        Application.DoEvents();
    }

    public void Dispose()
    {
        form.Close();
        Environment.CurrentDirectory = oldDirectory;
        // Recursive delete, so files written by the save go with the folder.
        Directory.Delete(directory, true);
    }

    private T Field<T>(string name)
    {
        // A wrong name makes GetField return null and the call throw a NullReferenceException; a
        // wrong T throws an InvalidCastException.
        return (T)typeof(SaveLoadLayout.SaveLoadLayout).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
    }

    [Fact]
    public void SaveThenLoad_RestoresTheSortTheGroupByColumnAndTheSummary()
    {
        UltraGridBand band = Field<UltraGrid>("ultraGrid1").DisplayLayout.Bands[0];
        band.SortedColumns.Add("Price", true);
        // Price was added first and descending (second argument true); Processor is ascending and
        // its third argument makes it a group-by column.
        band.SortedColumns.Add("Processor", false, true);
        band.Summaries.Add(SummaryType.Sum, band.Columns["Price"], SummaryPosition.UseSummaryPositionColumn);
        Field<UltraButton>("btnSave").PerformClick();
        // Both are cleared so only the load can bring them back.
        band.SortedColumns.Clear();
        band.Summaries.Clear();
        Field<UltraButton>("btnLoad").PerformClick();
        // The expected order puts the group-by Processor ahead of Price, though Price was added
        // first.
        Assert.Equal(new[] { "Processor Ascending True", "Price Descending False" }, band.SortedColumns.Select(c => c.Key + " " + c.SortIndicator + " " + c.IsGroupByColumn).ToArray());
        Assert.Equal("Sum Price", string.Join(",", band.Summaries.Select(s => s.SummaryType + " " + s.SourceColumn.Key)));
    }
}
