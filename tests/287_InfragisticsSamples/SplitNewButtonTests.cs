using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

// The toolbar's New button is split (DropDownArrowStyle.Segmented): a press on its arrow part opens its list, a press
// on its face opens a new document of the kind last picked from that list.
public class SplitNewButtonTests
{
	private static void Press(ToolStrip strip, int x, int y)
	{
		MouseEventArgs e = new MouseEventArgs(MouseButtons.Left, 1, x, y, 0);
		typeof(Control).GetMethod("OnMouseMove", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(strip, new object[] { new MouseEventArgs(MouseButtons.None, 0, x, y, 0) });
		typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(strip, new object[] { e });
		typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(strip, new object[] { e });
		Application.DoEvents();
	}

	[Fact]
	public void NewButton_ArrowOpensTheList_FaceOpensTheLastPickedKind()
	{
		MainFormTests.Run((form, manager) =>
		{
			Func<Control, IEnumerable<Control>> all = null;
			all = c => new[] { c }.Concat(c.Controls.Cast<Control>().SelectMany(all));
			// The toolbar's item of the New tool, once the shown toolbars are built again after each change.
			Func<ToolStripDropDownItem> find = () =>
			{
				ToolStripDropDownItem found = null;
				for (DateTime end = DateTime.Now.AddSeconds(30); found == null && DateTime.Now < end; )
				{
					Application.DoEvents();
					found = all(form).OfType<ToolStrip>().SelectMany(s => s.Items.OfType<ToolStripDropDownItem>()).FirstOrDefault(i => i.Tag == manager.Tools["New"]);
				}
				return found;
			};
			ToolStripDropDownItem item = find();
			int y = item.Bounds.Top + item.Bounds.Height / 2;

			Press(item.Owner, item.Bounds.Right - 3, y);
			Assert.True(item.DropDown.Visible);
			Assert.Empty(form.MdiChildren);
			item.DropDownItems.Cast<ToolStripItem>().Single(i => i.Text == "New Whiteboard").PerformClick();
			item.HideDropDown();
			Assert.Equal("New Whiteboard 1", form.ActiveMdiChild.Text);

			item = find();
			Press(item.Owner, item.Bounds.Left + 8, y);
			Assert.Equal("New Whiteboard 2", form.ActiveMdiChild.Text);
			Assert.Equal(2, form.MdiChildren.Length);
		});
	}
}
