/*
 * Tests the feature browser's main form and how its program locates data. MainFormTests gives the
 * form a fixed tree of two categories, each with one subcategory and one sample. It then reads the
 * form's private controls by reflection to check the explorer groups, the selection labels, the
 * buttons enabled by which sample files exist, the OpenSample event and the search box.
 * DataFolderTests sets a registry key naming a data folder and reads the program's static folder
 * properties. Its constructor and Dispose clear the cached static folders and database instance,
 * so each test derives them anew.
 */
using System;
using System.IO;
using System.Linq;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Guidance.WinForms.FeatureBrowser.Domain;
using Infragistics.Guidance.WinForms.FeatureBrowser.UI;
using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinGrid;
using Infragistics.Win.UltraWinTree;
using Microsoft.Win32;
using Xunit;

namespace FeatureBrowser.Tests
{
    /// <summary>The categories come from the program's Access database, which Mono can't open (no OleDb): the form is given its categories directly.</summary>
    public class MainFormTests : IDisposable
    {
        private const BindingFlags Any = BindingFlags.Instance | BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public;
        private static readonly Type ProgramType = typeof(MainForm).Assembly.GetType("Infragistics.Guidance.WinForms.FeatureBrowser.Program");
        private readonly string root = Path.Combine(Path.GetTempPath(), "hj297_" + Guid.NewGuid().ToString("N"));
        private readonly MainForm form = new MainForm();
        private readonly CategoryCollection categories = new CategoryCollection();
        private readonly Sample gridSample;
        private readonly Sample treeSample;

        public MainFormTests()
        {
            // Only the grid sample's executable and solution are written, empty, so its launch and
            // C# buttons can be enabled while the tree sample's files do not exist.
            Directory.CreateDirectory(Path.Combine(this.root, "Grid"));
            File.WriteAllText(Path.Combine(this.root, "Grid", "Grid.exe"), "");
            File.WriteAllText(Path.Combine(this.root, "Grid", "Grid.sln"), "");
            // The samples' files are found under the samples root folder (the data folder's parent, from the registry).
            ProgramType.GetField("_samplesRootFolder", Any).SetValue(null, this.root);

            Category controls = new Category(1, "Controls", 0, "The controls");
            SubCategory grids = new SubCategory(10, "Grids", 0, "Grid samples", false);
            // Its VB solution path is null, which the selection test expects to leave the VB
            // button disabled.
            this.gridSample = new Sample(100, "Card View", 0, "Rows as cards", "Grid/Grid.exe", false, true, "/Grid/Grid.sln", null, grids);
            grids.Samples.Add(this.gridSample);
            controls.SubCategories.Add(grids);
            Category trees = new Category(2, "Trees", 1, "The trees");
            SubCategory basics = new SubCategory(20, "Basics", 0, "Tree basics", false);
            // "Trees" is added second, so it becomes group 1.
            this.treeSample = new Sample(200, "Node Styles", 0, "Styles of nodes", "Tree/Tree.exe", false, false, "Tree/Tree.sln", "Tree/TreeVB.sln", basics);
            basics.Samples.Add(this.treeSample);
            trees.SubCategories.Add(basics);
            this.categories.Add(controls);
            this.categories.Add(trees);
        }

        public void Dispose()
        {
            this.form.Close();
            ProgramType.GetField("_samplesRootFolder", Any).SetValue(null, null);
            Directory.Delete(this.root, true);
        }

        /// <summary>
        /// Reads any private or public field of the form by name; the cast throws if the field
        /// holds another type.
        /// </summary>
        private T Field<T>(string name)
        {
            return (T)typeof(MainForm).GetField(name, Any).GetValue(this.form);
        }

        private UltraExplorerBar Explorer { get { return this.Field<UltraExplorerBar>("categoryExplorer"); } }

        /// <summary>
        /// The test takes the first control in each group's container to be that group's tree.
        /// </summary>
        private UltraTree TreeOf(int group)
        {
            return (UltraTree)this.Explorer.Groups[group].Container.Controls[0];
        }

        private void ShowWithCategories()
        {
            this.form.SetDataSource(this.categories);
            this.form.Show();
            // Lets the shown form handle its pending messages before the test reads its controls.
            Application.DoEvents();
        }

        [Fact]
        public void SetDataSource_MakesAGroupPerCategory_WithItsSubCategoriesAndSamples()
        {
            this.ShowWithCategories();
            // One explorer group per category, in the order the categories were added.
            Assert.Equal(new[] { "Controls", "Trees" }, this.Explorer.Groups.Cast<UltraExplorerBarGroup>().Select(g => g.Text).ToArray());
            UltraTreeNode grids = this.TreeOf(0).Nodes[0];
            Assert.Equal("Grids", grids.Text);
            Assert.Equal("Card View", grids.Nodes[0].Text);
            // The sample node carries exactly one left image.
            Assert.Single(grids.Nodes[0].LeftImages.Cast<object>());
            Assert.StartsWith("Choose a category", (string)this.Field<UltraFormattedTextEditor>("selectedItemDescription").Value);
            // Nothing is selected yet, so the prompt text shows and the launch button stays
            // disabled.
            Assert.False(this.Field<UltraButton>("launchButton").Enabled);
        }

        [Fact]
        public void SelectingAGroup_SelectsItsFirstSubCategory()
        {
            this.ShowWithCategories();
            // Selecting group 1 is expected to select the first node of its tree and show that
            // subcategory's name and description.
            this.Explorer.Groups[1].Selected = true;
            Assert.True(this.TreeOf(1).Nodes[0].Selected);
            Assert.Equal("Basics", this.Field<UltraLabel>("selectedItemName").Text);
            Assert.Equal("Tree basics", this.Field<UltraFormattedTextEditor>("selectedItemDescription").Text);
        }

        [Fact]
        public void SelectingASample_ShowsIt_AndEnablesTheButtonsForItsFiles()
        {
            this.ShowWithCategories();
            this.TreeOf(0).Nodes[0].Nodes[0].Selected = true;
            // A selected sample shows as "subcategory > sample".
            Assert.Equal("Grids > Card View", this.Field<UltraLabel>("selectedItemName").Text);
            Assert.Equal("Rows as cards", this.Field<UltraFormattedTextEditor>("selectedItemDescription").Text);
            Assert.True(this.Field<UltraButton>("launchButton").Enabled);
            Assert.True(this.Field<UltraButton>("csharpButton").Enabled);
            // Launch and C# are enabled because Grid.exe and Grid.sln exist under the root; the
            // grid sample has no VB solution.
            Assert.False(this.Field<UltraButton>("vbButton").Enabled);
        }

        [Fact]
        public void Buttons_AndEnterInTheTree_AskToOpenTheSample()
        {
            this.ShowWithCategories();
            OpenSampleEventArgs opened = null;
            this.form.OpenSample += (s, e) => opened = e;
            UltraTree tree = this.TreeOf(0);
            tree.Nodes[0].Nodes[0].Selected = true;

            this.Field<UltraButton>("csharpButton").PerformClick();
            Assert.Same(this.gridSample, opened.Sample);
            Assert.Equal(OpenSampleAs.CSharpSolution, opened.OpenSampleAs);
            // The C# request also switches the form to the wait cursor.
            Assert.Equal(Cursors.WaitCursor, this.form.Cursor);

            this.Field<UltraButton>("launchButton").PerformClick();
            Assert.Equal(OpenSampleAs.Executable, opened.OpenSampleAs);

            // Cleared so that the assertion below proves the Enter key raised the event anew.
            opened = null;
            tree.ActiveNode = tree.Nodes[0].Nodes[0];
            // OnKeyDown is protected on Control, so it is called through reflection to feed the
            // tree a Return key.
            typeof(Control).GetMethod("OnKeyDown", Any).Invoke(tree, new object[] { new KeyEventArgs(Keys.Return) });
            Assert.Equal(OpenSampleAs.Executable, opened.OpenSampleAs);
        }

        [Fact]
        public void Search_ListsTheMatchingSamples_AndEnterGoesToTheChosenOne()
        {
            this.ShowWithCategories();
            string asked = null;
            ((IFeatureBrowserView)this.form).RequestMatchingSamples += (s, e) =>
            {
                asked = e.SearchText;
                e.MatchingSamples = new SampleCollection(1) { this.treeSample };
            };
            SampleSearchControl search = this.Field<SampleSearchControl>("_sampleSearchControl");
            UltraCombo combo = (UltraCombo)typeof(SampleSearchControl).GetField("searchCombo", Any).GetValue(search);

            combo.Text = "node ";
            // The search text reaches the request trimmed: "node " becomes "node".
            Assert.Equal("node", asked);
            Assert.True(combo.IsDroppedDown);
            Assert.Equal(1, combo.Rows.Count);

            // The down key picks the first row of the list that dropped down under the box.
            typeof(Control).GetMethod("OnKeyDown", Any).Invoke(combo, new object[] { new KeyEventArgs(Keys.Down) });
            Assert.Same(combo.Rows[0], combo.SelectedRow);
            // The list that drops down is a visible grid on the form holding the one match.
            Assert.Contains(this.form.Controls.OfType<UltraGrid>(), l => l.Visible && l.Rows.Count == 1);
            typeof(Control).GetMethod("OnKeyDown", Any).Invoke(combo, new object[] { new KeyEventArgs(Keys.Return) });
            // Enter on the chosen row selects the sample's group, the second one, and its node,
            // and shows its name.
            Assert.True(this.Explorer.Groups[1].Selected);
            Assert.True(this.TreeOf(1).Nodes[0].Nodes[0].Selected);
            Assert.Equal("Basics > Node Styles", this.Field<UltraLabel>("selectedItemName").Text);
            // A worker brings the sample's node into view until it shows (its last BringIntoView runs here).
            while (!this.TreeOf(1).Nodes[0].Nodes[0].IsInView)
                Application.DoEvents();
        }

        [Fact]
        public void TypingIntoTheSearchBox_ShowsTheText_AndAsksForMatches()
        {
            this.ShowWithCategories();
            string asked = null;
            ((IFeatureBrowserView)this.form).RequestMatchingSamples += (s, e) => asked = e.SearchText;
            UltraCombo combo = (UltraCombo)typeof(SampleSearchControl).GetField("searchCombo", Any).GetValue(this.Field<SampleSearchControl>("_sampleSearchControl"));
            // '\b' is a backspace: "nodx" loses its x, then "e" is added, giving "node".
            foreach (char c in "nodx\be")
                typeof(Control).GetMethod("OnKeyPress", Any).Invoke(combo, new object[] { new KeyPressEventArgs(c) });
            Assert.Equal("node", combo.Text);
            // The request carries the text as it stands after the last key.
            Assert.Equal("node", asked);
        }

        [Fact]
        public void TheRunButton_LiesBesideTheCategories()
        {
            this.ShowWithCategories();
            UltraButton run = this.Field<UltraButton>("launchButton");
            // The button's client rectangle is mapped to screen coordinates and back into the
            // form's client coordinates, wherever the button is nested.
            Rectangle onForm = this.form.RectangleToClient(run.RectangleToScreen(run.ClientRectangle));
            Assert.False(onForm.IntersectsWith(this.Explorer.Bounds));
            // The button must not overlap the categories and must lie wholly inside the form.
            Assert.True(this.form.ClientRectangle.Contains(onForm));
        }

        [Fact]
        public void Search_OfTwoLettersOrWithoutMatches_ListsNothing()
        {
            this.ShowWithCategories();
            bool asked = false;
            ((IFeatureBrowserView)this.form).RequestMatchingSamples += (s, e) => asked = true;
            SampleSearchControl search = this.Field<SampleSearchControl>("_sampleSearchControl");
            UltraCombo combo = (UltraCombo)typeof(SampleSearchControl).GetField("searchCombo", Any).GetValue(search);
            combo.Text = "ab";
            // Two letters raise no request; three do.
            Assert.False(asked);
            combo.Text = "abc";
            Assert.True(asked);
            // The handler sets no matches, so the combo gets no data source.
            Assert.Null(combo.DataSource);
        }

        [Fact]
        public void AfterATermWithoutMatches_TheNextMatchingTermDropsTheListDownAgain()
        {
            this.ShowWithCategories();
            ((IFeatureBrowserView)this.form).RequestMatchingSamples += (s, e) =>
            {
                if (e.SearchText == "node")
                    e.MatchingSamples = new SampleCollection(1) { this.treeSample };
            };
            UltraCombo combo = (UltraCombo)typeof(SampleSearchControl).GetField("searchCombo", Any).GetValue(this.Field<SampleSearchControl>("_sampleSearchControl"));
            combo.Text = "node";
            // "nodeq" has no match and closes the list.
            combo.Text = "nodeq";
            Assert.False(combo.IsDroppedDown);
            combo.Text = "node";
            // Going back to the matching term must drop the list down again with its one row.
            Assert.True(combo.IsDroppedDown);
            Assert.Contains(this.form.Controls.OfType<UltraGrid>(), l => l.Visible && l.Rows.Count == 1);
        }
    }

    /// <summary>The data folder comes from the registry (Mono keeps its own registry, so a key is made for the test), else from the WinDataDir setting.</summary>
    public class DataFolderTests : IDisposable
    {
        /// <summary>
        /// Static members only, since every field and property read here belongs to the program or
        /// database type itself.
        /// </summary>
        private const BindingFlags Any = BindingFlags.Static | BindingFlags.NonPublic | BindingFlags.Public;
        private const string KeyPath = "SamplesFeatureBrowser\\20.2\\WinDataDir";
        private static readonly Type ProgramType = typeof(MainForm).Assembly.GetType("Infragistics.Guidance.WinForms.FeatureBrowser.Program");
        private readonly string data = Path.Combine(Path.GetTempPath(), "hj297data_" + Guid.NewGuid().ToString("N"), "Data");

        public DataFolderTests()
        {
            // Clearing the cached folders and the database's cached instance makes each test
            // derive them afresh from the registry.
            ProgramType.GetField("_applicationDataFolder", Any).SetValue(null, null);
            ProgramType.GetField("_samplesRootFolder", Any).SetValue(null, null);
            ProgramType.Assembly.GetType("Infragistics.Guidance.WinForms.FeatureBrowser.Data.Database").GetField("_instance", Any).SetValue(null, null);
        }

        public void Dispose()
        {
            // Passing false keeps the delete silent when no test created the key.
            Registry.ClassesRoot.DeleteSubKeyTree("SamplesFeatureBrowser", false);
            ProgramType.GetField("_applicationDataFolder", Any).SetValue(null, null);
            ProgramType.GetField("_samplesRootFolder", Any).SetValue(null, null);
            // The data folder's parent is the GUID-named folder, so deleting it removes the data
            // folder too.
            if (Directory.Exists(Path.GetDirectoryName(this.data)))
                Directory.Delete(Path.GetDirectoryName(this.data), true);
        }

        /// <summary>
        /// Reflection wraps a getter's exception in TargetInvocationException; rethrowing the inner
        /// one lets Assert.Throws see the getter's own exception type.
        /// </summary>
        private static object Read(string property)
        {
            try
            {
                return ProgramType.GetProperty(property, Any).GetValue(null);
            }
            catch (TargetInvocationException e)
            {
                throw e.InnerException;
            }
        }

        [Fact]
        public void TheRegistryKey_NamesTheDataFolder_WhoseParentHoldsTheSamples()
        {
            Directory.CreateDirectory(this.data);
            using (RegistryKey key = Registry.ClassesRoot.CreateSubKey(KeyPath))
                key.SetValue(string.Empty, this.data);
            Assert.Equal(this.data, Read("ApplicationDataFolder"));
            // The samples root is the data folder's parent.
            Assert.Equal(Path.GetDirectoryName(this.data), Read("SamplesRootFolder"));

            // That data folder holds no catalogue.
            Type database = ProgramType.Assembly.GetType("Infragistics.Guidance.WinForms.FeatureBrowser.Data.Database");
            // Read directly through reflection, the database getter's failure stays wrapped, so
            // the wrapper is asserted and its inner FileNotFoundException is checked.
            TargetInvocationException error = Assert.Throws<TargetInvocationException>(() => database.GetProperty("Instance", Any).GetValue(null));
            Assert.IsType<FileNotFoundException>(error.InnerException);
        }

        [Fact]
        public void AMissingDataFolder_IsAnError()
        {
            using (RegistryKey key = Registry.ClassesRoot.CreateSubKey(KeyPath))
                key.SetValue(string.Empty, this.data);
            // The key names a folder that was never created, so reading the folder fails with
            // DirectoryNotFoundException.
            Assert.Throws<DirectoryNotFoundException>(() => Read("ApplicationDataFolder"));
        }

        [Fact]
        public void WithoutTheKey_TheCatalogueBesideTheExe_GivesTheCategories_AndTheSearch()
        {
            MainForm form = new MainForm();
            try
            {
                // Attaching the controller is what loads the categories into the form and answers
                // its search requests.
                Infragistics.Guidance.WinForms.FeatureBrowser.Interaction.FeatureBrowserController.AttachToView(form);
                form.Show();
                UltraExplorerBar explorer = (UltraExplorerBar)typeof(MainForm).GetField("categoryExplorer", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                // With no key set, the catalogue beside the test executable supplies these three
                // groups.
                Assert.Equal(new[] { "Grid", "Tree", "Application Styling" }, explorer.Groups.Cast<UltraExplorerBarGroup>().Select(g => g.Text).ToArray());

                SampleSearchControl search = (SampleSearchControl)typeof(MainForm).GetField("_sampleSearchControl", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                UltraCombo combo = (UltraCombo)typeof(SampleSearchControl).GetField("searchCombo", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(search);
                combo.Text = "PASSENGERS tree";
                // The search is expected to ignore case and need every word, so "PASSENGERS tree"
                // matches exactly one sample.
                Assert.Equal("Data Binding Navigation", ((Sample)combo.Rows.Single().ListObject).DisplayName);
            }
            finally
            {
                // Closed in finally so that a failed assertion leaves no form open.
                form.Close();
            }
        }
    }
}
