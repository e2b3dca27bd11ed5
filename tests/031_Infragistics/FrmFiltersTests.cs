/*
 * Checks the filters form's toolbox explorer bar, whose draw filter hides focus rectangles, and
 * its navigation pane, whose creation filter removes the quick customize button. Each test shows a
 * fresh form and flips the use-filter check boxes. It then reads the result from the filters, the
 * UI element trees, cue forms in Application.OpenForms, or PNG bytes of the drawn control. Dispose
 * closes every open form so that no cue form outlives its test.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using DrawFiltersAndCreationFilters_CSharp;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Samples.Utilities;
using Infragistics.Win;
using Infragistics.Win.UltraWinExplorerBar;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Infragistics031.Tests
{
    public class FrmFiltersTests : IDisposable
    {
        private readonly frmFilters form = new frmFilters();

        public FrmFiltersTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            // Copies the list first, since each Close takes a form out of OpenForms.
            foreach (Form open in Application.OpenForms.Cast<Form>().ToArray())
                open.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraExplorerBar NavigationPane
        {
            get { return this.Find<UltraExplorerBar>("expBarBasicCreationFilter"); }
        }

        private bool HasQuickCustomizeButton
        {
            get
            {
                // Rebuilds the element tree before searching, so the answer reflects the current
                // creation filter rather than the last paint.
                this.NavigationPane.UIElement.VerifyChildElements(true);
                return this.NavigationPane.UIElement.GetDescendant(typeof(NavigationOverflowQuickCustomizeButtonUIElement)) != null;
            }
        }

        [Fact]
        public void Load_SetsBothFilters_CollapsesTheLowerGroups_AndPointsAtTheDrawFilterCheckBox()
        {
            UltraExplorerBar toolbox = this.Find<UltraExplorerBar>("expBarBasicDrawFilter");
            Assert.IsType<NoFocusRectDrawFilter>(toolbox.DrawFilter);
            Assert.True(toolbox.Groups[0].Expanded);
            Assert.False(toolbox.Groups[1].Expanded);
            Assert.False(toolbox.Groups[2].Expanded);
            Assert.IsType<RemoveQuickCustomizeButtonCreationFilter>(this.NavigationPane.CreationFilter);
            Assert.False(this.HasQuickCustomizeButton);
            Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);
        }

        [Fact]
        public void UseDrawFilterCheckBox_TakesTheFilterOffAndPutsItBack()
        {
            UltraExplorerBar toolbox = this.Find<UltraExplorerBar>("expBarBasicDrawFilter");
            this.Find<CheckBox>("chkBasicDrawFilterUseFilter").Checked = false;
            Assert.Null(toolbox.DrawFilter);
            this.Find<CheckBox>("chkBasicDrawFilterUseFilter").Checked = true;
            Assert.IsType<NoFocusRectDrawFilter>(toolbox.DrawFilter);
            // Putting the filter back must leave the lower groups collapsed as Load set them.
            Assert.False(toolbox.Groups[1].Expanded);
        }

        [Fact]
        public void WithoutTheDrawFilter_TheFocusedBarsActiveItemShowsAFocusRectangle()
        {
            UltraExplorerBar toolbox = this.Find<UltraExplorerBar>("expBarBasicDrawFilter");
            // A focus rectangle needs both focus and an active item; the filtered drawing is
            // captured first for comparison.
            toolbox.Focus();
            toolbox.ActiveItem = toolbox.Groups[0].Items[2];
            Assert.True(toolbox.Focused);
            byte[] filtered = Drawn(toolbox);

            this.Find<CheckBox>("chkBasicDrawFilterUseFilter").Checked = false;
            toolbox.Focus();
            // Without the filter the drawing differs, and turning the filter back on gives
            // byte-identical PNGs again.
            Assert.NotEqual(filtered, Drawn(toolbox));
            this.Find<CheckBox>("chkBasicDrawFilterUseFilter").Checked = true;
            toolbox.Focus();
            Assert.Equal(filtered, Drawn(toolbox));
        }

        // The control as it paints itself, as PNG bytes.
        private static byte[] Drawn(Control control)
        {
            using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(control.Width, control.Height))
            using (System.IO.MemoryStream stream = new System.IO.MemoryStream())
            {
                control.DrawToBitmap(bitmap, new System.Drawing.Rectangle(System.Drawing.Point.Empty, control.Size));
                // Encoding to PNG lets two drawings be compared by value through their byte
                // arrays.
                bitmap.Save(stream, System.Drawing.Imaging.ImageFormat.Png);
                return stream.ToArray();
            }
        }

        [Fact]
        public void UseCreationFilterCheckBox_BringsBackTheQuickCustomizeButton_AndPointsAtIt()
        {
            // Load has already opened a cue form; closing it first ensures that any cue found
            // later was opened by this test's change.
            foreach (Form cue in Application.OpenForms.OfType<VisualCueForm>().ToArray())
                cue.Close();
            this.Find<CheckBox>("chkBasicCreationFilterUseFilter").Checked = false;
            Application.DoEvents();

            Assert.Null(this.NavigationPane.CreationFilter);
            Assert.True(this.HasQuickCustomizeButton);
            Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);

            this.Find<CheckBox>("chkBasicCreationFilterUseFilter").Checked = true;
            Assert.False(this.HasQuickCustomizeButton);
        }

        [Fact]
        public void ChoosingTheCreationFiltersTab_PointsAnArrowAtItsCheckBox()
        {
            foreach (Form cue in Application.OpenForms.OfType<VisualCueForm>().ToArray())
                cue.Close();
            UltraTabControl main = this.Find<UltraTabControl>("tabControlMain");
            main.SelectedTab = main.Tabs["creationfilters"];
            // The tab change's cue form appears only after messages are pumped.
            Application.DoEvents();
            Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);
        }

        [Fact]
        public void NoFocusRectDrawFilter_TakesOverOnlyTheFocusPhase()
        {
            NoFocusRectDrawFilter filter = new NoFocusRectDrawFilter();
            UIElementDrawParams drawParams = new UIElementDrawParams();
            // Only BeforeDrawFocus is filtered, and returning true from DrawElement in that phase
            // marks the phase as handled by the filter.
            Assert.Equal(DrawPhase.BeforeDrawFocus, filter.GetPhasesToFilter(ref drawParams));
            Assert.True(filter.DrawElement(DrawPhase.BeforeDrawFocus, ref drawParams));
        }
    }
}
