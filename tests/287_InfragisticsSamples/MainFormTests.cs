/*
 * Drives the MDI sample's main form and its RTF and whiteboard document forms by calling their
 * private tool-click handlers and methods through reflection. Run wraps every MainForm test. It
 * deletes the two layout files next to the executable before and after, so a layout saved by one
 * test never reaches the next, then shows a fresh form and hands the test its toolbars manager.
 * Click only calls the handler, so a test that needs a state button's new state sets Checked
 * itself first. Field, Click and Run are internal so the other test classes can reuse them.
 */
using System;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples;
using Infragistics.Win.UltraWinStatusBar;
using Infragistics.Win.UltraWinTabbedMdi;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

public class MainFormTests
{
	/// <summary>
	/// Public is searched as well as NonPublic, so this also reaches fields the form exposes. A
	/// wrong name gives null from GetField and a NullReferenceException from GetValue.
	/// </summary>
	internal static T Field<T>(object form, string name)
	{
		return (T)form.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(form);
	}

	private static object Call(object target, string method, params object[] args)
	{
		// The overload is chosen by the arguments' runtime types, so a null argument throws here.
		// For example, Call(form, "OpenDocument", path) binds OpenDocument(string).
		return target.GetType().GetMethod(method, BindingFlags.Instance | BindingFlags.NonPublic, null, args.Select(a => a.GetType()).ToArray(), null).Invoke(target, args);
	}

	/// <summary>Clicks the tool of the key as the form's ToolClick handler gets it.</summary>
	internal static void Click(Form form, UltraToolbarsManager manager, string key, string handler = "ultraToolbarsManager1_ToolClick")
	{
		// The handler gets the manager as sender and arguments built from the keyed tool. No real
		// click happens, so tool state such as Checked stays as the test left it.
		Call(form, handler, manager, new ToolClickEventArgs(manager.Tools[key]));
	}

	private static string AppPath
	{
		// The parent of the executable's path is the folder holding it, where the layout files are
		// kept.
		get { return new DirectoryInfo(Application.ExecutablePath).Parent.FullName; }
	}

	internal static void Run(Action<MainForm, UltraToolbarsManager> test)
	{
		// Deleted first, so each form starts from its default toolbar and tabbed layouts.
		foreach (string layout in new[] { "ToolbarLayout.dat", "TabbedMdiLayout.dat" })
			File.Delete(Path.Combine(AppPath, layout));
		MainForm form = new MainForm();
		try
		{
			form.Show();
			test(form, form.ultraToolbarsManager1);
		}
		finally
		{
			// Disposed even when an assertion fails. The layouts are deleted afterwards because
			// closing the form writes them, as the last test shows.
			form.Dispose();
			foreach (string layout in new[] { "ToolbarLayout.dat", "TabbedMdiLayout.dat" })
				File.Delete(Path.Combine(AppPath, layout));
		}
	}

	[Fact]
	public void Load_BuildsTheStyleMenus_AndTheStatusPanels()
	{
		Run((form, manager) =>
		{
			Assert.IsType<PopupMenuTool>(manager.Tools["ToolBarStyle"]);
			Assert.Equal("Office2003", manager.Tools["Office2003StatusBar"].SharedProps.Caption);
			UltraStatusBar status = Field<UltraStatusBar>(form, "ultraStatusBar1");
			Assert.Equal(PanelStyle.CharacterPosition, status.Panels["CharPosition"].Style);
			// Close starts disabled with no document open; the next test sees it enabled once one
			// is.
			Assert.False(manager.Tools["Close"].SharedProps.Enabled);
			// At start, the TabbedMdi button's checked state matches whether the tabbed MDI
			// manager is enabled.
			Assert.Equal(((StateButtonTool)manager.Tools["TabbedMdi"]).Checked, Field<UltraTabbedMdiManager>(form, "ultraTabbedMdiManager1").Enabled);
		});
	}

	[Fact]
	public void NewItems_OpenNumberedDocuments_AndTheNewButtonRemembersTheLastKind()
	{
		Run((form, manager) =>
		{
			Click(form, manager, "New Whiteboard");
			Assert.IsType<WhiteBoardForm>(form.ActiveMdiChild);
			Assert.Equal("New Whiteboard 1", form.ActiveMdiChild.Text);
			// The New tool's Tag remembers the last kind opened, so the plain New click below
			// opens a second whiteboard, numbered 2.
			Assert.Equal("New Whiteboard", manager.Tools["New"].SharedProps.Tag);
			Click(form, manager, "New");
			// Sorted, because the order of MdiChildren isn't part of what is checked.
			Assert.Equal(new[] { "New Whiteboard 1", "New Whiteboard 2" }, form.MdiChildren.Select(f => f.Text).OrderBy(t => t).ToArray());
			Click(form, manager, "New RTF Document");
			Assert.Equal(3, form.MdiChildren.Length);
			Assert.True(manager.Tools["Close"].SharedProps.Enabled);
		});
	}

	[Fact]
	public void ActivatingADocument_BindsThePositionPanelToIt()
	{
		Run((form, manager) =>
		{
			UltraStatusBar status = Field<UltraStatusBar>(form, "ultraStatusBar1");
			Click(form, manager, "New RTF Document");
			RTFDocumentForm rtf = (RTFDocumentForm)form.ActiveMdiChild;
			// The position panel follows the active document: the RTF box here, the whiteboard's
			// picture box below.
			Assert.Same(rtf.RichTextBox1, status.Panels["CharPosition"].Control);
			Assert.True(status.Panels["CharPosition"].Visible);
			rtf.RichTextBox1.Text = "one\ntwo words";
			rtf.RichTextBox1.SelectionStart = 7;
			Assert.Equal("Ln 2, Col 4", status.Panels["CharPosition"].DisplayText);
			Click(form, manager, "New Whiteboard");
			Assert.False(status.Panels["CharPosition"].Visible);
			Assert.Same(((WhiteBoardForm)form.ActiveMdiChild).PictureBox1, status.Panels["CursorPosition"].Control);
		});
	}

	[Fact]
	public void OpenByName_LoadsRtfAndBitmaps_AndFocusesADocumentAlreadyOpen()
	{
		// A fixed folder under the temp path is created if absent, and both files are written
		// again on every run.
		string dir = Path.Combine(Path.GetTempPath(), "hi287");
		Directory.CreateDirectory(dir);
		string rtf = Path.Combine(dir, "notes.rtf");
		string bmp = Path.Combine(dir, "sketch.bmp");
		using (RichTextBox box = new RichTextBox { Text = "Saved words" })
			box.SaveFile(rtf, RichTextBoxStreamType.RichText);
		// Any valid BMP will do; its size doesn't matter.
		using (Bitmap bitmap = new Bitmap(20, 10))
			bitmap.Save(bmp, System.Drawing.Imaging.ImageFormat.Bmp);
		Run((form, manager) =>
		{
			RTFDocumentForm doc = (RTFDocumentForm)Call(form, "OpenDocument", rtf);
			Assert.Equal("Saved words", doc.RichTextBox1.Text.TrimEnd());
			Assert.Equal(rtf, doc.fullFileName);
			WhiteBoardForm board = (WhiteBoardForm)Call(form, "OpenDocument", bmp);
			Assert.Equal(bmp, board.FullFileName);
			// A .txt path is neither kind of document, so OpenDocument returns null and opens
			// nothing.
			Assert.Null(Call(form, "OpenDocument", Path.Combine(dir, "data.txt")));
			// Opening a path that is already open returns that same form, so two children remain
			// rather than three.
			Assert.Same(doc, Call(form, "OpenDocument", rtf));
			Assert.Equal(2, form.MdiChildren.Length);
		});
	}

	[Fact]
	public void SavingADocument_PutsItOnTheRecentList_WhichOpensIt()
	{
		string file = Path.Combine(Path.GetTempPath(), "hi287-saved.rtf");
		// Deleted first, so File.Exists afterwards shows the Save click wrote it.
		File.Delete(file);
		Run((form, manager) =>
		{
			Click(form, manager, "New RTF Document");
			RTFDocumentForm doc = (RTFDocumentForm)form.ActiveMdiChild;
			doc.RichTextBox1.Text = "Remember me";
			// Sets the path the document's own Save tool writes to.
			doc.fullFileName = file;
			Click(doc, Field<UltraToolbarsManager>(doc, "ultraToolbarsManager1"), "Save");
			Assert.True(File.Exists(file));
			ListTool mru = (ListTool)manager.Tools["MRUList"];
			// The newest saved file comes first in the recent list.
			Assert.Equal(file, mru.ListToolItems[0].Key);
			doc.Close();
			// The list's handler receives the MRUList tool itself, so the wanted item is selected
			// before the click.
			mru.SelectedItem = mru.ListToolItems[0];
			Click(form, manager, "MRUList");
			// Single also proves the earlier document really closed and only the reopened one is
			// left.
			Assert.Equal("Remember me", ((RTFDocumentForm)form.MdiChildren.Single()).RichTextBox1.Text.TrimEnd());
		});
	}

	[Fact]
	public void CloseAndExit_CloseTheDocumentAndTheForm()
	{
		Run((form, manager) =>
		{
			Click(form, manager, "New RTF Document");
			Click(form, manager, "Close");
			Assert.Empty(form.MdiChildren);
			Click(form, manager, "Exit");
			// Exit may either dispose the form or only hide it, and both count.
			Assert.True(form.IsDisposed || !form.Visible);
		});
	}

	[Fact]
	public void TabbedMdiButton_SwitchesTabsAndTheWindowListBar()
	{
		Run((form, manager) =>
		{
			StateButtonTool button = (StateButtonTool)manager.Tools["TabbedMdi"];
			// Toggled before the click, because the handler reads whatever state the button holds.
			button.Checked = !button.Checked;
			Click(form, manager, "TabbedMdi");
			Assert.Equal(button.Checked, Field<UltraTabbedMdiManager>(form, "ultraTabbedMdiManager1").Enabled);
			// The window-list status bar shows only when tabs are off.
			Assert.Equal(!button.Checked, Field<UltraStatusBar>(form, "ultraStatusBar2").Visible);
		});
	}

	[Fact]
	public void TabbedMdiOff_GivesTheDocumentsTheirBordersBack_AndOnShowsThemAsTabsAgain()
	{
		Run((form, manager) =>
		{
			Click(form, manager, "New RTF Document");
			Click(form, manager, "New Whiteboard");
			// Tabbed means a visible tab strip, found by its type name, and every document without
			// a border.
			Func<bool> tabbed = () => form.Controls.Cast<Control>().Any(c => c.GetType().Name == "MdiTabGroupStrip" && c.Visible)
				&& form.MdiChildren.All(f => f.FormBorderStyle == FormBorderStyle.None);
			Assert.True(tabbed());
			StateButtonTool button = (StateButtonTool)manager.Tools["TabbedMdi"];
			button.Checked = false;
			Click(form, manager, "TabbedMdi");
			Assert.False(tabbed());
			// With tabs off, every document gets a sizable border again.
			Assert.True(form.MdiChildren.All(f => f.FormBorderStyle == FormBorderStyle.Sizable));
			button.Checked = true;
			Click(form, manager, "TabbedMdi");
			Assert.True(tabbed());
		});
	}

	[Theory]
	[InlineData("Office2010ToolBar")]
	[InlineData("Office2007TabbedMdi")]
	[InlineData("Office2007StatusBar")]
	public void StyleItems_SetTheStyleOfTheirControl(string key)
	{
		Run((form, manager) =>
		{
			Click(form, manager, key);
			// The key's suffix picks which control's style to check.
			if (key.EndsWith("ToolBar"))
				Assert.Equal(ToolbarStyle.Office2010, manager.Style);
			else if (key.EndsWith("TabbedMdi"))
				Assert.Equal(Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2007, Field<UltraTabbedMdiManager>(form, "ultraTabbedMdiManager1").ViewStyle);
			else
				Assert.Equal(Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007, Field<UltraStatusBar>(form, "ultraStatusBar2").ViewStyle);
		});
	}

	[Fact]
	public void ClosingWithADocumentOpen_ReopensItAtTheNextStart()
	{
		string file = Path.Combine(Path.GetTempPath(), "hi287-reopen.rtf");
		using (RichTextBox box = new RichTextBox { Text = "Again" })
			box.SaveFile(file, RichTextBoxStreamType.RichText);
		Run((form, manager) =>
		{
			Call(form, "OpenDocument", file);
			// Closing with the document still open is what the second MainForm picks up when it
			// starts. It is created inside Run, so Run's cleanup still removes the layout files.
			form.Close();
			MainForm again = new MainForm();
			try
			{
				again.Show();
				// Single: exactly one RTF document comes back, carrying the saved path.
				Assert.Equal(file, again.MdiChildren.OfType<RTFDocumentForm>().Single().fullFileName);
			}
			finally
			{
				again.Dispose();
			}
		});
	}

	[Fact]
	public void Closing_SavesTheLayouts_WhichTheNextStartLoads()
	{
		string file = Path.Combine(Path.GetTempPath(), "hi287-layout.rtf");
		using (RichTextBox box = new RichTextBox { Text = "Tab" })
			box.SaveFile(file, RichTextBoxStreamType.RichText);
		Run((form, manager) =>
		{
			Click(form, manager, "Office2010ToolBar");
			form.Close();
			// Both layout files are written next to the executable when the form closes.
			Assert.True(File.Exists(Path.Combine(AppPath, "ToolbarLayout.dat")));
			Assert.True(File.Exists(Path.Combine(AppPath, "TabbedMdiLayout.dat")));
			MainForm again = new MainForm();
			try
			{
				again.Show();
				// A brand-new form showing Office2010 can only have it from the saved toolbar
				// layout.
				Assert.Equal(ToolbarStyle.Office2010, again.ultraToolbarsManager1.Style);
			}
			finally
			{
				again.Dispose();
			}
		});
	}
}

public class DocumentFormTests
{
	private static void Click(Form form, string key)
	{
		// The document forms' handlers take the same sender and arguments as the main form's. Only
		// the whiteboard's handler has a different name.
		UltraToolbarsManager manager = (UltraToolbarsManager)form.GetType().GetField("ultraToolbarsManager1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
		string handler = form is WhiteBoardForm ? "WhiteBoardUltraToolbarsManager_ToolClick" : "ultraToolbarsManager1_ToolClick";
		form.GetType().GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(form, new object[] { manager, new ToolClickEventArgs(manager.Tools[key]) });
	}

	[Fact]
	public void RtfTools_FormatAndEditTheSelection()
	{
		RTFDocumentForm doc = new RTFDocumentForm();
		try
		{
			doc.Show();
			RichTextBox box = doc.RichTextBox1;
			box.Text = "format me";
			box.Select(0, 6);
			UltraToolbarsManager manager = (UltraToolbarsManager)doc.GetType().GetField("ultraToolbarsManager1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(doc);
			((StateButtonTool)manager.Tools["Bold"]).Checked = true;
			// Checked was set first; the handler applies the button's current state to the
			// selection.
			Click(doc, "Bold");
			Assert.True(box.SelectionFont.Bold);
			((StateButtonTool)manager.Tools["Bold"]).Checked = false;
			Click(doc, "Bold");
			Assert.False(box.SelectionFont.Bold);
			Click(doc, "Align Center");
			Assert.Equal(HorizontalAlignment.Center, box.SelectionAlignment);
			Click(doc, "Copy");
			box.Select(box.TextLength, 0);
			Click(doc, "Paste");
			// The copy held "format", the first six characters. Pasted at the end of "format me",
			// it gives "format meformat".
			Assert.Equal("format meformat", box.Text);
		}
		finally
		{
			doc.Close();
		}
	}

	[Fact]
	public void FontSizeCombo_PickingASizeSetsTheSelectionsSize()
	{
		RTFDocumentForm doc = new RTFDocumentForm();
		try
		{
			doc.Show();
			RichTextBox box = doc.RichTextBox1;
			box.Text = "size me";
			box.Select(0, 4);
			UltraToolbarsManager manager = (UltraToolbarsManager)doc.GetType().GetField("ultraToolbarsManager1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(doc);
			ComboBoxTool sizeTool = (ComboBoxTool)manager.Tools["Font Size"];
			// The selection's size shows in the combo; picking 24 from its list gives the selection that size.
			Assert.Equal(box.SelectionFont.Size.ToString(), sizeTool.Text);
			Func<Control, System.Collections.Generic.IEnumerable<Control>> all = null;
			all = c => new[] { c }.Concat(c.Controls.Cast<Control>().SelectMany(all));
			ToolStripComboBox combo = all(doc).OfType<ToolStrip>().SelectMany(strip => strip.Items.OfType<ToolStripComboBox>()).First(item => item.Tag == sizeTool);
			// Setting SelectedIndex acts as picking 24 from the list, which raises the change the
			// form handles.
			combo.SelectedIndex = combo.Items.IndexOf("24");
			Assert.Equal(24f, box.SelectionFont.Size);
			Assert.Equal("24", sizeTool.Text);
		}
		finally
		{
			doc.Close();
		}
	}

	[Fact]
	public void RtfRightClickOnAMisspeltWord_OffersSuggestions_AddToDictionaryAndIgnoreAll()
	{
		RTFDocumentForm doc = new RTFDocumentForm();
		try
		{
			doc.Show();
			RichTextBox box = doc.RichTextBox1;
			// Indexes 1, 10 and 15 fall inside "Speling" (0–6), "wrld" (8–11) and "zorp" (13–16).
			box.Text = "Speling wrld zorp";
			// A right-click on the character: the mouse-down records the word under it, then the spelling menu drops down there.
			Func<int, ToolStripItem[]> rightClick = index =>
			{
				// Each click closes the menu first, so the Visible check below sees this call's
				// showing.
				box.ContextMenuStrip.Close();
				// Two pixels in from the character's top-left corner lands inside the character.
				Point at = box.GetPositionFromCharIndex(index) + new Size(2, 2);
				doc.GetType().GetMethod("richTextBox1_MouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(doc, new object[] { box, new MouseEventArgs(MouseButtons.Right, 1, at.X, at.Y, 0) });
				box.ContextMenuStrip.Show(box, at);
				Application.DoEvents();
				Assert.True(box.ContextMenuStrip.Visible);
				return box.ContextMenuStrip.Items.Cast<ToolStripItem>().ToArray();
			};
			rightClick(1).Single(i => i.Text == "Spelling").PerformClick();
			// The first menu item named Spelling is the suggestion, and clicking it replaces the
			// word.
			Assert.Equal("Spelling wrld zorp", box.Text);
			rightClick(10).Single(i => i.Text == "Add to Dictionary").PerformClick();
			rightClick(15).Single(i => i.Text == "Ignore All").PerformClick();
			// Neither word is misspelt now: the menu offers no suggestions or dictionary tools for them.
			Assert.Equal(new[] { "Cut", "Copy", "Paste" }, rightClick(10).OfType<ToolStripMenuItem>().Select(i => i.Text));
			Assert.Equal(new[] { "Cut", "Copy", "Paste" }, rightClick(15).OfType<ToolStripMenuItem>().Select(i => i.Text));
			box.ContextMenuStrip.Close();
		}
		finally
		{
			doc.Close();
		}
	}

	[Fact]
	public void WhiteboardClear_BlanksTheCanvas()
	{
		WhiteBoardForm board = new WhiteBoardForm();
		try
		{
			board.Show();
			Bitmap image = (Bitmap)board.PictureBox1.Image;
			using (Graphics g = Graphics.FromImage(image))
				g.FillRectangle(Brushes.Black, 0, 0, 5, 5);
			Click(board, "Clear");
			// Pixel (2,2) was inside the 5-by-5 black square, so reading white there shows Clear
			// repainted the canvas.
			Assert.Equal(Color.White.ToArgb(), ((Bitmap)board.PictureBox1.Image).GetPixel(2, 2).ToArgb());
		}
		finally
		{
			board.Close();
		}
	}
}
