using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabbedMdi;
using Xunit;

/// <summary>
/// While the active group is maximized, Maximized Display Style Normal shows only that group;
/// Compressed keeps the other group, shrunk to its tab strip.
/// </summary>
public class MaximizedDisplayStyleTests
{
	[Fact]
	public void Normal_ShowsOnlyTheMaximizedGroup_Compressed_ShrinksTheOthers()
	{
		MainDialogTests.Run((form, manager) =>
		{
			MainDialogTests.Click(form, "New Horizontal Tab Group");
			Control general = MainDialogTests.Field<Control>(form, "tabbedMdiGeneralPropertiesControl1");
			ComboBox style = MainDialogTests.Field<ComboBox>(general, "cboMaximizedDisplayStyle");
			int height = form.Controls.OfType<MdiClient>().Single().ClientSize.Height;
			MainDialogTests.Field<CheckBox>(general, "chkAllowMaximize").Checked = true;
			MainDialogTests.Field<CheckBox>(general, "chkMaximizeActiveGroup").Checked = true;

			style.SelectedItem = MaximizedMdiTabGroupDisplayStyle.Normal;
			Control strip = MainDialogTests.Shown(form, "MdiTabGroupStrip").Single();
			Assert.Equal(height, strip.Height + manager.ActiveTab.Form.Height);

			style.SelectedItem = MaximizedMdiTabGroupDisplayStyle.Compressed;
			Control[] strips = MainDialogTests.Shown(form, "MdiTabGroupStrip").OrderBy(c => c.Top).ToArray();
			Assert.Equal(2, strips.Length);
			// The upper group is its tab strip alone; the active lower one takes the rest.
			Assert.Equal(strips[0].Bottom, strips[1].Top);
			Assert.Equal(height, strips[0].Height + strips[1].Height + manager.ActiveTab.Form.Height);
		});
	}
}
