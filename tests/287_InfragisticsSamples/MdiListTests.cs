using System.Collections.Generic;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinStatusBar;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

// With the tabbed MDI off, the second status bar's MDIList panel has a button for each open document, left to
// right as they were opened, and a click on one activates it.
public class MdiListTests
{
	[Fact]
	public void MdiListPanel_ClickOnADocumentsButton_ActivatesIt()
	{
		MainFormTests.Run((form, manager) =>
		{
			MainFormTests.Click(form, manager, "New RTF Document");
			MainFormTests.Click(form, manager, "New Whiteboard");
			StateButtonTool button = (StateButtonTool)manager.Tools["TabbedMdi"];
			button.Checked = false;
			MainFormTests.Click(form, manager, "TabbedMdi");
			UltraStatusBar bar = MainFormTests.Field<UltraStatusBar>(form, "ultraStatusBar2");
			Application.DoEvents();

			// A click at each place along the bar, as the mouse gives it: the documents each get activated, the first one's button first.
			MethodInfo click = typeof(Control).GetMethod("OnMouseClick", BindingFlags.Instance | BindingFlags.NonPublic);
			List<string> activated = new List<string>();
			for (int x = 0; x < bar.Width; x += 5)
			{
				click.Invoke(bar, new object[] { new MouseEventArgs(MouseButtons.Left, 1, x, bar.Height / 2, 0) });
				string active = form.ActiveMdiChild.Text;
				if (activated.Count == 0 || activated[activated.Count - 1] != active)
					activated.Add(active);
			}
			Assert.Equal(new[] { "New Whiteboard 2", "New RTF Document 1", "New Whiteboard 2" }, activated);
		});
	}
}
