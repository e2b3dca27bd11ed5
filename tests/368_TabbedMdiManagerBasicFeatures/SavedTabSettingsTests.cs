/*
 * Changes settings in a first MainDialog and closes it through Exit, so the settings are written
 * to TabbedMdiSettings.dat beside the executable. It then shows a second MainDialog and checks
 * that its manager has read each value back. The values are set through the TabGroup Settings
 * panel, the Tab Settings panel, the Options dialog's property grid and the active tab's context
 * menu. Field and Click come from MainDialogTests. The file is deleted before the run and in the
 * finally block, so no saved state from another test or run changes what either dialog loads.
 */
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win.UltraWinTabs;
using TabbedMdiManager_Basic_Features;
using Xunit;

/// <summary>
/// What the TabGroup Settings and Tab Settings panels, the Options dialog and a tab's "Edit tab settings" change
/// (an appearance's colour too) is saved on File > Exit and comes back on the next start.
/// </summary>
public class SavedTabSettingsTests
{
	[Fact]
	public void SettingsChanged_ComeBackAfterExitAndRestart()
	{
		string file = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "TabbedMdiSettings.dat");
		// Deleting the file first means the first dialog starts from its defaults, so a value can
		// only reappear in the second dialog if this run saved it.
		File.Delete(file);
		MainDialog first = new MainDialog();
		first.Show();
		Application.DoEvents();
		UltraTabbedMdiManager manager = MainDialogTests.Field<UltraTabbedMdiManager>(first, "ultraTabbedMdiManager1");
		Control groupPanel = MainDialogTests.Field<Control>(first, "tabGroupSettingsControl1");
		// The panel is the VB twin's (163): its WithEvents controls are properties.
		PropertyInfo[] combos = { groupPanel.GetType().GetProperty("cboTabOrientation", BindingFlags.Instance | BindingFlags.NonPublic), groupPanel.GetType().GetProperty("cboCloseButtonLocation", BindingFlags.Instance | BindingFlags.NonPublic) };
		((ComboBox)combos[0].GetValue(groupPanel, null)).SelectedItem = TabOrientation.BottomLeft;
		((ComboBox)combos[1].GetValue(groupPanel, null)).SelectedItem = TabCloseButtonLocation.Tab;
		Control tabPanel = MainDialogTests.Field<Control>(first, "tabSettingsControl1");
		MainDialogTests.Field<ComboBox>(tabPanel, "cboCloseButtonVisibility").SelectedItem = TabCloseButtonVisibility.Always;
		// At this point the panel edits the manager-wide TabSettings. After "Edit tab settings"
		// the same spinner edits one tab's own settings: 140 is checked on the manager and 200 on
		// a single tab.
		MainDialogTests.Field<NumericUpDown>(tabPanel, "upTabWidth").Value = 140;
		object appearance = MainDialogTests.Field<PropertyGrid>(tabPanel, "propGridAppearances").SelectedObject;
		// The BackColor descriptor is used on the grid's selected object, the same way the
		// property grid would set it.
		TypeDescriptor.GetProperties(appearance)["BackColor"].SetValue(appearance, Color.Yellow);
		MainDialogTests.Click(first, "Options");
		OptionsDialog options = first.OwnedForms.OfType<OptionsDialog>().Single();
		// The SplitterWidth descriptor is taken from the manager's type and applied to the Options
		// grid's selected object. The value 9 is checked on the second manager.
		TypeDescriptor.GetProperties(manager)["SplitterWidth"].SetValue(options.propertyGridTabbedMdi.SelectedObject, 9);
		// The active tab's own settings, through its menu's "Edit tab settings".
		MdiTab tab = manager.ActiveTab;
		ContextMenu menu = new ContextMenu();
		// A new ContextMenu is filled by the form's own InitializeContextMenu handler, called by
		// reflection with the active tab. The test then depends on that handler's item order,
		// because index 3 is clicked next.
		typeof(MainDialog).GetMethod("ultraTabbedMdiManager1_InitializeContextMenu", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(first, new object[] { manager, new MdiTabContextMenuEventArgs(tab, menu) });
		menu.MenuItems[3].PerformClick();
		MainDialogTests.Field<NumericUpDown>(tabPanel, "upTabWidth").Value = 200;
		// Only the first dialog goes through Exit, which is where the settings are saved. It is
		// not closed again below.
		MainDialogTests.Click(first, "Exit");

		MainDialog second = new MainDialog();
		try
		{
			second.Show();
			Application.DoEvents();
			manager = MainDialogTests.Field<UltraTabbedMdiManager>(second, "ultraTabbedMdiManager1");
			Assert.Equal(TabOrientation.BottomLeft, manager.TabGroupSettings.TabOrientation);
			Assert.Equal(TabCloseButtonLocation.Tab, manager.TabGroupSettings.CloseButtonLocation);
			Assert.Equal(TabCloseButtonVisibility.Always, manager.TabSettings.CloseButtonVisibility);
			Assert.Equal(140, manager.TabSettings.TabWidth);
			// The colours are compared as ARGB values, because Color equality also compares
			// whether a colour is a named one, and a colour read back from a file need not be.
			Assert.Equal(Color.Yellow.ToArgb(), manager.TabSettings.ActiveTabAppearance.BackColor.ToArgb());
			Assert.Equal(9, manager.SplitterWidth);
			// The tab from the first dialog is matched by its form's Text, because that MdiTab
			// belongs to the first manager.
			Assert.Equal(200, manager.TabFromForm(second.MdiChildren.Single(f => f.Text == tab.Form.Text)).Settings.TabWidth);
			Assert.Equal(0, manager.TabFromForm(second.MdiChildren[0]).Settings.TabWidth);
		}
		finally
		{
			second.Close();
			second.Dispose();
			File.Delete(file);
		}
	}
}
