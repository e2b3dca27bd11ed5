/*
 * Checks that a left click near the right edge of the Price column's header raises the grid's
 * BeforeSummaryDialog for that column. Setup and teardown match the save and load tests: a private
 * temporary folder is made the current directory while the form is open, then restored and
 * deleted.
 */
using System;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using Xunit;

/// <summary>The Price column's own AllowRowSummaries shows its summary button.</summary>
public class SummaryTests : IDisposable
{
    private readonly string oldDirectory = Environment.CurrentDirectory;
    private readonly string directory = Path.Combine(Path.GetTempPath(), "SummaryTests" + Guid.NewGuid().ToString("N"));
    private readonly SaveLoadLayout.SaveLoadLayout form;

    public SummaryTests()
    {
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

    [Fact]
    public void PriceSummaryButton_AsksForTheSummaryDialog()
    {
        UltraGrid grid = (UltraGrid)typeof(SaveLoadLayout.SaveLoadLayout).GetField("ultraGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        UltraGridColumn asked = null;
        // The handler records the column and cancels, so no summary dialog opens and stops the
        // test.
        grid.BeforeSummaryDialog += (s, e) => { asked = e.Column; e.Cancel = true; };
        Rectangle header = grid.DisplayLayout.Bands[0].Columns["Price"].Header.GetUIElement().Rect;
        // The protected OnMouseDown is called through reflection with a left press 8 pixels in
        // from the header's right edge and at its vertical middle; calling it directly skips the
        // window's message path.
        typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(grid, new object[] { new MouseEventArgs(MouseButtons.Left, 1, header.Right - 8, header.Y + header.Height / 2, 0) });
        // When the event never fired, null is compared with "Price" and the test fails instead of
        // throwing on asked.Key.
        Assert.Equal("Price", asked == null ? null : asked.Key);
    }
}
