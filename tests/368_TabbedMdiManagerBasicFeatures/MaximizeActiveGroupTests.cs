using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabbedMdi;
using Xunit;

/// <summary>
/// With Allow Maximize ticked, Maximize Active Group (or the tab menu's Maximize item, ticked while it
/// is on) makes the active group fill the MDI area (beside the other's tab strip, in the default style), following the
/// active group; unticked, the groups share it again.
/// </summary>
public class MaximizeActiveGroupTests
{
	[Fact]
	public void MaximizeActiveGroup_MakesTheActiveGroupFillTheArea()
	{
		MainDialogTests.Run((form, manager) =>
		{
			MainDialogTests.Click(form, "New Vertical Tab Group");
			Control general = MainDialogTests.Field<Control>(form, "tabbedMdiGeneralPropertiesControl1");
			int width = form.Controls.OfType<MdiClient>().Single().ClientSize.Width;
			MdiTab right = manager.ActiveTab;
			ContextMenu menu = null;
			manager.InitializeContextMenu += (sender, e) => { menu = e.ContextMenu; e.Cancel = true; };
			MainDialogTests.Field<CheckBox>(general, "chkAllowMaximize").Checked = true;
			MainDialogTests.Field<CheckBox>(general, "chkMaximizeActiveGroup").Checked = true;
			Control[] strips = MainDialogTests.Shown(form, "MdiTabGroupStrip");
			// The left group keeps only what shows its selected tab.
			Assert.True(strips[1].Width - strips[0].Width > width / 4);
			Assert.Equal(strips[1].Width, right.Form.Width);
			MainDialogTests.Mouse(strips[1], "OnMouseDown", MouseButtons.Right, 10, strips[1].Height / 2);
			Assert.True(menu.MenuItems.Cast<MenuItem>().Single(i => i.Text == "Ma&ximize").Checked);

			// The left group's document activated: its group fills the area.
			form.MdiChildren[0].Activate();
			Application.DoEvents();
			strips = MainDialogTests.Shown(form, "MdiTabGroupStrip");
			Assert.True(strips[0].Width - strips[1].Width > width / 4);

			MainDialogTests.Field<CheckBox>(general, "chkMaximizeActiveGroup").Checked = false;
			strips = MainDialogTests.Shown(form, "MdiTabGroupStrip");
			Assert.InRange(strips[0].Width - strips[1].Width, -2, 2);
		});
	}
}
