/*
 * Tests the UltraFormManager sample form, whose combos choose which appearance object of
 * FormStyleSettings each PropertyGrid edits, with a label describing the choice, and whose two
 * style combos set the display style and style. Grid selections are checked with Assert.Same, so
 * the grid must hold the settings' own appearance object. The drawing tests render the top caption
 * dock area to a bitmap and compare its pixels before and after changes.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinForm;
using Infragistics.Win.UltraWinToolbars;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace UltraFormManagerBasicFeatures_CS.Tests
{
    public class Form1Tests : IDisposable
    {
        /// <summary>
        /// A new form for each test, shown by the constructor and closed by Dispose.
        /// </summary>
        private readonly Form1 form = new Form1();

        public Form1Tests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            return (T)typeof(Form1).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private FormStyleSettings Settings
        {
            // Read on each access from the form manager, so assertions compare against its current
            // settings.
            get { return this.Member<UltraFormManager>("ultraFormManager1").FormStyleSettings; }
        }

        [Fact]
        public void Load_FillsTheLists_AndShowsTheFirstAppearances()
        {
            // Three caption area entries (caption area, active caption area, form border); 15
            // button entries are five buttons times three states.
            Assert.Equal(3, this.Member<UltraComboEditor>("cmbCaptionAreaApp").Items.Count);
            Assert.Equal(15, this.Member<UltraComboEditor>("cmbCaptionBtnApp").Items.Count);
            Assert.Equal(Enum.GetValues(typeof(FormDisplayStyle)).Length, this.Member<UltraComboEditor>("cmbFrmDisplayStyle").Items.Count);
            // At load each grid shows the first entry of its list.
            Assert.Same(this.Settings.CaptionAreaAppearance, this.Member<PropertyGrid>("pgCaptionAreaApp").SelectedObject);
            Assert.Same(this.Settings.CaptionButtonsAppearances.CloseButtonAppearances.Appearance, this.Member<PropertyGrid>("pgCaptionBtnApp").SelectedObject);
            Assert.Equal("The appearance of the caption area.", this.Member<UltraLabel>("lblCaptionAreaAppearance").Text);
        }

        [Fact]
        public void CaptionAreaList_PicksTheAppearanceToEdit()
        {
            UltraComboEditor combo = this.Member<UltraComboEditor>("cmbCaptionAreaApp");
            combo.SelectedIndex = 1;
            // Index 1 selects the active caption appearance, and index 2 the form border, whose
            // description the label then shows.
            Assert.Same(this.Settings.CaptionAreaActiveAppearance, this.Member<PropertyGrid>("pgCaptionAreaApp").SelectedObject);
            combo.SelectedIndex = 2;
            Assert.Same(this.Settings.FormBorderAppearance, this.Member<PropertyGrid>("pgCaptionAreaApp").SelectedObject);
            Assert.Equal("The appearance of the form border.", this.Member<UltraLabel>("lblCaptionAreaAppearance").Text);
        }

        [Fact]
        public void CaptionButtonList_PicksEachButtonsAppearances_InListOrder()
        {
            CaptionButtonsAppearances buttons = this.Settings.CaptionButtonsAppearances;
            // Ordered per button as normal, hot-track and pressed, for close, maximize, minimize,
            // restore and default; index 4 is the maximize hot-track appearance.
            AppearanceBase[] expected = {
                buttons.CloseButtonAppearances.Appearance, buttons.CloseButtonAppearances.HotTrackAppearance, buttons.CloseButtonAppearances.PressedAppearance,
                buttons.MaximizeButtonAppearances.Appearance, buttons.MaximizeButtonAppearances.HotTrackAppearance, buttons.MaximizeButtonAppearances.PressedAppearance,
                buttons.MinimizeButtonAppearances.Appearance, buttons.MinimizeButtonAppearances.HotTrackAppearance, buttons.MinimizeButtonAppearances.PressedAppearance,
                buttons.RestoreButtonAppearances.Appearance, buttons.RestoreButtonAppearances.HotTrackAppearance, buttons.RestoreButtonAppearances.PressedAppearance,
                buttons.DefaultButtonAppearances.Appearance, buttons.DefaultButtonAppearances.HotTrackAppearance, buttons.DefaultButtonAppearances.PressedAppearance };
            UltraComboEditor combo = this.Member<UltraComboEditor>("cmbCaptionBtnApp");
            // Counting down makes every assignment a change from the previous index, the first one
            // too, since the list starts on index 0, and the loop ends on 0, the close button,
            // whose label is checked afterwards.
            for (int i = 14; i >= 0; i--)
            {
                combo.SelectedIndex = i;
                Assert.Same(expected[i], this.Member<PropertyGrid>("pgCaptionBtnApp").SelectedObject);
            }
            Assert.Equal("The appearance of the close button.", this.Member<UltraLabel>("lblBtnAppearanceDescription").Text);
        }

        [Fact]
        public void NoListChoice_ClearsTheGrid_AndShowsTheDefaultText()
        {
            // Index -1 leaves nothing selected.
            this.Member<UltraComboEditor>("cmbCaptionBtnApp").SelectedIndex = -1;
            Assert.Null(this.Member<PropertyGrid>("pgCaptionBtnApp").SelectedObject);
            // With no selection the grid is empty and the label shows its default prompt.
            Assert.Equal("Pick an appearance to edit it.", this.Member<UltraLabel>("lblBtnAppearanceDescription").Text);
        }

        [Fact]
        public void StyleLists_SetTheFormsDisplayStyleAndStyle()
        {
            // The last index is count - 1; the combo follows the order of Enum.GetValues.
            int lastDisplayStyle = Enum.GetValues(typeof(FormDisplayStyle)).Length - 1;
            this.Member<UltraComboEditor>("cmbFrmDisplayStyle").SelectedIndex = lastDisplayStyle;
            Assert.Equal(Enum.GetValues(typeof(FormDisplayStyle)).GetValue(lastDisplayStyle), this.Settings.FormDisplayStyle);
            int lastStyle = Enum.GetValues(typeof(UltraFormStyle)).Length - 1;
            this.Member<UltraComboEditor>("cmbStyle").SelectedIndex = lastStyle;
            Assert.Equal(Enum.GetValues(typeof(UltraFormStyle)).GetValue(lastStyle), this.Settings.Style);
        }

        /// <summary>The control as it paints itself.</summary>
        private static int[] Pixels(Control control)
        {
            // The bitmap matches the control's size and is disposed when the method returns.
            using (System.Drawing.Bitmap bitmap = new System.Drawing.Bitmap(control.Width, control.Height))
            {
                control.DrawToBitmap(bitmap, new System.Drawing.Rectangle(System.Drawing.Point.Empty, control.Size));
                // Row-major: pixel i sits at x = i % width, y = i / width, so for width 200, i =
                // 450 is (50, 2).
                int[] pixels = new int[bitmap.Width * bitmap.Height];
                for (int i = 0; i < pixels.Length; i++)
                    pixels[i] = bitmap.GetPixel(i % bitmap.Width, i / bitmap.Width).ToArgb();
                return pixels;
            }
        }

        [Fact]
        public void StyleLists_ChangeHowTheCaptionIsDrawn()
        {
            UltraFormDockArea caption = this.Member<UltraFormDockArea>("_Form1_UltraFormManager_Dock_Area_Top");
            // A zero-size control would make the Bitmap constructor throw, so a visible caption is
            // asserted first.
            Assert.True(caption.Height > 0 && caption.Width > 0);
            int[] before = Pixels(caption);
            this.Member<UltraComboEditor>("cmbStyle").SelectedIndex = 2;
            int[] styled = Pixels(caption);
            // The style change must alter the drawn caption, and the display style change must
            // alter it again.
            Assert.NotEqual(before, styled);
            this.Member<UltraComboEditor>("cmbFrmDisplayStyle").SelectedIndex = 1;
            Assert.NotEqual(styled, Pixels(caption));
        }

        [Fact]
        public void AppearanceGrids_ColourTheActiveCaptionAndCloseButton_AtOnce()
        {
            UltraFormDockArea caption = this.Member<UltraFormDockArea>("_Form1_UltraFormManager_Dock_Area_Top");
            int painted = 0;
            // Counts caption repaints to show the appearance changes reach the screen.
            caption.Paint += (sender, e) => painted++;
            // Index 1 puts the active caption appearance into the caption area grid.
            this.Member<UltraComboEditor>("cmbCaptionAreaApp").SelectedIndex = 1;
            PropertyGrid grid = this.Member<PropertyGrid>("pgCaptionAreaApp");
            grid.Focus();
            ((Infragistics.Win.Appearance)grid.SelectedObject).BackColor = System.Drawing.Color.Yellow;
            ((Infragistics.Win.Appearance)this.Member<PropertyGrid>("pgCaptionBtnApp").SelectedObject).BackColor = System.Drawing.Color.Lime;
            // Pumps the paint messages caused by the two changes.
            Application.DoEvents();
            Assert.True(painted > 0);
            int[] pixels = Pixels(caption);
            // Both colours in a single capture show the active caption and the close button
            // coloured at once.
            Assert.Contains(System.Drawing.Color.Yellow.ToArgb(), pixels);
            Assert.Contains(System.Drawing.Color.Lime.ToArgb(), pixels);
        }
    }
}
