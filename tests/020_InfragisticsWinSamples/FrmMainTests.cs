/*
 * Tests the glyph sample form. The glyph style combo decides whether the check editors and the
 * option set use OS-themed, Office2007 or custom image glyphs. Two property grids edit the
 * settings objects from which the custom glyphs are built. Changing a setting rebuilds the glyph
 * and hands it to the editors, and setting a value it already has keeps the current glyph.
 * ProgramTests runs Main and closes the shown form from Application.Idle, so that the message loop
 * ends.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Samples;
using Infragistics.Win.UltraWinEditors;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace InfragisticsWinSamples020.Tests
{
    /// <summary>
    /// A new form is created, shown and closed for each test, because xUnit makes a new instance
    /// for each Fact.
    /// </summary>
    public class FrmMainTests : IDisposable
    {
        private readonly frmMain form = new frmMain();

        public FrmMainTests()
        {
            this.form.Show();
            // Pumps the messages from Show, so Load has built the custom glyphs before any assert.
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            return (T)this.form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void Start_ShowsCustomGlyphsMadeFromTheSettings()
        {
            // The form starts on Custom, so the editors begin with image-based glyphs made from
            // the default settings.
            Assert.Equal("Custom", this.Find<ComboBox>("cboGlyphStyle").Text);
            Assert.IsType<CheckBoxImageGlyphInfo>(this.Find<UltraCheckEditor>("ultraCheckEditor1").GlyphInfo);
            Assert.IsType<RadioButtonImageGlyphInfo>(this.Find<UltraOptionSet>("ultraOptionSet1").GlyphInfo);
            Assert.Equal(1, this.Find<UltraOptionSet>("ultraOptionSet1").Value);
        }

        [Fact]
        public void GlyphStyleCombo_SwitchesBetweenStandardOffice2007AndCustomGlyphs()
        {
            ComboBox combo = this.Find<ComboBox>("cboGlyphStyle");
            UltraCheckEditor check = this.Find<UltraCheckEditor>("ultraCheckEditor2");
            UltraOptionSet options = this.Find<UltraOptionSet>("ultraOptionSet1");

            // Index 0 drops the custom glyph (null), turns on OS themes and app styling off, and
            // disables the tab control.
            combo.SelectedIndex = 0;
            Assert.Null(check.GlyphInfo);
            Assert.Equal(DefaultableBoolean.True, check.UseOsThemes);
            Assert.False(check.UseAppStyling);
            Assert.False(this.Find<TabControl>("tabControl1").Enabled);

            combo.SelectedIndex = 2;
            // Office2007 uses the library's shared static glyph instances. Assert.Same checks that
            // they are reused, not copied.
            Assert.Same(UIElementDrawParams.Office2007CheckBoxGlyphInfo, check.GlyphInfo);
            Assert.Same(UIElementDrawParams.Office2007RadioButtonGlyphInfo, options.GlyphInfo);
            Assert.Equal(DefaultableBoolean.False, options.UseOsThemes);
            Assert.True(options.UseAppStyling);

            // Index 3 builds custom image glyphs again and enables the tab control once more.
            combo.SelectedIndex = 3;
            Assert.IsType<CheckBoxImageGlyphInfo>(check.GlyphInfo);
            Assert.True(this.Find<TabControl>("tabControl1").Enabled);
        }

        [Fact]
        public void CheckingAnEditor_ShowsItsStateAsItsText()
        {
            UltraCheckEditor check = this.Find<UltraCheckEditor>("ultraCheckEditor2");
            // The caption follows every state change, including Indeterminate.
            check.CheckState = CheckState.Indeterminate;
            Assert.Equal("Indeterminate", check.Text);
            check.CheckState = CheckState.Checked;
            Assert.Equal("Checked", check.Text);
            check.CheckState = CheckState.Unchecked;
            Assert.Equal("Unchecked", check.Text);
        }

        [Fact]
        public void EditingTheCheckBoxSettings_GivesEveryCheckEditorTheNewGlyph()
        {
            // SelectedObject is the live settings object. Setting its Size directly, not through
            // the grid's UI, still rebuilds the glyph.
            CheckBoxGlyphSettings settings = (CheckBoxGlyphSettings)this.Find<PropertyGrid>("propGridCheckBox").SelectedObject;
            settings.Size = new Size(20, 20);

            CheckBoxImageGlyphInfo glyph = (CheckBoxImageGlyphInfo)this.Find<UltraCheckEditor>("ultraCheckEditor1").GlyphInfo;
            Assert.Equal(new Size(20, 20), glyph.GlyphSize);
            // Editors 1 and 3 receive the same glyph instance, so one rebuild updates all of them.
            Assert.Same(glyph, this.Find<UltraCheckEditor>("ultraCheckEditor3").GlyphInfo);
        }

        [Fact]
        public void EditingTheRadioButtonSettings_GivesTheOptionSetTheNewGlyph()
        {
            RadioButtonGlyphSettings settings = (RadioButtonGlyphSettings)this.Find<PropertyGrid>("propGridRadioButton").SelectedObject;
            GlyphInfoBase before = this.Find<UltraOptionSet>("ultraOptionSet1").GlyphInfo;

            settings.BaseColor = Color.Red;

            // A base colour change creates a new glyph object. NotSame checks that a new glyph was
            // created, not that the old one was modified in place.
            Assert.NotSame(before, this.Find<UltraOptionSet>("ultraOptionSet1").GlyphInfo);
        }

        [Fact]
        public void SettingTheSameBaseColorAgain_LeavesTheGlyphAlone()
        {
            CheckBoxGlyphSettings settings = this.form.CheckBoxGlyphSettings;
            // Navy is set first, so the second assignment below has the same value, which is the
            // case being tested.
            settings.BaseColor = Color.Navy;
            GlyphInfoBase glyph = this.Find<UltraCheckEditor>("ultraCheckEditor1").GlyphInfo;

            settings.BaseColor = Color.Navy;

            // Assigning a value the property already has makes no new glyph, so the instance stays
            // the same.
            Assert.Same(glyph, this.Find<UltraCheckEditor>("ultraCheckEditor1").GlyphInfo);
        }

        [Fact]
        public void CheckBoxGlyphs_AreRoyalBlueSquares()
        {
            Assert.Equal(Color.RoyalBlue, new CheckBoxGlyphSettings().BaseColor);
            UltraCheckEditor check = this.Find<UltraCheckEditor>("ultraCheckEditor1");
            using (Bitmap bitmap = new Bitmap(check.Width, check.Height))
            {
                check.DrawToBitmap(bitmap, new Rectangle(Point.Empty, check.Size));
                // The glyph's top left corner, which a square's border covers and a circle's doesn't.
                Color corner = bitmap.GetPixel(1, (check.Height - 13) / 2);
                // Blue has to exceed red by more than 60 and green by more than 40. The colour's
                // text is given as the failure message.
                Assert.True(corner.B > corner.R + 60 && corner.B > corner.G + 40, corner.ToString());
            }
        }

        [Fact]
        public void BaseColor_DefaultsToSeaGreen_AndSizeTo13()
        {
            RadioButtonGlyphSettings settings = new RadioButtonGlyphSettings();
            Assert.Equal(Color.SeaGreen, settings.BaseColor);
            Assert.Equal(new Size(13, 13), settings.Size);
        }
    }

    /// <summary>
    /// Runs the program's entry point. Main blocks in the message loop until its form closes.
    /// </summary>
    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            frmMain shown = null;
            EventHandler closeWhenShown = null;
            // Idle fires repeatedly. The handler waits until the form is visible, unsubscribes
            // itself and closes the form, which ends Application.Run and lets Main return.
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<frmMain>().FirstOrDefault();
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Main is static and non-public, so reflection is used to call it. The call blocks
            // until the Idle handler has closed the form.
            typeof(frmMain).Assembly.GetType("Infragistics.Win.Samples.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            // IsDisposed shows that the form Main showed was closed and disposed when the loop
            // ended.
            Assert.True(shown.IsDisposed);
        }
    }
}
