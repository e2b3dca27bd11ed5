/*
 * Uses the lstEvents check list to tick TabSelecting, which the form then cancels. It presses the
 * visible tab strip and checks the active MDI child and the lvwEventLog entries. Private fields
 * are read by Field, and the mouse is simulated by Press. The saved-settings file is deleted
 * before and after the test, so a saved layout cannot change which tab the strip shows first.
 */
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabbedMdi;
using TabbedMdiManager_Basic_Features;
using Xunit;

/// <summary>
/// With TabSelecting ticked to cancel, a click on another document's tab leaves the active document
/// active (TabSelecting comes before the form is activated); unticked, the click switches to it.
/// </summary>
public class TabSelectingCancelTests
{
	private static T Field<T>(object target, string name)
	{
		// Looks up public and non-public instance fields on the runtime type. An unknown name
		// gives a null FieldInfo, so GetValue throws a NullReferenceException.
		return (T)target.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(target);
	}

	/// <summary>
	/// Calls the protected OnMouseDown and OnMouseUp with the same arguments, in client pixels of
	/// the strip. It then runs DoEvents so any work the click queued is done before the asserts.
	/// </summary>
	private static void Press(Control strip, int x, int y)
	{
		MouseEventArgs e = new MouseEventArgs(MouseButtons.Left, 1, x, y, 0);
		typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(strip, new object[] { e });
		typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(strip, new object[] { e });
		Application.DoEvents();
	}

	[Fact]
	public void CancelledTabSelecting_KeepsTheActiveDocument()
	{
		string settings = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "TabbedMdiSettings.dat");
		File.Delete(settings);
		MainDialog form = new MainDialog();
		try
		{
			form.Show();
			Application.DoEvents();
			UltraTabbedMdiManager manager = Field<UltraTabbedMdiManager>(form, "ultraTabbedMdiManager1");
			CheckedListBox events = Field<CheckedListBox>(form, "lstEvents");
			ListView log = Field<ListView>(form, "lvwEventLog");
			// Single throws unless exactly one visible MdiTabGroupStrip is a direct child of the
			// form.
			Control strip = form.Controls.Cast<Control>().Single(c => c.GetType().Name == "MdiTabGroupStrip" && c.Visible);
			Form active = form.ActiveMdiChild;

			events.SetItemChecked(events.Items.IndexOf(TabbedMdiEventIds.TabSelecting), true);
			// The log is cleared so that the exact-match check below sees only this click's
			// entries.
			log.Items.Clear();
			// The strip's first shown tab is another document's.
			Press(strip, 10, strip.Height / 2);
			Assert.Same(active, form.ActiveMdiChild);
			Assert.Equal(new[] { "TabSelecting" }, log.Items.Cast<ListViewItem>().Select(i => i.Text).ToArray());

			events.SetItemChecked(events.Items.IndexOf(TabbedMdiEventIds.TabSelecting), false);
			// The log is not cleared here, so the check below uses Contains rather than an exact
			// list.
			Press(strip, 10, strip.Height / 2);
			Assert.NotSame(active, form.ActiveMdiChild);
			Assert.Same(form.ActiveMdiChild, manager.ActiveTab.Form);
			Assert.Contains("TabSelected", log.Items.Cast<ListViewItem>().Select(i => i.Text));
		}
		finally
		{
			form.Close();
			form.Dispose();
			File.Delete(settings);
		}
	}
}
