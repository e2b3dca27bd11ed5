/*
 * Tests the rich-text grid form and its RichTextEditor. A timer started before the form is shown
 * cancels every visible modal form other than the test's form and records each one in
 * closedDialogs, because loading from this test's folder brings up a file dialog. Tests reach the
 * private grid through reflection, edit the active rich-text cell, and inspect the RTF written
 * back into the cell and the pixels drawn for it; file loading and Value handling are tested on
 * standalone editors.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.EmbeddableEditors;
using Infragistics.Win.UltraWinGrid;
using RichTextEditor_TestApp;
using Xunit;

public class Form1Tests : IDisposable
{
    private readonly Form1 form = new Form1();
    /// <summary>
    /// A WinForms Timer ticks on the UI thread, and only while messages are pumped: by DoEvents
    /// here, or by the modal dialog's own message loop.
    /// </summary>
    private readonly Timer dialogCloser = new Timer { Interval = 100 };
    private readonly List<Form> closedDialogs = new List<Form>();

    public Form1Tests()
    {
        // The test runs from no "EmbeddableEditor" folder, so the form asks for a file in a dialog:
        // each dialog that opens is cancelled.
        dialogCloser.Tick += (s, e) =>
        {
            // OpenForms is copied first, because closing a form removes it from that collection
            // during the loop.
            foreach (Form open in Application.OpenForms.Cast<Form>().ToList())
                if (open != form && open.Visible && open.Modal)
                {
                    closedDialogs.Add(open);
                    open.DialogResult = DialogResult.Cancel;
                    open.Close();
                }
        };
        dialogCloser.Start();
        form.Show();
        // Pumps for at most 20 × 50 ms = 1 s, stopping early once the first dialog has been
        // cancelled.
        for (int i = 0; i < 20 && closedDialogs.Count == 0; i++)
        {
            Application.DoEvents();
            System.Threading.Thread.Sleep(50);
        }
    }

    public void Dispose()
    {
        // The timer is stopped before the form closes so it can't act on forms after the test.
        dialogCloser.Stop();
        dialogCloser.Dispose();
        form.Close();
    }

    private UltraGrid Grid { get { return (UltraGrid)typeof(Form1).GetField("ultraGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form); } }

    [Fact]
    public void Load_GivesTheRichTextColumnItsEditor_AndOpensTheFirstCell_AskingForAFile()
    {
        UltraGridColumn column = Grid.DisplayLayout.Bands[0].Columns["RichText"];
        Assert.Equal(3, Grid.Rows.Count);
        Assert.IsType<RichTextEditor>(column.Editor);
        Assert.Equal(DefaultableBoolean.True, column.CellMultiLine);
        // Load leaves the first row's rich-text cell active and in edit mode.
        Assert.Same(Grid.Rows[0].Cells[column], Grid.ActiveCell);
        Assert.True(Grid.ActiveCell.IsInEditMode);
        // No EmbeddableEditor folder above the program: the file dialog was shown (and cancelled here).
        Assert.NotEmpty(closedDialogs);
        // With the file dialog cancelled, the editor keeps no text.
        Assert.Equal(string.Empty, ((RichTextEditor)column.Editor).CurrentEditText);
    }

    [Fact]
    public void EditingACell_ShowsTheEditorsBoxOverIt_AndItsRichTextIsWrittenBackAndDrawn()
    {
        UltraGrid grid = Grid;
        UltraGridCell cell = grid.ActiveCell;
        // The column and the rows are sized from the docked grid: 85 % of its width, half its height.
        Assert.Equal((int)(grid.Width * .85), cell.Column.Width);
        Assert.Equal((int)(grid.Height * .5), grid.DisplayLayout.Override.DefaultRowHeight);
        // While the cell is in edit mode the grid hosts exactly one RichTextBox, and it is the
        // editor's own.
        RichTextBox box = grid.Controls.OfType<RichTextBox>().Single();
        Assert.Same(((RichTextEditor)cell.Column.Editor).RichTextBox, box);
        // Up to 4 px short of the row height is accepted for the box.
        Assert.True(box.Height >= grid.DisplayLayout.Override.DefaultRowHeight - 4);
        box.Text = "Typed in the cell";
        box.Select(0, 5);
        box.SelectionColor = System.Drawing.Color.Red;
        // Leaving edit mode writes the box's RTF into the cell's value and removes the box from
        // the grid.
        grid.PerformAction(UltraGridAction.ExitEditMode);
        Assert.False(cell.IsInEditMode);
        Assert.Empty(grid.Controls.OfType<RichTextBox>());
        string rtf = (string)cell.Value;
        Assert.StartsWith(@"{\rtf", rtf);
        Assert.Contains(" in the cell", rtf);
        // Making the first five characters red puts a pure red entry in the RTF color table.
        Assert.Contains(@"\red255\green0\blue0", rtf);
        // The editor's element draws the cell's rich text: red pixels in the cell.
        System.Drawing.Rectangle bounds = cell.GetUIElement(null, null).Rect;
        using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(grid.Width, grid.Height))
        {
            grid.DrawToBitmap(bitmap, new System.Drawing.Rectangle(0, 0, grid.Width, grid.Height));
            bool red = false;
            // Scans the cell's area column by column and stops at the first strongly red pixel;
            // rows are clipped to the bitmap, since the cell may reach below the grid.
            for (int x = bounds.Left; x < bounds.Right && !red; x++)
                for (int y = bounds.Top; y < Math.Min(bounds.Bottom, bitmap.Height) && !red; y++)
                {
                    System.Drawing.Color c = bitmap.GetPixel(x, y);
                    red = c.R > 200 && c.G < 80 && c.B < 80;
                }
            Assert.True(red);
        }
    }

    [Fact]
    public void LoadFile_PutsTheFilesRichTextInTheEditor()
    {
        // A new GUID in the name keeps parallel or repeated runs from sharing the file.
        string path = Path.Combine(Path.GetTempPath(), "RichTextEditorTest" + Guid.NewGuid().ToString("N") + ".rtf");
        try
        {
            using (RichTextBox box = new RichTextBox { Text = "Hello rich text" })
                box.SaveFile(path, RichTextBoxStreamType.RichText);
            RichTextEditor editor = new RichTextEditor();
            editor.LoadFile(path);
            // TrimEnd allows for a trailing newline in the editor's text.
            Assert.Equal("Hello rich text", editor.CurrentEditText.TrimEnd('\n'));
            Assert.StartsWith(@"{\rtf", (string)editor.Value);
        }
        finally
        {
            File.Delete(path);
        }
    }

    [Fact]
    public void LoadFileThroughDialog_Cancelled_LeavesTheTextAsItWas()
    {
        RichTextEditor editor = new RichTextEditor();
        editor.Value = "kept";
        // Drops the dialogs recorded during load, so only this call's dialog is counted.
        closedDialogs.Clear();
        editor.LoadFileThroughDialog();
        Assert.NotEmpty(closedDialogs);
        Assert.Equal("kept", editor.CurrentEditText);
    }

    [Fact]
    public void Value_TakesRtfOrPlainText_AndEmptiesOnDBNull()
    {
        RichTextEditor editor = new RichTextEditor();
        editor.Value = "plain";
        Assert.Equal("plain", editor.CurrentEditText);
        editor.Value = DBNull.Value;
        Assert.Equal(string.Empty, editor.CurrentEditText);
        // The editor accepts only string values.
        Assert.True(editor.CanEditType(typeof(string)));
        Assert.False(editor.CanEditType(typeof(int)));
    }
}
