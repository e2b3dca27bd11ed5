using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabs;
using Xunit;

/// <summary>
/// Tab Sizing TabsPerRow with Tabs Per Row 2 on the TabGroup Settings panel makes each of the six
/// tabs half the strip, so the strip shows two tabs filling it and the scroll buttons reach the others.
/// </summary>
public class TabGroupTabSizingTests
{
	[Fact]
	public void TabsPerRow2_ShowsTwoTabsFillingTheStrip_AndScrollingReachesTheLast()
	{
		MainDialogTests.Run((form, manager) =>
		{
			form.MdiChildren[0].Activate();
			Application.DoEvents();
			Control panel = MainDialogTests.Field<Control>(form, "tabGroupSettingsControl1");
			// The panel is the VB twin's (163): its WithEvents controls are properties.
			((ComboBox)panel.GetType().GetProperty("cboTabSizing", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(panel, null)).SelectedItem = TabSizing.TabsPerRow;
			((NumericUpDown)panel.GetType().GetProperty("udTabsPerRow", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(panel, null)).Value = 2;
			Control strip = MainDialogTests.Shown(form, "MdiTabGroupStrip").Single();
			int y = strip.Height / 2;
			// Close, next and previous buttons take the strip's last 52 px: just left of them is the second tab.
			MainDialogTests.Mouse(strip, "OnMouseDown", MouseButtons.Left, strip.Width - 60, y);
			MainDialogTests.Mouse(strip, "OnMouseUp", MouseButtons.Left, strip.Width - 60, y);
			Assert.Equal("New Document 2", manager.ActiveTab.Form.Text);
			for (int i = 0; i < 4; i++)
				MainDialogTests.Mouse(strip, "OnMouseDown", MouseButtons.Left, strip.Width - 27, y);
			MainDialogTests.Mouse(strip, "OnMouseDown", MouseButtons.Left, strip.Width - 60, y);
			MainDialogTests.Mouse(strip, "OnMouseUp", MouseButtons.Left, strip.Width - 60, y);
			Assert.Equal("New Document 6", manager.ActiveTab.Form.Text);
		});
	}
}
