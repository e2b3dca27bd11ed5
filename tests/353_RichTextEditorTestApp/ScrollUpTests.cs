using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinGrid;
using RichTextEditor_TestApp;
using Xunit;

public class ScrollUpTests
{
    [Fact]
    public void UpArrow_WithRowsTallerThanALine_ScrollsBackUp()
    {
        Form1 form = new Form1();
        // The form asks for a file in a dialog (no "EmbeddableEditor" folder here): each dialog that opens is cancelled.
        Timer dialogCloser = new Timer { Interval = 100 };
        dialogCloser.Tick += (s, e) =>
        {
            foreach (Form open in Application.OpenForms.Cast<Form>().ToList())
                if (open != form && open.Visible && open.Modal)
                {
                    open.DialogResult = DialogResult.Cancel;
                    open.Close();
                }
        };
        dialogCloser.Start();
        try
        {
            form.Show();
            Application.DoEvents();
            UltraGrid grid = (UltraGrid)typeof(Form1).GetField("ultraGrid1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
            VScrollBar bar = grid.Controls.OfType<VScrollBar>().Single(b => b.Visible);
            // The user scrolls to the bottom, then clicks the bar's up arrow (a small step up).
            bar.Value = bar.Maximum - bar.LargeChange + 1;
            grid.Refresh();
            int bottom = bar.Value;
            bar.Value = bottom - bar.SmallChange;
            grid.Refresh();
            Application.DoEvents();
            Assert.True(bar.Value <= bottom - bar.SmallChange, "the offset went back to " + bar.Value + " from " + bottom);
        }
        finally
        {
            dialogCloser.Stop();
            dialogCloser.Dispose();
            form.Close();
        }
    }
}
