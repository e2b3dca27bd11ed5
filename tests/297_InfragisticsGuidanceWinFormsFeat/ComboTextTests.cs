/*
 * Drives the feature browser's search box through its private combo. The test hands the form one
 * category tree and answers its match requests with a single sample. It picks that sample with
 * Enter, then types the same text again and checks that a fresh request is made and that the list
 * drops down. The constructor points the program's static samples root at a fresh temporary
 * folder. Dispose closes the form, clears that field and deletes the folder, since xUnit builds a
 * new instance for every test.
 */
using System;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;
using Infragistics.Guidance.WinForms.FeatureBrowser.UI;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;
using Xunit;

namespace FeatureBrowser.Tests
{
    /// <summary>The search box: after a sample is picked from its list, later searches list their matches again.</summary>
    public class ComboTextTests : IDisposable
    {
        /// <summary>
        /// Instance and static, public and non-public, so one constant reaches both the program's
        /// static field and the controls' private fields.
        /// </summary>
        private const BindingFlags Any = BindingFlags.Instance | BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public;
        private static readonly Type ProgramType = typeof(MainForm).Assembly.GetType("Infragistics.Guidance.WinForms.FeatureBrowser.Program");
        /// <summary>
        /// A new GUID per test instance keeps repeated runs from sharing a folder.
        /// </summary>
        private readonly string root = Path.Combine(Path.GetTempPath(), "ct297_" + Guid.NewGuid().ToString("N"));
        private readonly MainForm form = new MainForm();

        public ComboTextTests()
        {
            Directory.CreateDirectory(this.root);
            ProgramType.GetField("_samplesRootFolder", Any).SetValue(null, this.root);
        }

        public void Dispose()
        {
            this.form.Close();
            // Resetting the shared static field to null leaves no temporary path behind for other
            // tests.
            ProgramType.GetField("_samplesRootFolder", Any).SetValue(null, null);
            Directory.Delete(this.root, true);
        }

        [Fact]
        public void AfterAPick_TheNextSearchListsItsMatches()
        {
            CategoryCollection categories = new CategoryCollection();
            Category controls = new Category(1, "Controls", 0, "The controls");
            SubCategory grids = new SubCategory(10, "Rows and Layout", 0, "Grid samples", false);
            Sample scrolling = new Sample(100, "Scrolling", 0, "Scrolling rows", "Grid/Grid.exe", false, true, "Grid/Grid.sln", null, grids);
            grids.Samples.Add(scrolling);
            controls.SubCategories.Add(grids);
            categories.Add(controls);
            this.form.SetDataSource(categories);
            this.form.Show();
            // Counts match requests; the pick must not stop the second search from asking.
            int asked = 0;
            ((IFeatureBrowserView)this.form).RequestMatchingSamples += (s, e) =>
            {
                asked++;
                // Every request is answered with the one sample.
                e.MatchingSamples = new SampleCollection(1) { scrolling };
            };
            SampleSearchControl search = (SampleSearchControl)typeof(MainForm).GetField("_sampleSearchControl", Any).GetValue(this.form);
            UltraCombo combo = (UltraCombo)typeof(SampleSearchControl).GetField("searchCombo", Any).GetValue(search);
            SampleSelectedEventArgs picked = null;
            search.SampleSelected += (s, e) => picked = e;

            // Five letters, enough to raise the first request.
            combo.Text = "Scrol";
            combo.SelectedRow = combo.Rows[0];
            // Enter with a row selected raises SampleSelected, clears the text and closes the
            // list.
            typeof(Control).GetMethod("OnKeyDown", Any).Invoke(combo, new object[] { new KeyEventArgs(Keys.Return) });
            Assert.NotNull(picked);
            Assert.Equal(string.Empty, combo.Text);
            Assert.False(combo.IsDroppedDown);
            // A worker brings the picked sample's node into view until it shows (its last BringIntoView runs here).
            UltraExplorerBar explorer = (UltraExplorerBar)typeof(MainForm).GetField("categoryExplorer", Any).GetValue(this.form);
            while (!((UltraTree)explorer.Groups[0].Container.Controls[0]).Nodes[0].Nodes[0].IsInView)
                Application.DoEvents();

            combo.Text = "Scrol";
            // The same text typed after the pick raises a second request, and its match drops the
            // list down again.
            Assert.Equal(2, asked);
            Assert.True(combo.IsDroppedDown);
        }
    }
}
