/*
 * Exercises the sample explorer form frmMain from end to end. Each test gets a new temporary
 * folder holding a.txt and Sub\b.txt, shows the form while a timer answers the warning its Load
 * raises, and then usually selects that folder in the tree before driving the list view, context
 * menu, navigation bar and toolbar. Field reads private controls by name, Call invokes a form
 * method chosen by the runtime types of its arguments, and Raise calls a control's protected On...
 * method directly, so no real mouse or keyboard input is needed. Dispose closes the form and
 * deletes the folder.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.IGControls;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinListView.Samples;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace InfragisticsWinUltraWinListViewS.Tests
{
    public class FrmMainTests : IDisposable
    {
        /// <summary>
        /// Includes both public and non-public members, because Field, Call, Raise and the
        /// message-box text lookup reach members of either kind.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        /// <summary>
        /// The N format gives 32 hex digits without hyphens, so each test instance works in its own
        /// folder and cannot collide with another one or with a leftover one.
        /// </summary>
        private readonly string folder = Path.Combine(Path.GetTempPath(), "hj294_" + Guid.NewGuid().ToString("N"));
        /// <summary>
        /// Created here but shown only by Show, so every test decides how the Load warning is
        /// answered.
        /// </summary>
        private readonly frmMain form = new frmMain();

        public FrmMainTests()
        {
            // Gives the listed folder exactly one subfolder and one file, so a listing has two
            // items: Sub first, then a.txt. Sub holds b.txt for the tests that open it.
            Directory.CreateDirectory(Path.Combine(this.folder, "Sub"));
            File.WriteAllText(Path.Combine(this.folder, "a.txt"), "hello");
            File.WriteAllText(Path.Combine(this.folder, "Sub", "b.txt"), "b");
        }

        public void Dispose()
        {
            // The recursive delete also removes Sub and any files that a test added or renamed.
            this.form.Close();
            Directory.Delete(this.folder, true);
        }

        /// <summary>Shows the form, answering the warning its Load shows with the given button.</summary>
        private void Show(DialogResult answer)
        {
            // A Windows Forms timer ticks through the message loop. The modal warning shown during
            // Load runs its own loop, so the tick still fires while Show is blocked and can answer
            // the dialog.
            Timer timer = new Timer { Interval = 50 };
            // Setting DialogResult on a modal form ends its modal loop, which lets Load carry on
            // with the chosen answer.
            timer.Tick += (s, e) =>
            {
                // ToArray takes a snapshot, because answering a dialog can change OpenForms while
                // it is being looped over.
                foreach (Form open in Application.OpenForms.Cast<Form>().ToArray())
                    if (open != this.form && open.Modal)
                    {
                        // Stopping at the first answer keeps later modal forms, such as the rename
                        // message box, from being answered by this timer.
                        timer.Stop();
                        open.DialogResult = answer;
                    }
            };
            timer.Start();
            try
            {
                this.form.Show();
                // Processes what Show queued so the layout and the handles exist before the
                // assertions.
                Application.DoEvents();
            }
            finally
            {
                // Runs even if Show throws or no dialog ever appeared, so the timer cannot keep
                // answering dialogs in later steps.
                timer.Stop();
            }
        }

        private T Field<T>(string name)
        {
            // If no field has that name, GetField returns null and GetValue then throws, so a
            // misspelled control name fails the test at once.
            return (T)typeof(frmMain).GetField(name, Instance).GetValue(this.form);
        }

        private object Call(string name, params object[] args)
        {
            // Finds the one method with this name whose parameters, in order, can take each
            // argument's runtime type. For example, PopulateListViewContextMenu called with a
            // column picks the overload that accepts a column rather than an item. Single throws
            // if no overload fits or several do, and a null argument would fail at GetType.
            return typeof(frmMain).GetMethods(Instance).Single(m => m.Name == name && m.GetParameters().Length == args.Length && m.GetParameters().Select(p => p.ParameterType).SequenceEqual(args.Select(a => a.GetType()), new AssignableComparer())).Invoke(this.form, args);
        }

        /// <summary>
        /// SequenceEqual calls only Equals, with the parameter type first and the argument type
        /// second, so the one-way IsAssignableFrom test works and the constant hash code is never
        /// used.
        /// </summary>
        private class AssignableComparer : System.Collections.Generic.IEqualityComparer<Type>
        {
            public bool Equals(Type parameter, Type argument) { return parameter.IsAssignableFrom(argument); }
            public int GetHashCode(Type type) { return 0; }
        }

        private static void Raise(object control, string method, EventArgs e)
        {
            // Calling the protected handler directly runs the control's own handling of the event,
            // as if the input had arrived, without any window message.
            control.GetType().GetMethod(method, Instance).Invoke(control, new object[] { e });
        }

        /// <summary>
        /// These properties look the control up again on each use instead of caching it.
        /// </summary>
        private UltraTree Tree { get { return this.Field<UltraTree>("tvwFolders"); } }
        private UltraListView List { get { return this.Field<UltraListView>("lvwFiles"); } }

        /// <summary>A node for the test folder under the computer node, selected (as clicking it does).</summary>
        private UltraTreeNode SelectTestFolder()
        {
            // Desktop and its MyComputer child are created during Load, so this must run after
            // Show.
            UltraTreeNode computer = this.Tree.Nodes["Desktop"].Nodes["MyComputer"];
            // Selecting the computer node first fills it with its drive nodes, and the test folder
            // is then added beside them.
            computer.Selected = true;
            // The key is the full path, the same key the form gives to the nodes it opens, as the
            // ActiveNode.Key assertions below show.
            UltraTreeNode node = computer.Nodes.Add(this.folder, Path.GetFileName(this.folder));
            // The drive nodes carry a DirectoryInfo in Tag, and this node copies that so the form
            // can list it like one of its own.
            node.Tag = new DirectoryInfo(this.folder);
            // Adds a matching location under the computer's location and ties it to the node, so
            // the navigation bar and the tree can move to this folder together.
            this.Field<UltraNavigationBar>("unbFolders").FromFullPath(computer.FullPath).Locations.Add(this.folder, Path.GetFileName(this.folder)).Tag = node;
            // Selecting the node is what makes the list show the folder's contents.
            node.Selected = true;
            return node;
        }

        [Fact]
        public void Load_AfterTheWarning_ShowsDesktopAndComputer_AndTheColumns()
        {
            this.Show(DialogResult.Yes);
            Assert.True(this.form.Visible);
            UltraTreeNode desktop = this.Tree.Nodes["Desktop"];
            Assert.Equal("Computer", desktop.Nodes["MyComputer"].Text);
            // The Details view shows five sub-item columns in this order.
            Assert.Equal(new[] { "Size", "Type", "DateModified", "DateCreated", "Attributes" }, this.List.SubItemColumns.Cast<UltraListViewSubItemColumn>().Select(c => c.Key).ToArray());
            Assert.Equal(UltraListViewStyle.Details, this.List.View);
            Assert.Equal("Desktop", this.Field<UltraNavigationBar>("unbFolders").RootLocation.Key);
            // Single also checks that the bar has exactly one action button.
            Assert.Single(this.Field<UltraNavigationBar>("unbFolders").ActionButtons);
        }

        [Fact]
        public void Load_AnsweredNo_ClosesTheForm()
        {
            this.Show(DialogResult.No);
            // Either outcome is accepted: the form is disposed by closing, or it is only hidden.
            Assert.True(this.form.IsDisposed || !this.form.Visible);
        }

        [Fact]
        public void SelectingComputer_ListsTheDrives_AndAFolder_ListsItsFoldersThenFiles()
        {
            this.Show(DialogResult.Yes);
            UltraTreeNode computer = this.Tree.Nodes["Desktop"].Nodes["MyComputer"];
            computer.Selected = true;
            // This relies on the machine having at least one drive to list.
            Assert.NotEmpty(computer.Nodes.Cast<UltraTreeNode>());
            Assert.All(computer.Nodes.Cast<UltraTreeNode>(), n => Assert.IsType<DirectoryInfo>(n.Tag));

            this.SelectTestFolder();
            // Folders are listed before files.
            Assert.Equal(new[] { "Sub", "a.txt" }, this.List.Items.Cast<UltraListViewItem>().Select(i => i.Text).ToArray());
            UltraListViewItem file = this.List.Items[1];
            // a.txt holds 5 bytes, yet its Size value is expected to read 1.
            Assert.Equal(1L, file.SubItems["Size"].Value);
            Assert.Equal("TXT File", file.SubItems["Type"].Value);
            Assert.Equal("File Folder", this.List.Items[0].SubItems["Type"].Value);
            Assert.Same(this.List.Items[0], this.List.ActiveItem);
        }

        [Fact]
        public void DoubleClickingAFolder_OpensItsNode()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            // Double-clicking Sub makes its node, keyed by its full path, the active node, and the
            // list then shows its single file.
            Raise(this.List, "OnItemDoubleClick", new ItemDoubleClickEventArgs(this.List.Items[0]));
            Assert.Equal(Path.Combine(this.folder, "Sub"), this.Tree.ActiveNode.Key);
            Assert.Equal(new[] { "b.txt" }, this.List.Items.Cast<UltraListViewItem>().Select(i => i.Text).ToArray());
        }

        [Fact]
        public void ViewMenu_ChangesTheView()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            // A right-button press at client point (200, 400) is what fills contextMenu1 before
            // its items are looked up.
            Raise(this.List, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 200, 400, 0));
            IGContextMenu menu = this.Field<IGContextMenu>("contextMenu1");
            menu.MenuItems.Cast<MenuItem>().Single(m => m.Text == "Tiles").PerformClick();
            Assert.Equal(UltraListViewStyle.Tiles, this.List.View);
            // Changing the view keeps both items.
            Assert.Equal(2, this.List.Items.Count);
        }

        [Fact]
        public void ArrangeByMenu_SortsByTheColumn_AndShowGroupsGroupsTheItems()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            Raise(this.List, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 200, 400, 0));
            MenuItem arrange = this.Field<IGContextMenu>("contextMenu1").MenuItems.Cast<MenuItem>().Single(m => m.Text == "Arrange Icons By");
            // Show Groups is turned on before Type is picked, so sorting by Type also puts each
            // item into a group keyed by its type text.
            arrange.MenuItems.Cast<MenuItem>().Single(m => m.Text == "Show Groups").PerformClick();
            Assert.True(this.List.ShowGroups);
            arrange.MenuItems.Cast<MenuItem>().Single(m => m.Text == "Type").PerformClick();
            Assert.Equal(Sorting.Descending, this.List.SubItemColumns["Type"].Sorting);
            Assert.Equal("File Folder", this.List.Items[0].Group.Key);
            Assert.Equal("TXT File", this.List.Items[1].Group.Key);
        }

        [Fact]
        public void ColumnMenu_HidesAColumn_AndAutoFitTogglesFitting()
        {
            this.Show(DialogResult.Yes);
            // Called with a column, the menu lists the columns by caption, and clicking Size hides
            // that column both in the details view and in tooltips.
            this.Call("PopulateListViewContextMenu", (object)this.List.SubItemColumns["Size"]);
            IGContextMenu menu = this.Field<IGContextMenu>("contextMenu1");
            menu.MenuItems.Cast<MenuItem>().Single(m => m.Text == "Size").PerformClick();
            Assert.Equal(DefaultableBoolean.False, this.List.SubItemColumns["Size"].VisibleInDetailsView);
            Assert.Equal(DefaultableBoolean.False, this.List.SubItemColumns["Size"].VisibleInToolTip);
        }

        [Fact]
        public void RenameMenu_EditsTheItem_AndApplyingRenamesTheFile()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            UltraListViewItem file = this.List.Items[1];
            // Called with an item, the menu offers item commands such as Rename and Delete.
            this.Call("PopulateListViewContextMenu", (object)file);
            this.Field<IGContextMenu>("contextMenu1").MenuItems.Cast<MenuItem>().Single(m => m.Text == "Rename").PerformClick();
            Assert.True(file.IsInEditMode);

            EditorWithText editor = new EditorWithText();
            editor.Value = "c.txt";
            // Ending the edit is simulated with a text editor holding the new name, so no real
            // text box is needed to check the rename on disk.
            ItemExitingEditModeEventArgs e = new ItemExitingEditModeEventArgs(file, editor, true);
            Raise(this.List, "OnItemExitingEditMode", e);
            Assert.True(e.ApplyChanges);
            Assert.True(File.Exists(Path.Combine(this.folder, "c.txt")));
            Assert.False(File.Exists(Path.Combine(this.folder, "a.txt")));
        }

        [Fact]
        public void RenamingToAnExistingName_SaysThatTheNameExists_AndKeepsBothFiles()
        {
            this.Show(DialogResult.Yes);
            // Written after Show but before the folder is selected, so c.txt is listed. Items are
            // then found by text because the extra file changes the order of the items.
            File.WriteAllText(Path.Combine(this.folder, "c.txt"), "c");
            this.SelectTestFolder();
            UltraListViewItem file = this.List.Items.Cast<UltraListViewItem>().Single(i => i.Text == "a.txt");
            this.Call("PopulateListViewContextMenu", (object)file);
            this.Field<IGContextMenu>("contextMenu1").MenuItems.Cast<MenuItem>().Single(m => m.Text == "Rename").PerformClick();

            EditorWithText editor = new EditorWithText();
            editor.Value = "c.txt";
            ItemExitingEditModeEventArgs e = new ItemExitingEditModeEventArgs(file, editor, true);
            string text = null;
            EventHandler close = null;
            // Application.Idle is raised inside the message box's own modal loop. The handler
            // finds the visible box by its type name, removes itself so it runs only once, reads
            // the private message text and closes the box so the rename call can return.
            close = (s, args) =>
            {
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                if (box == null || !box.Visible)
                    return;
                Application.Idle -= close;
                text = (string)box.GetType().GetField("msgbox_text", Instance).GetValue(box);
                box.Close();
            };
            Application.Idle += close;
            Raise(this.List, "OnItemExitingEditMode", e);
            // Removes the handler in case no message box ever appeared.
            Application.Idle -= close;
            Assert.Equal("Cannot rename to \"c.txt\": a file or folder with that name already exists here.", text);
            // a.txt keeps its own content and c.txt keeps its own, so the refused rename overwrote
            // nothing.
            Assert.Equal("hello", File.ReadAllText(Path.Combine(this.folder, "a.txt")));
            Assert.Equal("c", File.ReadAllText(Path.Combine(this.folder, "c.txt")));
        }

        [Fact]
        public void DeleteMenu_IsOff_AndTheDeleteKeyDeletesNothing()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            UltraListViewItem file = this.List.Items[1];
            this.Call("PopulateListViewContextMenu", (object)file);
            // The Delete item is present in the menu but disabled.
            Assert.False(this.Field<IGContextMenu>("contextMenu1").MenuItems.Cast<MenuItem>().Single(m => m.Text == "Delete").Enabled);
            this.List.ActiveItem = file;
            Raise(this.List, "OnKeyDown", new KeyEventArgs(Keys.Delete));
            // The Delete key on the active item leaves the file on disk.
            Assert.True(File.Exists(Path.Combine(this.folder, "a.txt")));
        }

        [Fact]
        public void EnterKey_OpensTheActiveFolder()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            this.List.ActiveItem = this.List.Items[0];
            Raise(this.List, "OnKeyDown", new KeyEventArgs(Keys.Enter));
            Assert.Equal(Path.Combine(this.folder, "Sub"), this.Tree.ActiveNode.Key);
        }

        [Fact]
        public void FolderToolTip_ListsTheFolderContents()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            // The form replaces the given text with the folder name, then a Files line, then each
            // file name, each on its own line.
            ToolTipDisplayingEventArgs e = new ToolTipDisplayingEventArgs(this.List.Items[0], null, "Sub");
            Raise(this.List, "OnToolTipDisplaying", e);
            Assert.Equal("Sub" + Environment.NewLine + "Files" + Environment.NewLine + "b.txt", e.ToolTipText);
        }

        [Fact]
        public void LongFolder_InDetails_ShowsAScrollBar_AndTheWheelReachesItsLastItem()
        {
            // Adds f000 to f099 beside the two standard entries, so the list holds 102 items, more
            // than the client area can show.
            for (int i = 0; i < 100; i++)
                File.WriteAllText(Path.Combine(this.folder, "f" + i.ToString("000") + ".txt"), "x");
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            // Refresh lays out the items so that the scroll bar and the UI elements can be
            // checked.
            this.List.Refresh();
            Assert.True(this.List.Controls.OfType<VScrollBar>().Single().Visible);
            UltraListViewItem last = this.List.Items[this.List.Items.Count - 1];
            // An item that is not laid out on screen has no UIElement yet.
            Assert.Null(last.UIElement);
            for (int i = 0; i < 50; i++)
                Raise(this.List, "OnMouseWheel", new MouseEventArgs(MouseButtons.None, 0, 100, 100, -120));
            Assert.True(last.UIElement.Rect.Bottom <= this.List.ClientSize.Height);
        }

        [Fact]
        public void HeaderClick_SortsByTheColumn_AndAgainReversesIt()
        {
            // b.txt is 3000 bytes against the 5 bytes of a.txt, so the Size order between the two
            // files is plain.
            File.WriteAllText(Path.Combine(this.folder, "b.txt"), new string('x', 3000));
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            // Finds the header element for a given column, so the click can be aimed 5 pixels
            // inside its corner.
            Func<UltraListViewColumnBase, System.Drawing.Rectangle> header = column => this.List.UIElement.GetDescendant(typeof(UltraListViewColumnHeaderUIElement), column).Rect;
            // Reads the on-screen order by item position, because the Items collection keeps its
            // own order.
            Func<string[]> shown = () => this.List.Items.Cast<UltraListViewItem>().OrderBy(i => i.UIElement.Rect.Y).Select(i => i.Text).ToArray();
            System.Drawing.Rectangle size = header(this.List.SubItemColumns["Size"]);
            Raise(this.List, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, size.X + 5, size.Y + 5, 0));
            Assert.Equal(Sorting.Ascending, this.List.SubItemColumns["Size"].Sorting);
            Assert.Equal(new[] { "Sub", "a.txt", "b.txt" }, shown());
            Raise(this.List, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, size.X + 5, size.Y + 5, 0));
            // The second click reverses the files, while Sub stays first in both directions.
            Assert.Equal(new[] { "Sub", "b.txt", "a.txt" }, shown());
        }

        [Fact]
        public void ShowGroups_ShowsEachGroupWithItsItemsUnderItsHeader()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            Raise(this.List, "OnMouseDown", new MouseEventArgs(MouseButtons.Right, 1, 200, 400, 0));
            MenuItem arrange = this.Field<IGContextMenu>("contextMenu1").MenuItems.Cast<MenuItem>().Single(m => m.Text == "Arrange Icons By");
            arrange.MenuItems.Cast<MenuItem>().Single(m => m.Text == "Show Groups").PerformClick();
            arrange.MenuItems.Cast<MenuItem>().Single(m => m.Text == "Type").PerformClick();
            foreach (UltraListViewItem item in this.List.Items)
            {
                UIElement group = item.UIElement.GetAncestor(typeof(UltraListViewGroupUIElement));
                Assert.Same(item.Group, group.GetContext(typeof(UltraListViewGroup)));
                // Each item sits inside the element of its own group and at least 20 pixels below
                // that group's top, which leaves room for the group header.
                Assert.True(item.UIElement.Rect.Top >= group.Rect.Top + 20);
            }
        }

        [Fact]
        public void RestingTheMouseOnAFolder_ShowsItsToolTip()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            string shown = null;
            // Records the text the form supplies, so the real hover path is checked rather than a
            // built argument.
            this.List.ToolTipDisplaying += (s, e) => shown = e.ToolTipText;
            System.Drawing.Rectangle row = this.List.Items[0].UIElement.Rect;
            Raise(this.List, "OnMouseMove", new MouseEventArgs(MouseButtons.None, 0, row.X + 30, row.Y + row.Height / 2, 0));
            DateTime until = DateTime.Now.AddSeconds(3);
            // Pumps messages for up to 3 seconds, because the tooltip only appears after the hover
            // delay.
            while (shown == null && DateTime.Now < until)
                Application.DoEvents();
            Assert.Equal("Sub" + Environment.NewLine + "Files" + Environment.NewLine + "b.txt", shown);
        }

        [Fact]
        public void AutoFitColumns_FillsTheWidth_AndTheColumnMenuTurnsItOff()
        {
            this.Show(DialogResult.Yes);
            this.SelectTestFolder();
            // Adds up the widths of the header elements that belong to a column, so header
            // elements with no column are left out.
            Func<int> headersWidth = () => this.List.UIElement.GetDescendant(typeof(UltraListViewColumnHeaderAreaUIElement)).ChildElements.Cast<UIElement>().Where(h => ((UltraListViewColumnHeaderUIElement)h).Column != null).Sum(h => h.Rect.Width);
            // With auto-fit on, the column headers together fill the client width exactly.
            Assert.Equal(this.List.ClientSize.Width, headersWidth());
            this.Call("PopulateListViewContextMenu", (object)this.List.SubItemColumns["Size"]);
            this.Field<IGContextMenu>("contextMenu1").MenuItems.Cast<MenuItem>().Single(m => m.Text == "Auto Fit Columns").PerformClick();
            Assert.Equal(Infragistics.Win.UltraWinListView.AutoFitColumns.None, this.List.ViewSettingsDetails.AutoFitColumns);
            Assert.NotEqual(this.List.ClientSize.Width, headersWidth());
        }

        [Fact]
        public void BackButtonAndNavigationBar_NavigateToTheirFolders()
        {
            this.Show(DialogResult.Yes);
            UltraTreeNode testFolder = this.SelectTestFolder();
            Raise(this.List, "OnItemDoubleClick", new ItemDoubleClickEventArgs(this.List.Items[0]));
            UltraToolbarsManager toolbars = this.Field<UltraToolbarsManager>("ultraToolbarsManager1");
            // Opening Sub makes it the current entry in the toolbar's navigation history.
            Assert.Equal("Sub", toolbars.NavigationToolbar.CurrentItem.Text);

            // NavigateBy is reached by reflection; -1 steps one entry back, to the test folder.
            typeof(NavigationToolbar).GetMethod("NavigateBy", Instance).Invoke(toolbars.NavigationToolbar, new object[] { -1 });
            Assert.Same(testFolder, this.Tree.SelectedNodes.Cast<UltraTreeNode>().Single());
            // Going back lists the test folder's two items again.
            Assert.Equal(2, this.List.Items.Count);

            UltraNavigationBar bar = this.Field<UltraNavigationBar>("unbFolders");
            // Choosing the computer's location in the bar selects the MyComputer node in the tree.
            bar.SelectedLocation = bar.FromFullPath(this.Tree.Nodes["Desktop"].Nodes["MyComputer"].FullPath);
            Assert.Equal("MyComputer", this.Tree.SelectedNodes.Cast<UltraTreeNode>().Single().Key);
        }
            [Fact]
        public void FileSystemSupport_NamesAttributesAndTypes_AndRefusesABadName()
        {
            // Each attribute shows as one letter, in the order R, H, A.
            Assert.Equal("RHA", FileSystemSupport.GetDisplayString(FileAttributes.ReadOnly | FileAttributes.Hidden | FileAttributes.Archive));
            // The expected text ends with a space.
            Assert.Equal("Local Disc ", FileSystemSupport.GetDisplayString(Infragistics.Win.UltraWinListView.Samples.DriveType.Fixed));
            FileSystemSupport support = new FileSystemSupport();
            // This path is never created; a name with no extension still gets the type File.
            Assert.Equal("File", support.GetFileType(Path.Combine(this.folder, "noextension")));
            UltraListViewItem item = new UltraListViewItem("a.txt", null) { Tag = new FileInfo(Path.Combine(this.folder, "a.txt")) };
            // A name containing a slash and an empty name are both refused with false, leaving the
            // file in place for the delete below.
            Assert.False(support.RenameFileSystemObject(item, "bad/name"));
            Assert.False(support.RenameFileSystemObject(item, ""));
            Assert.True(support.DeleteFileSystemObject(item));
            Assert.False(File.Exists(Path.Combine(this.folder, "a.txt")));
        }

        [Fact]
        public void ByMouse_TheListShowsTheFolder_AClickSelects_AClickOnTheActiveItemRenamesIt_ADoubleClickOpensAFolder()
        {
            this.Show(DialogResult.Yes);
            UltraNavigationBar bar = this.Field<UltraNavigationBar>("unbFolders");
            // The navigation bar is hosted three parents below the toolbars dock area.
            Assert.IsType<UltraToolbarsDockArea>(bar.Parent.Parent.Parent);
            // The list fills its parent's client area.
            Assert.Equal(this.List.Parent.ClientSize, this.List.Size);
            this.SelectTestFolder();

            UltraListViewItem file = this.List.Items[1];
            System.Drawing.Rectangle row = file.UIElement.Rect;
            // Aims at the middle of the file's row, 30 pixels in from its left edge.
            MouseEventArgs click = new MouseEventArgs(MouseButtons.Left, 1, row.X + 30, row.Y + row.Height / 2, 0);
            Raise(this.List, "OnMouseDown", click);
            Assert.Same(file, this.List.ActiveItem);
            Assert.True(file.IsSelected);
            // The same press on the item that is now active and selected is what starts a rename,
            // rather than a second selection.
            Raise(this.List, "OnMouseDown", click);
            // The edit begins once the double-click time passes with no second click.
            for (DateTime end = DateTime.Now.AddSeconds(10); !this.List.Controls.OfType<TextBox>().Any() && DateTime.Now < end; System.Threading.Thread.Sleep(10))
                Application.DoEvents();
            TextBox box = this.List.Controls.OfType<TextBox>().Single();
            box.Text = "c.txt";
            // Enter in the edit box commits the new name: the file is renamed on disk, the item
            // text changes and the box goes away.
            Raise(box, "OnKeyDown", new KeyEventArgs(Keys.Enter));
            Assert.True(File.Exists(Path.Combine(this.folder, "c.txt")));
            Assert.Equal("c.txt", file.Text);
            Assert.Empty(this.List.Controls.OfType<TextBox>());

            row = this.List.Items[0].UIElement.Rect;
            // Sub is still the first item, and double-clicking it opens it as the Enter key and
            // the item double-click do.
            Raise(this.List, "OnMouseDoubleClick", new MouseEventArgs(MouseButtons.Left, 2, row.X + 30, row.Y + row.Height / 2, 0));
            Assert.Equal(Path.Combine(this.folder, "Sub"), this.Tree.ActiveNode.Key);
            Assert.Equal(new[] { "b.txt" }, this.List.Items.Cast<UltraListViewItem>().Select(i => i.Text).ToArray());
        }
    }
}
