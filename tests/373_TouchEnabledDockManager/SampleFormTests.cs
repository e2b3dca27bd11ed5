/*
 * Checks the touch docking sample form: the MDI children and list contents it creates on load, how
 * its tree and list panes are docked, the tab strip that switches between them, and the touch
 * toggle button. xUnit builds a new instance for each test, so every test gets a fresh SampleForm.
 * The constructor shows and pumps that form, and Dispose closes it. Member reads a private or
 * public field of the form by name through reflection.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinDock;
using Infragistics.Win.UltraWinListView;
using Infragistics.Win.UltraWinTree;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledDockManager.Tests
{
    public class SampleFormTests : IDisposable
    {
        private readonly SampleForm form = new SampleForm();

        public SampleFormTests()
        {
            this.form.Show();
            // DoEvents runs the messages queued by Show, including layout and painting, before any
            // test measures a control.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            // GetField returns null for an unknown name, so a wrong name throws a
            // NullReferenceException here.
            return (T)typeof(SampleForm).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public).GetValue(this.form);
        }

        [Fact]
        public void Load_OpensThreeMdiChildren()
        {
            MdiForm[] children = this.form.MdiChildren.OfType<MdiForm>().ToArray();
            Assert.Equal(new[] { "Mdi Form 1", "Mdi Form 2", "Mdi Form 3" }, children.Select(c => c.Text).ToArray());
            Assert.Equal("Mdi Form 2", children[1].Line1);
        }

        [Fact]
        public void Load_ListsTheDriveRootInTheListView()
        {
            // The expected count is recomputed from the root of the drive the test executable runs
            // from, so it matches whatever that drive holds; the first item is expected to be a
            // folder.
            DirectoryInfo root = new DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath));
            UltraListView list = this.Member<UltraListView>("ultraListView1");
            Assert.Equal(root.GetDirectories().Length + root.GetFiles().Length, list.Items.Count);
            Assert.Equal("File Folder", list.Items[0].SubItems["FileType"].Value);
        }

        [Fact]
        public void Load_DocksTheTreeAndTheListAsTabsOnTheLeft()
        {
            UltraDockManager manager = this.Member<UltraDockManager>("ultraDockManager1");
            DockableControlPane tree = manager.PaneFromControl(this.Member<UltraTree>("ultraTree1"));
            DockableControlPane list = manager.PaneFromControl(this.Member<UltraListView>("ultraListView1"));
            Assert.Equal("Tree", tree.Text);
            Assert.Equal("List View", list.Text);
            // Both panes share one parent group laid out as tabs, and that group's dock area sits
            // on the left at 250 pixels wide.
            Assert.Same(tree.Parent, list.Parent);
            Assert.Equal(ChildPaneStyle.TabGroup, tree.Parent.ChildPaneStyle);
            Assert.Equal(DockedLocation.DockedLeft, tree.DockAreaPane.DockedLocation);
            Assert.Equal(250, tree.DockAreaPane.Size.Width);
        }

        [Fact]
        public void TabStrip_ShowsTheClickedTabsPane_BelowTheTopPanel_BesideTheMdiArea()
        {
            UltraDockManager manager = this.Member<UltraDockManager>("ultraDockManager1");
            UltraTree tree = this.Member<UltraTree>("ultraTree1");
            UltraListView list = this.Member<UltraListView>("ultraListView1");
            // The tree's dockable window sits in a WindowDockingArea whose top meets the bottom of
            // ultraPanel1 and whose right edge does not cross into the MDI client.
            WindowDockingArea area = (WindowDockingArea)manager.PaneFromControl(tree).DockableWindow.Parent;
            Assert.Equal(this.Member<UltraPanel>("ultraPanel1").Bottom, area.Top);
            Assert.True(area.Right <= this.form.Controls.OfType<MdiClient>().Single().Left);
            Assert.True(tree.Visible);
            // The second of the two tabs along the area's foot.
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(area, new object[] { new MouseEventArgs(MouseButtons.Left, 1, area.Width * 3 / 4, area.Height - 5, 0) });
            // The press falls at three quarters of the area's width and 5 pixels above its bottom,
            // in the right half of the tab strip; it brings the list forward and hides the tree.
            Assert.True(list.Visible);
            Assert.False(tree.Visible);
        }

        [Fact]
        public void EasyTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEasyTouch");
            Assert.True(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            // The provider starts enabled; each click flips it, and the button text then names the
            // action the next click will take.
            button.PerformClick();
            Assert.False(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.Equal("Disable Touch", button.Text);
        }
    }
}
