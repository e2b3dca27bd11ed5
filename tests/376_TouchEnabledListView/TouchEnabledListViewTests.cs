/*
 * Drives the list-view sample form through its private fields, read by reflection, and checks what
 * its load code, touch button, view-style combo and check-box option do to the UltraListView. Each
 * test gets a new form, which the constructor shows and pumps so that Load has run, and Dispose
 * closes it.
 */
using System;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.Touch;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinListView;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace TouchEnabledListView.Tests
{
    public class TouchEnabledListViewTests : IDisposable
    {
        private readonly TouchEnabledListView form = new TouchEnabledListView();

        public TouchEnabledListViewTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        /// <summary>
        /// Reads a non-public instance field of the form by name and casts it. A wrong name makes
        /// GetField return null, so GetValue throws instead of an assert failing.
        /// </summary>
        private T Member<T>(string name)
        {
            return (T)typeof(TouchEnabledListView).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private UltraListView List
        {
            get { return this.Member<UltraListView>("ultraListView1"); }
        }

        [Fact]
        public void Load_ListsTheFoldersThenTheFilesOfTheDriveRoot()
        {
            // The expected items come from the root of the drive the test executable runs from, so
            // the count follows whatever that drive holds at run time. Folders come first, so item
            // 0 is the first directory GetDirectories returns.
            DirectoryInfo root = new DirectoryInfo(Path.GetPathRoot(Application.ExecutablePath));
            DirectoryInfo[] folders = root.GetDirectories();
            Assert.Equal(folders.Length + root.GetFiles().Length, this.List.Items.Count);
            UltraListViewItem first = this.List.Items[0];
            Assert.Equal(folders[0].Name, first.Text);
            Assert.Equal("File Folder", first.SubItems["FileType"].Value);
            Assert.Equal(folders[0].LastWriteTime, first.SubItems["DateModified"].Value);
            Assert.Same(this.List.Appearances["Folder"], first.Appearance);
        }

        [Fact]
        public void EnableTouchButton_TogglesTheProviderAndNamesTheNextAction()
        {
            UltraButton button = this.Member<UltraButton>("btnEnableEasyTouch");
            button.PerformClick();
            Assert.False(this.Member<UltraTouchProvider>("ultraTouchProvider1").Enabled);
            Assert.Equal("Enable Touch", button.Text);
            button.PerformClick();
            Assert.Equal("Disable Touch", button.Text);
        }

        [Fact]
        public void EnableTouchButton_MakesTheItemsSmaller_ThenLargerAgain()
        {
            // List view is picked first, so both heights compared below are those of a list row,
            // measured from the item's UIElement.
            this.Member<UltraComboEditor>("cmbViewStyle").SelectedIndex = (int)UltraListViewStyle.List;
            UltraButton button = this.Member<UltraButton>("btnEnableEasyTouch");
            // The provider starts enabled, as the toggle test shows, so this is the touch height.
            // The first click must shrink the item and the second must restore that exact height.
            int touchHeight = this.List.Items[0].UIElement.Rect.Height;
            button.PerformClick();
            Assert.True(this.List.Items[0].UIElement.Rect.Height < touchHeight);
            button.PerformClick();
            Assert.Equal(touchHeight, this.List.Items[0].UIElement.Rect.Height);
        }

        [Fact]
        public void ViewStyleCombo_SetsTheViewOfTheIndex()
        {
            // Index 1 is cast straight to UltraListViewStyle, so this holds only while the combo
            // lists the views in the enum's order.
            this.Member<UltraComboEditor>("cmbViewStyle").SelectedIndex = 1;
            Assert.Equal((UltraListViewStyle)1, this.List.View);
        }

        [Fact]
        public void CheckBoxes_ShowInTheDetailsAndListViewsOnly()
        {
            UltraCheckEditor check = this.Member<UltraCheckEditor>("chkEnableCheckBoxes");
            check.Checked = true;
            Assert.Equal(CheckBoxStyle.CheckBox, this.List.ViewSettingsDetails.CheckBoxStyle);
            Assert.Equal(CheckBoxStyle.CheckBox, this.List.ViewSettingsList.CheckBoxStyle);
            check.Checked = false;
            Assert.Equal(CheckBoxStyle.None, this.List.ViewSettingsDetails.CheckBoxStyle);
        }

        [Fact]
        public void InTheDetailsView_AClickOnAnItemsCheckBoxChecksIt()
        {
            this.Member<UltraCheckEditor>("chkEnableCheckBoxes").Checked = true;
            // Details is the combo's first item, selected at Load before its handler was attached: another view is picked first.
            this.Member<UltraComboEditor>("cmbViewStyle").SelectedIndex = (int)UltraListViewStyle.List;
            this.Member<UltraComboEditor>("cmbViewStyle").SelectedIndex = (int)UltraListViewStyle.Details;
            UltraListViewItem first = this.List.Items[0];
            System.Drawing.Rectangle row = first.UIElement.Rect;
            // The click lands 6 pixels in from the row's left edge at half its height, where the
            // check box is expected. For example, a row at X=0, Y=40 with height 20 gives the
            // point (6, 50). OnMouseDown is protected, so it is invoked by reflection and no real
            // mouse input is needed.
            MouseEventArgs click = new MouseEventArgs(MouseButtons.Left, 1, row.X + 6, row.Y + row.Height / 2, 0);
            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.List, new object[] { click });
            Assert.Equal(CheckState.Checked, first.CheckState);
        }
    }
}
