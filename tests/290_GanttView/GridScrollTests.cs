using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinGanttView;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

public class GridScrollTests
{
	private static T Field<T>(GanttView.GanttView form, string name)
	{
		return (T)typeof(GanttView.GanttView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
	}

	// The grid part's columns are wider than it: a scroll bar under it brings % Complete into view, where Meet Engineers' cell is edited.
	[Fact]
	public void TheGridPartScrollsSideways_ToEditPercentComplete()
	{
		GanttView.GanttView form = new GanttView.GanttView();
		try
		{
			form.Show();
			UltraGanttView gantt = Field<UltraGanttView>(form, "ultraGanttView1");
			Field<UltraCheckEditor>(form, "chkPercentComplete").Checked = true;
			gantt.Refresh();
			HScrollBar bar = gantt.Controls.OfType<HScrollBar>().Single(b => b.Left == 0);
			Assert.True(bar.Visible);

			bar.Value = bar.Maximum - bar.LargeChange + 1;
			gantt.Refresh();
			// % Complete is the last column, now at the grid part's right edge; Meet Engineers is the seventh row.
			int rowHeight = Math.Max(20, gantt.Font.Height + 6), headerHeight = rowHeight * Math.Max(1, gantt.TimelineSettings.AdditionalIntervals.Count);
			typeof(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance | BindingFlags.NonPublic)
				.Invoke(gantt, new object[] { new MouseEventArgs(MouseButtons.Left, 2, bar.Width - 20, headerHeight + 6 * rowHeight + rowHeight / 2, 0) });
			TextBox editor = gantt.Controls.OfType<TextBox>().Single();
			editor.Text = "40";
			typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(editor, new object[] { new KeyEventArgs(Keys.Enter) });

			Assert.Equal(40f, Field<Task>(form, "_meetEngineer").PercentComplete);
			Assert.Equal(20f, Field<Task>(form, "_mockUp").PercentComplete);
		}
		finally
		{
			form.Close();
		}
	}
}
