/*
 * Drives the filters form to check its marquee draw filter, its embedded-button creation filter
 * and its arrow cues. Each test shows a fresh form, sets check boxes, the track bar and the text
 * box through their properties, and reads the result from the filters, the labels' UI elements or
 * pixels drawn to a bitmap. Message boxes are closed from an Application.Idle handler so the
 * blocking call can return. Dispose closes every open form, cue forms included, so nothing carries
 * over to the next test.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DrawFiltersAndCreationFilters_CSharp;
using Infragistics.Samples.CreationFilters;
using Infragistics.Samples.DrawFilters;
using Infragistics.Samples.Utilities;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Infragistics030.Tests
{
    public class FrmFiltersTests : IDisposable
    {
        private readonly frmFilters form = new frmFilters();

        public FrmFiltersTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        /// <summary>
        /// The list is copied first because closing a form removes it from Application.OpenForms
        /// while the loop would still be walking it.
        /// </summary>
        public void Dispose()
        {
            foreach (Form open in Application.OpenForms.Cast<Form>().ToArray())
                open.Close();
        }

        /// <summary>
        /// Searches nested containers too; Single throws when the name is missing or matches
        /// several controls, so a renamed control fails the test at once.
        /// </summary>
        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        private UltraLabel MarqueeLabel
        {
            get { return this.Find<UltraLabel>("labelBasicDrawFilter"); }
        }

        /// <summary>Runs the action and closes the message box it shows; returns the box's text.</summary>
        private static string CloseMessageBoxOf(Action action)
        {
            string text = null;
            EventHandler close = null;
            // The message box blocks inside the action, so it is found and closed from Idle, which
            // fires while its modal loop waits; the handler unhooks itself once it has the text.
            close = (s, e) =>
            {
                Form box = Application.OpenForms.Cast<Form>().FirstOrDefault(f => f.GetType().Name == "MessageBoxForm");
                // Idle can fire before the box exists or is visible; such calls return and wait
                // for the next Idle.
                if (box == null || !box.Visible)
                    return;
                Application.Idle -= close;
                text = (string)box.GetType().GetField("msgbox_text", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(box);
                box.Close();
            };
            Application.Idle += close;
            try
            {
                action();
            }
            finally
            {
                // Unhooks again in case the action threw or showed no box, so the handler cannot
                // close a box in a later test; text then stays null.
                Application.Idle -= close;
            }
            return text;
        }

        [Fact]
        public void VisualCue_WithADurationUnderTenMilliseconds_Shows()
        {
            VisualCueForm cue = new VisualCueForm(ArrowOrientation.Left, new Point(300, 300), Color.Red, 5);
            cue.Show();
            Assert.True(cue.Visible);
            cue.Close();
        }

        [Fact]
        public void Load_StartsTheMarqueeAndEmbedsTheButton()
        {
            // IsType both checks and casts: Load must leave the filter scrolling leftward with a
            // pause of 200.
            ScrollingMarqueeLabelDrawFilter filter = Assert.IsType<ScrollingMarqueeLabelDrawFilter>(this.MarqueeLabel.DrawFilter);
            Assert.True(filter.IsScrolling);
            Assert.True(filter.ScrollLeft);
            Assert.Equal(200, filter.PauseTime);
            UltraLabel buttonLabel = this.Find<UltraLabel>("labelBasicCreationFilter");
            Assert.IsType<EmbeddedButtonCreationFilter>(buttonLabel.CreationFilter);
            Assert.Equal(Strings.ButtonEmbedded, buttonLabel.Text);
        }

        [Fact]
        public void UseDrawFilterCheckBox_StopsAndRestartsTheMarquee()
        {
            // The first filter is kept to prove that unchecking stops it rather than only
            // detaching it.
            ScrollingMarqueeLabelDrawFilter first = (ScrollingMarqueeLabelDrawFilter)this.MarqueeLabel.DrawFilter;
            this.Find<CheckBox>("chkBasicDrawFilterUseFilter").Checked = false;
            Assert.Null(this.MarqueeLabel.DrawFilter);
            Assert.False(first.IsScrolling);

            this.Find<CheckBox>("chkBasicDrawFilterUseFilter").Checked = true;
            Assert.True(((ScrollingMarqueeLabelDrawFilter)this.MarqueeLabel.DrawFilter).IsScrolling);
        }

        [Fact]
        public void ScrollLeftCheckBox_TurnsTheMarquee_AndPointsAnArrowAtItsDirection()
        {
            this.Find<CheckBox>("chkBasicDrawFilterScrollLeft").Checked = false;
            // Pumps messages so a cue form opened by the change is listed in OpenForms.
            Application.DoEvents();

            Assert.False(((ScrollingMarqueeLabelDrawFilter)this.MarqueeLabel.DrawFilter).ScrollLeft);
            Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);
        }

        [Fact]
        public void SpeedTrackBar_SetsTheMarqueesPause()
        {
            // Track bar value 8 must give a pause of 100.
            this.Find<TrackBar>("trackBarBasicDrawFilterSpeed").Value = 8;
            Assert.Equal(100, ((ScrollingMarqueeLabelDrawFilter)this.MarqueeLabel.DrawFilter).PauseTime);
        }

        [Fact]
        public void HotTrackingCheckBox_TurnsTheLabelsHotTrackingOnAndOff()
        {
            this.Find<CheckBox>("chkBasicDrawFilterHotTracking").Checked = true;
            Assert.Equal(DefaultableBoolean.True, this.MarqueeLabel.UseHotTracking);
            this.Find<CheckBox>("chkBasicDrawFilterHotTracking").Checked = false;
            Assert.Equal(DefaultableBoolean.False, this.MarqueeLabel.UseHotTracking);
        }

        [Fact]
        public void HotTracking_DrawsTheHotTrackLookUnderTheMouse()
        {
            this.Find<CheckBox>("chkBasicDrawFilterHotTracking").Checked = true;
            // With no mouse over the label its left edge has a blue channel above 150;
            // OnMouseEnter is protected, so it is invoked by reflection, after which the edge must
            // read red above 150 and blue below 100.
            Assert.True(this.LabelLeftEdge().B > 150);

            typeof(Control).GetMethod("OnMouseEnter", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this.MarqueeLabel, new object[] { EventArgs.Empty });
            Color hot = this.LabelLeftEdge();
            Assert.True(hot.R > 150 && hot.B < 100);
        }

        // The marquee label's colour at its left edge, as it paints itself.
        private Color LabelLeftEdge()
        {
            using (Bitmap bitmap = new Bitmap(this.MarqueeLabel.Width, this.MarqueeLabel.Height))
            {
                this.MarqueeLabel.DrawToBitmap(bitmap, new Rectangle(Point.Empty, bitmap.Size));
                // Samples one column in from the left and two rows up from the bottom, inside the
                // label's painted edge.
                return bitmap.GetPixel(1, bitmap.Height - 2);
            }
        }

        [Fact]
        public void ShowImageCheckBox_WithoutTheImageFile_SaysSo()
        {
            // With no money.bmp to load, the message must name the file and the label must keep no
            // image.
            string message = CloseMessageBoxOf(() => this.Find<CheckBox>("chkBasicDrawFilterShowImage").Checked = true);
            Assert.Contains("money.bmp", message);
            Assert.Null(this.MarqueeLabel.Appearance.Image);
        }

        [Fact]
        public void ApplyButton_GivesTheLabelTheTypedText()
        {
            this.Find<TextBox>("txtBasicDrawFilterLabelText").Text = "Hello marquee";
            this.Find<UltraButton>("btnBasicDrawFilterApply").PerformClick();
            Assert.Equal("Hello marquee", this.MarqueeLabel.Text);
        }

        [Fact]
        public void ResizingTheLabel_CentersItInItsPanel()
        {
            this.MarqueeLabel.Width = 100;
            Panel panel = this.Find<Panel>("pnlBasicDrawFilterControl");
            // The centred label starts at half the panel width less half its own 100; for example,
            // a 360-wide panel gives 130.
            Assert.Equal(panel.Width / 2 - 50, this.MarqueeLabel.Left);
        }

        [Fact]
        public void UseCreationFilterCheckBox_RemovesAndRestoresTheEmbeddedButton()
        {
            UltraLabel label = this.Find<UltraLabel>("labelBasicCreationFilter");
            this.Find<CheckBox>("chkBasicCreationFilterUseFilter").Checked = false;
            Assert.Null(label.CreationFilter);
            Assert.Equal(Strings.UltraLabel, label.Text);
            // VerifyChildElements(true) rebuilds the element tree at once, so the search sees the
            // elements after the filter change rather than as of the last paint.
            label.MainUIElement.VerifyChildElements(true);
            Assert.Null(label.MainUIElement.GetDescendant(typeof(ButtonUIElement)));

            this.Find<CheckBox>("chkBasicCreationFilterUseFilter").Checked = true;
            label.MainUIElement.VerifyChildElements(true);
            ButtonUIElement button = (ButtonUIElement)label.MainUIElement.GetDescendant(typeof(ButtonUIElement));
            Assert.Equal(Strings.ClickMe, button.Text);
        }

        [Fact]
        public void ClickingTheEmbeddedButton_ShowsTheMessage()
        {
            UltraLabel label = this.Find<UltraLabel>("labelBasicCreationFilter");
            label.MainUIElement.VerifyChildElements(true);
            Rectangle button = label.MainUIElement.GetDescendant(typeof(ButtonUIElement)).Rect;
            // Aims at the button's centre; for example, a button at x 10 that is 40 wide is hit at
            // x 30.
            Point center = new Point(button.X + button.Width / 2, button.Y + button.Height / 2);

            // OnMouseUp is protected and is invoked by reflection inside CloseMessageBoxOf, which
            // closes the message the click raises.
            string message = CloseMessageBoxOf(() => typeof(Control).GetMethod("OnMouseUp", BindingFlags.Instance | BindingFlags.NonPublic)
                .Invoke(label, new object[] { new MouseEventArgs(MouseButtons.Left, 1, center.X, center.Y, 0) }));

            Assert.Equal(Strings.ButtonClicked, message);
        }

        [Fact]
        public void ChoosingTheCreationFiltersTab_PointsAnArrowAtItsCheckBox()
        {
            UltraTabControl main = this.Find<UltraTabControl>("tabControlMain");
            main.SelectedTab = main.Tabs["creationfilters"];
            Application.DoEvents();
            Assert.Contains(Application.OpenForms.Cast<Form>(), f => f is VisualCueForm);
        }

        [Fact]
        public void Marquee_MovesByStepsAndWrapsRound()
        {
            // Uses a stand-alone 10-wide label, so the offsets depend on this label alone.
            UltraLabel label = new UltraLabel { Width = 10, Text = "x" };
            ScrollingMarqueeLabelDrawFilter filter = new ScrollingMarqueeLabelDrawFilter(label) { ScrollLeft = true };
            // One leftward step moves the offset to -2; after four more it reads 10, the label's
            // width, which shows the text has wrapped round.
            filter.Advance();
            Assert.Equal(-2, filter.Offset);
            for (int i = 0; i < 4; i++)
                filter.Advance();
            Assert.Equal(10, filter.Offset);
            // A pause of 0 is raised to 1.
            filter.PauseTime = 0;
            Assert.Equal(1, filter.PauseTime);
        }
    }
}
