using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabbedMdi;
using Xunit;

/// <summary>
/// With two side-by-side groups, the tab menu offers a horizontal group only with Allow Nested Tab
/// Groups ticked; it splits the document's group one above the other inside the left part of the layout.
/// </summary>
public class NestedTabGroupsTests
{
	[Fact]
	public void AllowNestedTabGroups_OffersTheOtherDirection_AndNestsTheGroup()
	{
		MainDialogTests.Run((form, manager) =>
		{
			MainDialogTests.Click(form, "New Vertical Tab Group");
			CheckBox nested = MainDialogTests.Field<CheckBox>(MainDialogTests.Field<Control>(form, "tabbedMdiGeneralPropertiesControl1"), "chkAllowNestedTabGroups");
			ContextMenu menu = null;
			manager.InitializeContextMenu += (sender, e) => { menu = e.ContextMenu; e.Cancel = true; };
			Control left = MainDialogTests.Shown(form, "MdiTabGroupStrip")[0];
			MdiTab tab = manager.TabGroups[0].Tabs[0];

			nested.CheckState = CheckState.Unchecked;
			MainDialogTests.Mouse(left, "OnMouseDown", MouseButtons.Right, 10, left.Height / 2);
			Assert.DoesNotContain("New Hori&zontal Tab Group", menu.MenuItems.Cast<MenuItem>().Select(i => i.Text));

			nested.CheckState = CheckState.Checked;
			MainDialogTests.Mouse(left, "OnMouseDown", MouseButtons.Right, 10, left.Height / 2);
			menu.MenuItems.Cast<MenuItem>().Single(i => i.Text == "New Hori&zontal Tab Group").PerformClick();
			Assert.Equal(2, manager.TabGroups.Count);
			Assert.Same(manager.TabGroups[0], tab.TabGroup.Parent);
			Control[] strips = MainDialogTests.Shown(form, "MdiTabGroupStrip");
			Assert.Equal(3, strips.Length);
			// Two strips one above the other on the left, the right group's beside them.
			Assert.Equal(strips[0].Left, strips[1].Left);
			Assert.NotEqual(strips[0].Top, strips[1].Top);
			Assert.True(strips[2].Left > strips[0].Right);
		});
	}
}
