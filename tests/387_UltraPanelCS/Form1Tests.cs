/*
 * Drives the sample form through its editors and checks that each one writes its setting onto the
 * panel "ultraPanel1". Each test builds a Form1 and shows it so controls get handles and load-time
 * handlers run. It then finds controls by name anywhere in the control tree, sets an editor and
 * asserts the matching panel property, and closes the form in finally. The last test reads the
 * client area's private vertical scroll bar by reflection and renders it to a bitmap, so it checks
 * that the chosen thumb colour is really drawn.
 */
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinScrollBar;
using UltraPanel_CS;
using Xunit;

public class Form1Tests
{
    /// <summary>
    /// Find with true searches nested containers as well. Single throws when the name is missing or
    /// appears more than once, so a renamed or duplicated control fails at lookup rather than at
    /// the assert.
    /// </summary>
    static T Find<T>(Form form, string name) where T : Control
    {
        return (T)form.Controls.Find(name, true).Single();
    }

    [Fact]
    public void Open_ShowsThePanelsSettingsInTheEditors()
    {
        var form = new Form1();
        try
        {
            var panel = Find<UltraPanel>(form, "ultraPanel1");
            form.Show();
            // Pumps pending messages so everything queued by Show has run before the editors are
            // read.
            Application.DoEvents();
            // At start the editors must mirror the panel. The check boxes are compared with
            // AutoScroll and with UseOsThemesResolved, a plain bool; UseOsThemes itself is a
            // DefaultableBoolean, as the later checkbox test shows.
            Assert.Equal(panel.ScrollBarLook.ViewStyle, Find<UltraComboEditor>(form, "uceViewStyle").Value);
            Assert.Equal(panel.AutoScroll, Find<UltraCheckEditor>(form, "chkAutoScroll").Checked);
            Assert.Equal(panel.UseOsThemesResolved, Find<UltraCheckEditor>(form, "chkUseOSThemes").Checked);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void ColorPickers_SetTheirAppearance()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var panel = Find<UltraPanel>(form, "ultraPanel1");
            // Each picker targets a different appearance slot: panel background, thumb second
            // gradient colour, vertical button background and horizontal button second colour.
            // Each assert follows its set directly, so the form's handler must apply the colour
            // synchronously.
            Find<UltraColorPicker>(form, "ucpBackColor").Color = Color.Red;
            Assert.Equal(Color.Red, panel.Appearance.BackColor);
            Find<UltraColorPicker>(form, "ucpThumbBackColor2").Color = Color.Blue;
            Assert.Equal(Color.Blue, panel.ScrollBarLook.ThumbAppearance.BackColor2);
            Find<UltraColorPicker>(form, "ucpVerticalBackColor").Color = Color.Green;
            Assert.Equal(Color.Green, panel.ScrollBarLook.ButtonAppearanceVertical.BackColor);
            Find<UltraColorPicker>(form, "ucpHorizontalBackColor2").Color = Color.Yellow;
            Assert.Equal(Color.Yellow, panel.ScrollBarLook.ButtonAppearanceHorizontal.BackColor2);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void Combos_SetGradientBorderAndScrollBarStyles()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var panel = Find<UltraPanel>(form, "ultraPanel1");
            Find<UltraComboEditor>(form, "uceHorizontalBackGradientStyle").Value = GradientStyle.Vertical;
            Assert.Equal(GradientStyle.Vertical, panel.ScrollBarLook.ButtonAppearanceHorizontal.BackGradientStyle);
            Find<UltraComboEditor>(form, "uceThumbBackGradientStyle").Value = GradientStyle.Circular;
            Assert.Equal(GradientStyle.Circular, panel.ScrollBarLook.ThumbAppearance.BackGradientStyle);
            Find<UltraComboEditor>(form, "uceBorderStyle").Value = UIElementBorderStyle.None;
            Assert.Equal(UIElementBorderStyle.None, panel.BorderStyle);
            Find<UltraComboEditor>(form, "uceScrollBarArrowStyle").Value = ScrollBarArrowStyle.BothAtLeftTop;
            Assert.Equal(ScrollBarArrowStyle.BothAtLeftTop, panel.ScrollBarLook.ScrollBarArrowStyle);
            Find<UltraComboEditor>(form, "uceViewStyle").Value = ScrollBarViewStyle.Office2007;
            Assert.Equal(ScrollBarViewStyle.Office2007, panel.ScrollBarLook.ViewStyle);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void CheckBoxes_SetScrollingMinMaxAndThemes()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var panel = Find<UltraPanel>(form, "ultraPanel1");
            // Setting false and then true makes sure a real change happens even if the box started
            // checked, so the checked state is what reaches ShowMinMaxButtons.
            Find<UltraCheckEditor>(form, "chkShowMinMax").Checked = false;
            Find<UltraCheckEditor>(form, "chkShowMinMax").Checked = true;
            Assert.Equal(DefaultableBoolean.True, panel.ScrollBarLook.ShowMinMaxButtons);
            // The order is reversed here so the last change is to unchecked, which must come out
            // as DefaultableBoolean.False on the panel.
            Find<UltraCheckEditor>(form, "chkUseOSThemes").Checked = true;
            Find<UltraCheckEditor>(form, "chkUseOSThemes").Checked = false;
            Assert.Equal(DefaultableBoolean.False, panel.UseOsThemes);
            var auto = Find<UltraCheckEditor>(form, "chkAutoScroll");
            // Flipping whatever the starting value is makes this a real change in either
            // direction.
            auto.Checked = !panel.AutoScroll;
            Assert.Equal(auto.Checked, panel.AutoScroll);
        }
        finally { form.Close(); }
    }

    [Fact]
    public void ScrollBarLook_DrawsThePanelsScrollBar()
    {
        var form = new Form1();
        try
        {
            form.Show();
            var panel = Find<UltraPanel>(form, "ultraPanel1");
            Find<UltraComboEditor>(form, "uceViewStyle").Value = ScrollBarViewStyle.Office2007;
            Find<UltraColorPicker>(form, "ucpThumbBackColor").Color = Color.Red;
            Application.DoEvents();
            // vscrollbar is a non-public field of ScrollableControl, read from the panel's
            // ClientArea. If no such field is found, GetField returns null and the GetValue call
            // throws.
            var bar = (ScrollBar)typeof(ScrollableControl).GetField("vscrollbar", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(panel.ClientArea);
            using (var bitmap = new Bitmap(bar.Width, bar.Height))
            {
                bar.DrawToBitmap(bitmap, new Rectangle(Point.Empty, bar.Size));
                // The middle column at y = bar.Width + 10 lies just below a square top arrow,
                // inside the track where the thumb sits while the bar is at its minimum. For a
                // 17-pixel-wide bar that is pixel (8, 27).
                Assert.Equal(Color.Red.ToArgb(), bitmap.GetPixel(bar.Width / 2, bar.Width + 10).ToArgb());
            }
        }
        finally { form.Close(); }
    }
}
