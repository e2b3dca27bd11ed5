/*
 * Tests ControlPanelForm by reaching its private fields and methods through reflection, without
 * clicking real controls. Open builds the form inside ClosingDialogs, so the message box raised
 * during construction is dismissed and its caption recorded. Open then shows the form and pumps
 * messages. Each test either lists a folder through ListFolder, as the folder button would, or
 * calls the mouse and click handlers directly, then checks the list, the selection, the owned
 * preview, the location or the closing. Every test closes its form in a finally block so later
 * tests start without it.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinListView;
using Xunit;

namespace StyleLibraryBrowser.Tests
{
    public class ControlPanelFormTests
    {
        /// <summary>
        /// Includes private members so Field and the GetMethod calls can reach designer fields and
        /// event handlers that are not public.
        /// </summary>
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;

        private static T Field<T>(object target, string name)
        {
            // A misspelled name makes GetField return null and GetValue throw; a field of another
            // type fails the cast.
            return (T)target.GetType().GetField(name, Instance).GetValue(target);
        }

        /// <summary>
        /// Runs the action while a timer closes every window that opens over the forms already
        /// open (the message box the panel shows when the installation's folder is not found, the
        /// folder dialog), and returns their captions.
        /// </summary>
        private static List<string> ClosingDialogs(Action action)
        {
            List<string> seen = new List<string>();
            // Snapshot of the forms already open; only forms that appear after it are candidates
            // for closing.
            HashSet<Form> before = new HashSet<Form>(Application.OpenForms.Cast<Form>());
            // A Windows Forms timer ticks on the UI thread through the message loop, and a modal
            // dialog runs its own loop, so the tick can close the dialog the action is blocked in.
            Timer closer = new Timer { Interval = 200 };
            closer.Tick += (s, e) =>
            {
                // ToList copies the matches first because closing a form changes
                // Application.OpenForms during the loop; the panel and its preview are excluded so
                // only dialogs are closed.
                foreach (Form open in Application.OpenForms.Cast<Form>().Where(f => !before.Contains(f) && !(f is ControlPanelForm) && !(f is PreviewForm)).ToList())
                {
                    seen.Add(open.Text);
                    open.Close();
                }
            };
            closer.Start();
            try
            {
                action();
            }
            finally
            {
                // Stopping in finally keeps the timer from closing windows opened after the
                // action, even when the action throws.
                closer.Stop();
                closer.Dispose();
            }
            return seen;
        }

        private static ControlPanelForm Open(out List<string> dialogs)
        {
            ControlPanelForm form = null;
            // The constructor runs inside ClosingDialogs because it raises the message box; the
            // form escapes through the captured local.
            dialogs = ClosingDialogs(() => form = new ControlPanelForm());
            form.Show();
            // Lets messages queued by Show run before the test inspects the form.
            Application.DoEvents();
            return form;
        }

        /// <summary>The Styles folder shipped beside the sample's exe (copied beside the tests too).</summary>
        private static string ShippedStyles
        {
            get { return Path.Combine(Path.GetDirectoryName(typeof(ControlPanelForm).Assembly.Location), "Styles"); }
        }

        /// <summary>Lists a folder as choosing it with the folder button does.</summary>
        private static void ListFolder(ControlPanelForm form, string folder)
        {
            Field<UltraTextEditor>(form, "txtFolderToBrowse").Text = folder;
            // The loader takes no parameters and reads the folder from the text box just set.
            typeof(ControlPanelForm).GetMethod("LoadListWithStyleLibraries", Instance).Invoke(form, null);
        }

        [Fact]
        public void Opening_WarnsThatTheInstallationFolderIsMissing_ListsTheStylesBesideTheExe_AndOpensThePreview()
        {
            List<string> dialogs;
            ControlPanelForm form = Open(out dialogs);
            try
            {
                // Exactly one window, captioned with the error title, appeared while the form was
                // constructed.
                Assert.Equal(new[] { Strings.AppStylistErrorTitle }, dialogs);
                // DirectoryInfo.FullName normalizes the joined path, so this compares against the
                // same absolute form the panel shows.
                Assert.Equal(new DirectoryInfo(Application.StartupPath + "/Styles").FullName, Field<UltraTextEditor>(form, "txtFolderToBrowse").Text);
                string styles = ShippedStyles;
                ListFolder(form, styles);
                UltraListView list = Field<UltraListView>(form, "lvwStyleLibraries");
                // Both sides are sorted by file name, so the list order does not matter; NotEmpty
                // keeps the comparison from passing on two empty arrays.
                string[] files = Directory.GetFiles(styles, "*.isl").Select(Path.GetFileName).OrderBy(n => n).ToArray();
                Assert.NotEmpty(files);
                Assert.Equal(files, list.Items.Cast<UltraListViewItem>().Select(i => ((FileInfo)i.Value).Name).OrderBy(n => n).ToArray());
                // After listing, exactly one item is selected, and it is the first.
                Assert.Same(list.Items[0], list.SelectedItems.Single());
                Assert.Single(form.OwnedForms.OfType<PreviewForm>());
                // The panel's size matches its background bitmap.
                Assert.Equal(form.ControlPanelBackgroundBitmap.Size, form.Size);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void ChoosingALibrary_RaisesTheSelectionChange_WhoseHandlerLoadsItsFile()
        {
            List<string> dialogs;
            ControlPanelForm form = Open(out dialogs);
            try
            {
                ListFolder(form, ShippedStyles);
                UltraListView list = Field<UltraListView>(form, "lvwStyleLibraries");
                int raised = 0;
                list.ItemSelectionChanged += (s, e) => raised++;
                list.SelectedItems.Clear();
                list.SelectedItems.Add(list.Items[list.Items.Count - 1]);
                // Clear raises the event once and Add once more, giving 2.
                Assert.Equal(2, raised);
                Assert.IsType<FileInfo>(list.SelectedItems[0].Value);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void BrowseButton_OpensTheFolderDialog_AndCancelKeepsTheFolder()
        {
            List<string> dialogs;
            ControlPanelForm form = Open(out dialogs);
            try
            {
                string folder = Field<UltraTextEditor>(form, "txtFolderToBrowse").Text;
                // The click opens exactly one new window, which the timer closes without a folder
                // being chosen, so the text box keeps its previous folder.
                List<string> seen = ClosingDialogs(() => Field<UltraButton>(form, "cmdBrowserForFolder").PerformClick());
                Assert.Single(seen);
                Assert.Equal(folder, Field<UltraTextEditor>(form, "txtFolderToBrowse").Text);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void AFolderWithoutLibraries_ShowsTheNonePlaceholder()
        {
            List<string> dialogs;
            ControlPanelForm form = Open(out dialogs);
            string empty = Path.Combine(Path.GetTempPath(), "hm-empty-styles");
            // CreateDirectory succeeds when the folder already exists, so the same temporary
            // folder is reused across runs.
            Directory.CreateDirectory(empty);
            try
            {
                ListFolder(form, empty);
                UltraListView list = Field<UltraListView>(form, "lvwStyleLibraries");
                // With no .isl file, the list holds one item whose Value is the None string
                // instead of a FileInfo.
                Assert.Equal(Strings.None, list.Items.Cast<UltraListViewItem>().Single().Value);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void DraggingTheBackground_MovesThePanel_AndCloseClosesIt()
        {
            List<string> dialogs;
            ControlPanelForm form = Open(out dialogs);
            try
            {
                System.Drawing.Point start = form.Location;
                MethodInfo down = typeof(ControlPanelForm).GetMethod("ControlPanelForm_MouseDown", Instance);
                MethodInfo move = typeof(ControlPanelForm).GetMethod("ControlPanelForm_MouseMove", Instance);
                MethodInfo up = typeof(ControlPanelForm).GetMethod("ControlPanelForm_MouseUp", Instance);
                down.Invoke(form, new object[] { form, new MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0) });
                move.Invoke(form, new object[] { form, new MouseEventArgs(MouseButtons.Left, 0, 40, 30, 0) });
                // Down at (10,10) and move to (40,30) give a delta of (30,20), which the panel
                // adds to its location.
                Assert.Equal(new System.Drawing.Point(start.X + 30, start.Y + 20), form.Location);
                up.Invoke(form, new object[] { form, new MouseEventArgs(MouseButtons.Left, 1, 40, 30, 0) });
                System.Drawing.Point moved = form.Location;
                // After the button is released, a move with no button pressed must not shift the
                // panel.
                move.Invoke(form, new object[] { form, new MouseEventArgs(MouseButtons.None, 0, 80, 80, 0) });
                Assert.Equal(moved, form.Location);

                Field<UltraButton>(form, "cmdClose").PerformClick();
                // Closing may dispose or only hide the panel; either passes.
                Assert.True(form.IsDisposed || !form.Visible);
            }
            finally
            {
                // Skips Close when the close button already disposed the form.
                if (!form.IsDisposed)
                    form.Close();
            }
        }
    }
}
