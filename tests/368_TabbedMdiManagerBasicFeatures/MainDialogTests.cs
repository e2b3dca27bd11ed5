/*
 * Tests MainDialog and its tabbed MDI manager by reflection and by simulated mouse input. Run
 * deletes the saved-layout file, then shows a fresh dialog and passes it with its manager to the
 * test. Afterwards Run closes the dialog and any owned windows, and deletes the file again. Click
 * raises the private ToolClick handler directly with a tool's event args, and Log reads the event
 * log's rows. Field, Click, Run, Shown and Mouse are internal so the other test classes can reuse
 * them. The two layout tests skip Run because they must let one dialog save its layout before a
 * second one loads it.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win.UltraWinToolbars;
using TabbedMdiManager_Basic_Features;
using Xunit;

public class MainDialogTests
{
	internal static T Field<T>(object target, string name)
	{
		return (T)target.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(target);
	}

	private static object Call(object target, string method, params object[] args)
	{
		// Each argument's runtime type selects the overload, so a null argument throws before the
		// lookup.
		return target.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public, null, args.Select(a => a.GetType()).ToArray(), null).Invoke(target, args);
	}

	private static object Prop(object target, string name)
	{
		// Reads only a public property, since GetProperty is given just the name.
		return target.GetType().GetProperty(name).GetValue(target, null);
	}

	private static string SettingsFile
	{
		// Every dialog reads its layout from this file beside the executable and writes to it on
		// closing, which is why it is deleted around each test.
		get { return Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "TabbedMdiSettings.dat"); }
	}

	/// <summary>Clicks the tool of the key as the form's ToolClick handler gets it.</summary>
	internal static void Click(MainDialog form, string key)
	{
		UltraToolbarsManager toolbars = Field<UltraToolbarsManager>(form, "ultraToolbarsManager1");
		// Calling the handler skips the toolbar itself; the handler receives args built from the
		// tool with that key.
		Call(form, "ultraToolbarsManager1_ToolClick", toolbars, new ToolClickEventArgs(toolbars.Tools[key]));
	}

	internal static void Run(Action<MainDialog, UltraTabbedMdiManager> test)
	{
		// Deleting first makes the dialog start from its built-in six documents instead of a
		// layout saved by an earlier test.
		File.Delete(SettingsFile);
		MainDialog form = new MainDialog();
		try
		{
			form.Show();
			Application.DoEvents();
			test(form, Field<UltraTabbedMdiManager>(form, "ultraTabbedMdiManager1"));
		}
		finally
		{
			// Owned windows, such as the options dialog, are closed before their owner.
			foreach (Form owned in form.OwnedForms)
				owned.Close();
			form.Close();
			form.Dispose();
			// Closing the dialog saved its layout, so the file is removed again for the next test.
			File.Delete(SettingsFile);
		}
	}

	private static string[] Log(MainDialog form)
	{
		// Returns each row's first column, the event name, in logging order.
		return Field<ListView>(form, "lvwEventLog").Items.Cast<ListViewItem>().Select(i => i.Text).ToArray();
	}

	private static bool ToolVisible(MainDialog form, string key)
	{
		return Field<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools[key].SharedProps.Visible;
	}

	[Fact]
	public void Load_OpensSixDocuments_EachWithATabInOneGroup_AndListsTheCancelableEvents()
	{
		Run((form, manager) =>
		{
			// The load opens six numbered documents, all tabbed in a single group, with the active
			// child's tab active.
			Assert.Equal(6, form.DocumentCount);
			Assert.Equal(Enumerable.Range(1, 6).Select(i => "New Document " + i).ToArray(), form.MdiChildren.Select(f => f.Text).ToArray());
			Assert.Single(manager.TabGroups);
			Assert.Equal(form.MdiChildren, manager.TabGroups[0].Tabs.Select(t => t.Form).ToArray());
			Assert.Same(form.ActiveMdiChild, manager.ActiveTab.Form);
			CheckedListBox events = Field<CheckedListBox>(form, "lstEvents");
			// TabClosing and TabMoving are offered in the event list, while TabClosed is not.
			Assert.Contains(TabbedMdiEventIds.TabClosing, events.Items.Cast<object>());
			Assert.Contains(TabbedMdiEventIds.TabMoving, events.Items.Cast<object>());
			Assert.DoesNotContain(TabbedMdiEventIds.TabClosed, events.Items.Cast<object>());
			Assert.Contains("InitializeTab", Log(form));
			Assert.Contains("TabDisplayed", Log(form));
			// With one group, a new group can be made but there is no next group to move to.
			Assert.True(ToolVisible(form, "New Horizontal Tab Group"));
			Assert.False(ToolVisible(form, "Move to Next Tab Group"));
		});
	}

	[Fact]
	public void New_OpensTheNextNumberedDocument_WithItsTab()
	{
		Run((form, manager) =>
		{
			Click(form, "New");
			// DocumentCount goes from 6 to 7, and the new child's title and tab text use that
			// number.
			Assert.Equal(7, form.DocumentCount);
			Form child = form.MdiChildren.Last();
			Assert.Equal("New Document 7", child.Text);
			MdiTab tab = manager.TabFromForm(child);
			Assert.Same(manager.TabGroups[0], tab.TabGroup);
			Assert.Equal("New Document 7", tab.ToString());
		});
	}

	[Theory]
	[InlineData("New Horizontal Tab Group", Orientation.Horizontal)]
	[InlineData("New Vertical Tab Group", Orientation.Vertical)]
	public void NewTabGroup_MovesTheActiveTabIntoANewLastGroup(string key, Orientation orientation)
	{
		Run((form, manager) =>
		{
			MdiTab tab = manager.ActiveTab;
			Click(form, key);
			// The tool sets the manager's orientation, and the active tab becomes the only tab of
			// the new group at index 1, leaving five in the first.
			Assert.Equal(orientation, manager.Orientation);
			Assert.Equal(2, manager.TabGroups.Count);
			Assert.Same(manager.TabGroups[1], tab.TabGroup);
			Assert.Equal(5, manager.TabGroups[0].Tabs.Count);
			Assert.Contains("TabMoved", Log(form));
			// TabMoved updates the buttons: one group more, so no new group; the tab can move back.
			Assert.False(ToolVisible(form, "New Horizontal Tab Group"));
			Assert.True(ToolVisible(form, "Move to Previous Tab Group"));
			Assert.False(ToolVisible(form, "Move to Next Tab Group"));
		});
	}

	[Fact]
	public void MoveToPreviousAndNextGroup_MoveTheActiveTabBetweenGroups()
	{
		Run((form, manager) =>
		{
			MdiTab tab = manager.ActiveTab;
			Click(form, "New Vertical Tab Group");
			// Another tab into the new group, so it stays when the active tab moves back.
			manager.TabGroups[0].Tabs[0].MoveToGroup(MdiTabGroupPosition.Next);
			Click(form, "Move to Previous Tab Group");
			Assert.Same(manager.TabGroups[0], tab.TabGroup);
			Assert.True(ToolVisible(form, "Move to Next Tab Group"));
			Click(form, "Move to Next Tab Group");
			Assert.Same(manager.TabGroups[1], tab.TabGroup);
			// The active tab rejoins group 1, which again holds 2 tabs.
			Assert.Equal(2, manager.TabGroups[1].Tabs.Count);
		});
	}

	[Fact]
	public void MovingTheLastTabOfAGroup_RemovesTheGroup()
	{
		Run((form, manager) =>
		{
			MdiTab tab = manager.ActiveTab;
			Click(form, "New Horizontal Tab Group");
			Click(form, "Move to Previous Tab Group");
			// The new group held only the active tab; moving it back empties that group, so the
			// manager removes it and all six tabs are in group 0.
			Assert.Single(manager.TabGroups);
			Assert.Equal(6, manager.TabGroups[0].Tabs.Count);
			Assert.Equal(0, tab.TabGroup.Index);
		});
	}

	[Fact]
	public void ShowHiddenForms_ShowsTheHiddenDocumentsAgain()
	{
		Run((form, manager) =>
		{
			form.MdiChildren[1].Hide();
			form.MdiChildren[3].Hide();
			// Hiding a child moves its tab to HiddenTabs, leaving 4 tabs in the group.
			Assert.Equal(2, manager.HiddenTabs.Count);
			Assert.Equal(4, manager.TabGroups[0].Tabs.Count);
			Click(form, "Show Hidden Forms");
			Assert.Empty(manager.HiddenTabs);
			Assert.True(form.MdiChildren.All(f => f.Visible));
			Assert.Equal(6, manager.TabGroups[0].Tabs.Count);
			// The manager is not left in an update batch once the hidden forms are shown again.
			Assert.False(manager.IsUpdating);
		});
	}

	[Fact]
	public void ResetSettings_PutsTheManagerAndItsSettingsBackToTheirDefaults()
	{
		Run((form, manager) =>
		{
			manager.MaxTabGroups = 3;
			manager.ShowToolTips = false;
			manager.TabGroupSettings.TabHeight = 30;
			manager.TabSettings.TabWidth = 80;
			manager.TabSettings.ActiveTabAppearance.BackColor = Color.Yellow;
			Click(form, "Reset Settings");
			// The defaults are 10 groups, tooltips on, zero for tab height and width, and an empty
			// back color; resetting keeps all six documents open.
			Assert.Equal(10, manager.MaxTabGroups);
			Assert.True(manager.ShowToolTips);
			Assert.Equal(0, manager.TabGroupSettings.TabHeight);
			Assert.Equal(0, manager.TabSettings.TabWidth);
			Assert.True(manager.TabSettings.ActiveTabAppearance.BackColor.IsEmpty);
			Assert.Equal(6, manager.TabGroups[0].Tabs.Count);
		});
	}

	[Fact]
	public void TabbedMdi_TurnsTheManagerOffAndHidesTheGroupButtons()
	{
		Run((form, manager) =>
		{
			StateButtonTool tool = (StateButtonTool)Field<UltraToolbarsManager>(form, "ultraToolbarsManager1").Tools["Tabbed Mdi"];
			// Click does not toggle the state tool, so Checked is set first; the handler reads it
			// to enable or disable the manager.
			tool.Checked = false;
			Click(form, "Tabbed Mdi");
			Assert.False(manager.Enabled);
			Assert.False(ToolVisible(form, "New Horizontal Tab Group"));
			Assert.False(ToolVisible(form, "New Vertical Tab Group"));
			tool.Checked = true;
			Click(form, "Tabbed Mdi");
			Assert.True(manager.Enabled);
			Assert.True(ToolVisible(form, "New Vertical Tab Group"));
		});
	}

	[Theory]
	[InlineData("General Properties")]
	[InlineData("Events")]
	[InlineData("TabGroup Settings")]
	[InlineData("Tab Settings")]
	public void ViewItems_ShowAndActivateTheirPane(string key)
	{
		Run((form, manager) =>
		{
			UltraDockManager dock = Field<UltraDockManager>(form, "ultraDockManager1");
			// Closing the pane first makes the reopen observable.
			dock.ControlPanes[key].Close();
			Click(form, key);
			Assert.False(dock.ControlPanes[key].Closed);
			Assert.Same(dock.ControlPanes[key], dock.ActivePane);
		});
	}

	[Fact]
	public void Options_ShowsOneOptionsDialogOnTheManager()
	{
		Run((form, manager) =>
		{
			Click(form, "Options");
			// The second click opens no second dialog; the first one stays visible and edits the
			// manager.
			Click(form, "Options");
			OptionsDialog[] dialogs = form.OwnedForms.OfType<OptionsDialog>().ToArray();
			Assert.Single(dialogs);
			Assert.True(dialogs[0].Visible);
			Assert.Same(manager, dialogs[0].propertyGridTabbedMdi.SelectedObject);
		});
	}

	[Fact]
	public void Exit_ClosesTheDialog_AndSavesTheLayout()
	{
		Run((form, manager) =>
		{
			// Exit either disposes or hides the dialog, and it writes the layout file.
			Click(form, "Exit");
			Assert.True(form.IsDisposed || !form.Visible);
			Assert.True(File.Exists(SettingsFile));
		});
	}

	[Fact]
	public void SavedLayout_RestoresTheDocumentsAndTheirVisibility()
	{
		File.Delete(SettingsFile);
		MainDialog first = new MainDialog();
		first.Show();
		// Closing this dialog saves the changed title and the hidden fifth document.
		first.MdiChildren[2].Text = "Renamed";
		first.MdiChildren[4].Hide();
		first.Close();
		MainDialog second = new MainDialog();
		try
		{
			second.Show();
			Application.DoEvents();
			UltraTabbedMdiManager manager = Field<UltraTabbedMdiManager>(second, "ultraTabbedMdiManager1");
			Assert.Equal(new[] { "New Document 1", "New Document 2", "Renamed", "New Document 4", "New Document 5", "New Document 6" }, second.MdiChildren.Select(f => f.Text).ToArray());
			Assert.False(second.MdiChildren[4].Visible);
			Assert.Equal("New Document 5", manager.HiddenTabs.Single().Form.Text);
			// The restored documents are not counted: the next new one is number 1 again.
			Assert.Equal(0, second.DocumentCount);
		}
		finally
		{
			second.Close();
			second.Dispose();
			File.Delete(SettingsFile);
		}
	}

	[Fact]
	public void SavedLayout_RestoresTheTabGroupsAndTheirOrientation()
	{
		File.Delete(SettingsFile);
		MainDialog first = new MainDialog();
		first.Show();
		Application.DoEvents();
		Click(first, "New Vertical Tab Group");
		// The new group holds exactly one tab, whose title is kept to check the restore.
		string moved = Field<UltraTabbedMdiManager>(first, "ultraTabbedMdiManager1").TabGroups[1].Tabs.Single().Form.Text;
		first.Close();
		MainDialog second = new MainDialog();
		try
		{
			second.Show();
			Application.DoEvents();
			UltraTabbedMdiManager manager = Field<UltraTabbedMdiManager>(second, "ultraTabbedMdiManager1");
			Assert.Equal(Orientation.Vertical, manager.Orientation);
			Assert.Equal(2, manager.TabGroups.Count);
			// Orientation, both groups and how the tabs are split among them come back from the
			// saved file.
			Assert.Equal(5, manager.TabGroups[0].Tabs.Count);
			Assert.Equal(moved, manager.TabGroups[1].Tabs.Single().Form.Text);
		}
		finally
		{
			second.Close();
			second.Dispose();
			File.Delete(SettingsFile);
		}
	}

	[Fact]
	public void ClearEventLog_EmptiesTheLog()
	{
		Run((form, manager) =>
		{
			Assert.NotEmpty(Log(form));
			Button clear = Field<Button>(form, "cmdClearEventLog");
			// The handler is called directly, with the button as sender.
			Call(form, "cmdClearEventLog_Click", clear, EventArgs.Empty);
			Assert.Empty(Log(form));
		});
	}

	[Fact]
	public void CheckedEvent_IsCancelled_AndLoggedAsCancelled()
	{
		Run((form, manager) =>
		{
			CheckedListBox events = Field<CheckedListBox>(form, "lstEvents");
			// Ticking TabMoving makes the dialog cancel that event, so no new group forms and the
			// tab stays put.
			events.SetItemChecked(events.Items.IndexOf(TabbedMdiEventIds.TabMoving), true);
			MdiTab tab = manager.ActiveTab;
			Click(form, "New Horizontal Tab Group");
			Assert.Single(manager.TabGroups);
			Assert.Same(manager.TabGroups[0], tab.TabGroup);
			ListViewItem row = Field<ListView>(form, "lvwEventLog").Items.Cast<ListViewItem>().Last();
			// The last row holds the event name, the moved tab's text, then two True values.
			Assert.Equal(new[] { "TabMoving", "New Document 6", "True", "True" }, row.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text).ToArray());
		});
	}

	[Fact]
	public void CheckedTabClosing_KeepsTheDocumentOpen()
	{
		Run((form, manager) =>
		{
			CheckedListBox events = Field<CheckedListBox>(form, "lstEvents");
			events.SetItemChecked(events.Items.IndexOf(TabbedMdiEventIds.TabClosing), true);
			// With TabClosing ticked, the close is cancelled and all six children remain.
			form.MdiChildren[0].Close();
			Assert.Equal(6, form.MdiChildren.Length);
			events.SetItemChecked(events.Items.IndexOf(TabbedMdiEventIds.TabClosing), false);
			Form child = form.MdiChildren[0];
			child.Close();
			Assert.Equal(5, form.MdiChildren.Length);
			// After a close that is not cancelled, the manager has no tab for that form, and
			// TabClosed is logged.
			Assert.Null(manager.TabFromForm(child));
			Assert.Contains("TabClosed", Log(form));
		});
	}

	[Fact]
	public void TabContextMenu_GetsTheEditItems_AndAnItemOpensItsSettings()
	{
		Run((form, manager) =>
		{
			MdiTab tab = manager.ActiveTab;
			ContextMenu menu = new ContextMenu();
			// A fresh menu is passed to the private handler, which adds 4 items.
			Call(form, "ultraTabbedMdiManager1_InitializeContextMenu", manager, new MdiTabContextMenuEventArgs(tab, menu));
			Assert.Equal(4, menu.MenuItems.Count);
			MenuItem editGroup = menu.MenuItems[1];
			// Item 1 carries the tab's group settings in its Tag; clicking it loads those settings
			// into the group combo and activates the TabGroup Settings pane.
			Assert.Same(tab.TabGroup.Settings, editGroup.Tag);
			editGroup.PerformClick();
			Assert.Same(tab.TabGroup.Settings, Prop(Field<ComboBox>(form, "cboGroupSettings"), "Settings"));
			UltraDockManager dock = Field<UltraDockManager>(form, "ultraDockManager1");
			Assert.Same(dock.ControlPanes["TabGroup Settings"], dock.ActivePane);
			// Item 3 does the same for the tab's own settings and the Tab Settings pane.
			menu.MenuItems[3].PerformClick();
			Assert.Same(tab.Settings, Prop(Field<ComboBox>(form, "cboTabSettings"), "Settings"));
			Assert.Same(dock.ControlPanes["Tab Settings"], dock.ActivePane);
		});
	}

	[Fact]
	public void SettingsCombos_HandTheChosenSettingsToTheirEditors()
	{
		Run((form, manager) =>
		{
			ComboBox groups = Field<ComboBox>(form, "cboGroupSettings");
			ComboBox tabs = Field<ComboBox>(form, "cboTabSettings");
			// Manager, its group; manager, the group, its six tabs.
			groups.Focus();
			// OnDropDown is protected, so it is invoked to fill the combos as opening them would.
			Call(groups, "OnDropDown", EventArgs.Empty);
			Call(tabs, "OnDropDown", EventArgs.Empty);
			Assert.Equal(2, groups.Items.Count);
			Assert.Equal(8, tabs.Items.Count);
			// Index 1 is the group, and index 2 in the tab combo is the first tab, after the
			// manager and the group.
			groups.SelectedIndex = 1;
			Assert.Same(manager.TabGroups[0].Settings, Prop(Field<object>(form, "tabGroupSettingsControl1"), "TabGroupSettings"));
			tabs.SelectedIndex = 2;
			Assert.Same(manager.TabGroups[0].Tabs[0].Settings, Prop(Field<object>(form, "tabSettingsControl1"), "TabSettings"));
		});
	}

	[Fact]
	public void SettingsCombos_RebuildWhenTheGroupsOrTabsChange()
	{
		Run((form, manager) =>
		{
			ComboBox groups = Field<ComboBox>(form, "cboGroupSettings");
			ComboBox tabs = Field<ComboBox>(form, "cboTabSettings");
			Call(groups, "OnDropDown", EventArgs.Empty);
			Call(tabs, "OnDropDown", EventArgs.Empty);
			Click(form, "New Vertical Tab Group");
			Click(form, "New");
			Call(groups, "OnDropDown", EventArgs.Empty);
			Call(tabs, "OnDropDown", EventArgs.Empty);
			// Trace: the manager plus two groups gives 3 entries; the manager, two groups and
			// seven tabs give 10.
			Assert.Equal(3, groups.Items.Count);
			Assert.Equal(10, tabs.Items.Count);
		});
	}

	[Fact]
	public void GroupResizingRow_ListsEachGroupsIndexAndNewExtent()
	{
		Run((form, manager) =>
		{
			Click(form, "New Vertical Tab Group");
			MdiTabGroup[] all = manager.TabGroups.ToArray();
			// The args carry both groups with new extents 150 and 200, passed straight to the
			// handler.
			Call(form, "ultraTabbedMdiManager1_TabGroupResizing", manager, new MdiTabGroupResizingEventArgs(all, new[] { 150, 200 }));
			ListViewItem row = Field<ListView>(form, "lvwEventLog").Items.Cast<ListViewItem>().Last();
			Assert.Equal("TabGroupResizing", row.Text);
			// Each group is written as its index, ".=" and the extent, followed by a comma.
			Assert.Equal("0.=150,1.=200,", row.SubItems[1].Text);
			Assert.Equal("True", row.SubItems[2].Text);
		});
	}

	[Fact]
	public void ActivatingADocument_SelectsAndActivatesItsTab()
	{
		Run((form, manager) =>
		{
			// Clearing first leaves only the events that activation raises, checked in order.
			Field<ListView>(form, "lvwEventLog").Items.Clear();
			form.MdiChildren[0].Activate();
			Application.DoEvents();
			Assert.Same(form.MdiChildren[0], manager.ActiveTab.Form);
			Assert.Equal(new[] { "TabSelecting", "TabSelected", "TabActivated" }, Log(form));
		});
	}

	internal static Control[] Shown(MainDialog form, string type)
	{
		// Matches visible direct children by type name, because the strip and splitter types are
		// internal to the library; ordering by Left puts the groups left to right.
		return form.Controls.Cast<Control>().Where(c => c.GetType().Name == type && c.Visible).OrderBy(c => c.Left).ToArray();
	}

	internal static void Mouse(Control control, string on, MouseButtons button, int x, int y)
	{
		// Invokes Control's protected mouse method with a click count of 1.
		typeof(Control).GetMethod(on, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new MouseEventArgs(button, 1, x, y, 0) });
	}

	[Fact]
	public void DraggingATab_OntoTheOtherGroupsStrip_MovesItThere()
	{
		Run((form, manager) =>
		{
			Click(form, "New Vertical Tab Group");
			Field<ListView>(form, "lvwEventLog").Items.Clear();
			Control[] strips = Shown(form, "MdiTabGroupStrip");
			int y = strips[0].Height / 2;
			Mouse(strips[0], "OnMouseDown", MouseButtons.Left, 10, y);
			// The pressed tab (the first one the strip shows) is the active one.
			MdiTab first = manager.ActiveTab;
			// The move event's coordinates stay inside the first strip; the real screen cursor is
			// placed over the second strip, 60 pixels short of its right end.
			Cursor.Position = strips[1].PointToScreen(new Point(strips[1].Width - 60, y));
			Mouse(strips[0], "OnMouseMove", MouseButtons.Left, 40, y);
			Mouse(strips[0], "OnMouseUp", MouseButtons.Left, 40, y);
			Application.DoEvents();
			Assert.Same(manager.TabGroups[1], first.TabGroup);
			Assert.Equal(2, manager.TabGroups[1].Tabs.Count);
			// The log is filtered to the four drag names so that only their order is compared.
			Assert.Equal(new[] { "TabDragging", "TabMoving", "TabMoved", "TabDropped" }, Log(form).Where(new[] { "TabDragging", "TabMoving", "TabMoved", "TabDropped" }.Contains).ToArray());
		});
	}

	[Fact]
	public void ScrollButton_ShowsTheTabsBeforeTheActiveOne()
	{
		Run((form, manager) =>
		{
			Control strip = Shown(form, "MdiTabGroupStrip").Single();
			// The six tabs don't fit: the strip shows the active last one; the button left of "next" (left of the close button) scrolls back.
			Mouse(strip, "OnMouseDown", MouseButtons.Left, strip.Width - 44, strip.Height / 2);
			// Only the two scroll events are compared, in order, after one press.
			Assert.Equal(new[] { "TabGroupScrolling", "TabGroupScrolled" }, Log(form).Where(e => e.StartsWith("TabGroupScroll")).ToArray());
		});
	}

	[Fact]
	public void DraggingTheSplitter_ResizesTheGroupsBesideIt()
	{
		Run((form, manager) =>
		{
			Click(form, "New Vertical Tab Group");
			Control splitter = Shown(form, "MdiTabGroupSplitter").Single();
			int width = Shown(form, "MdiTabGroupStrip")[0].Width;
			Mouse(splitter, "OnMouseDown", MouseButtons.Left, 1, 10);
			// Moving from x = 1 to x = -49 drags the splitter 50 pixels left, so the left group's
			// strip narrows by 50.
			Mouse(splitter, "OnMouseMove", MouseButtons.Left, -49, 10);
			Mouse(splitter, "OnMouseUp", MouseButtons.Left, -49, 10);
			Assert.Equal(width - 50, Shown(form, "MdiTabGroupStrip")[0].Width);
			// The splitter and resize events must be logged in this order.
			Assert.Equal(new[] { "SplitterDragging", "TabGroupResizing", "TabGroupResized", "SplitterDragged" }, Log(form).Where(e => e.StartsWith("Splitter") || e.StartsWith("TabGroupResiz")).ToArray());
		});
	}
}
