/*
 * Tests a WinForms sample form that switches check-box and option-set glyphs. Each test gets a
 * fresh form from its own class instance: the constructor shows it and lets pending messages run,
 * and Dispose closes it. Controls are found by name anywhere in the form, and the tests then set
 * combo, check-state and property-grid values and check the glyph info the editors end up with.
 * ProgramTests starts the sample through its entry point and closes the form from an
 * Application.Idle handler, so that the call can return.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Samples;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

// The forms of the tests share WinForms state: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace CheckBoxOptionSetGlyphs.Tests
{
    public class CheckBoxOptionSetGlyphsTests : IDisposable
    {
        /// <summary>
        /// xUnit builds a new class instance for each test, so every test starts from a newly
        /// constructed form.
        /// </summary>
        private readonly CheckBoxOptionSetGlyphs form = new CheckBoxOptionSetGlyphs();

        public CheckBoxOptionSetGlyphsTests()
        {
            this.form.Show();
            // Lets window messages queued by Show be handled before a test touches the controls.
            Application.DoEvents();
        }

        public void Dispose()
        {
            // Closing a form shown with Show also disposes it, so no form is left open between
            // tests.
            this.form.Close();
        }

        private T Find<T>(string name) where T : Control
        {
            // With searchAllChildren set to true, the search also covers nested containers such as
            // tab pages. Single throws when the name is missing or used twice, so the test fails
            // at the lookup and not later.
            return (T)this.form.Controls.Find(name, true).Single();
        }

        [Fact]
        public void GlyphStyleCombo_SwitchesBetweenStandardOffice2007AndCustomGlyphs()
        {
            UltraComboEditor combo = this.Find<UltraComboEditor>("cmbGlyphStyle");
            UltraCheckEditor check = this.Find<UltraCheckEditor>("chk1");
            Assert.Equal("Custom", combo.Text);
            Assert.IsType<CheckBoxImageGlyphInfo>(check.GlyphInfo);

            // The combo starts on "Custom". Index 1 must drop the image glyphs, turn OS themes off
            // and disable the tab control.
            combo.SelectedIndex = 1;
            Assert.Null(check.GlyphInfo);
            Assert.Equal(DefaultableBoolean.False, check.UseOsThemes);
            Assert.False(this.Find<UltraTabControl>("ultraTabControl1").Enabled);

            combo.SelectedIndex = 2;
            // Assert.Same checks reference identity: the editor must use the shared Office 2007
            // glyph instance, not a copy.
            Assert.Same(UIElementDrawParams.Office2007CheckBoxGlyphInfo, check.GlyphInfo);
        }

        [Fact]
        public void CheckingAnEditor_ShowsItsStateAsItsText()
        {
            UltraCheckEditor check = this.Find<UltraCheckEditor>("chk2");
            // Text must follow the enum name of the state, and it must change again for the third
            // state.
            check.CheckState = CheckState.Unchecked;
            Assert.Equal("Unchecked", check.Text);
            check.CheckState = CheckState.Indeterminate;
            Assert.Equal("Indeterminate", check.Text);
        }

        [Fact]
        public void EditingTheSettings_GivesTheEditorsTheNewGlyphs()
        {
            ((CheckBoxGlyphSettings)this.Find<PropertyGrid>("propGridCheckBox").SelectedObject).Size = new Size(16, 16);
            // The settings object is changed directly, not through the grid's UI. The editor's
            // image glyph info must then report the new size, which shows the change reaches the
            // editors.
            Assert.Equal(new Size(16, 16), ((CheckBoxImageGlyphInfo)this.Find<UltraCheckEditor>("chk3").GlyphInfo).GlyphSize);

            ((RadioButtonGlyphSettings)this.Find<PropertyGrid>("propGridOptionSet").SelectedObject).Size = new Size(15, 15);
            Assert.Equal(new Size(15, 15), ((RadioButtonImageGlyphInfo)this.Find<UltraOptionSet>("ultraOptionSet1").GlyphInfo).GlyphSize);
        }
    }

    public class ProgramTests
    {
        [Fact]
        public void Main_ShowsTheSample_AndEndsWhenItCloses()
        {
            // Set from inside the Idle handler, so the assertions can inspect the form after Main
            // returns.
            CheckBoxOptionSetGlyphs shown = null;
            // Declared as null first so the lambda can refer to itself when it unsubscribes.
            EventHandler closeWhenShown = null;
            closeWhenShown = (s, e) =>
            {
                shown = Application.OpenForms.OfType<CheckBoxOptionSetGlyphs>().FirstOrDefault();
                // Idle can fire before the form exists or is visible. The handler keeps waiting
                // until both hold, then removes itself so it closes the form only once.
                if (shown != null && shown.Visible)
                {
                    Application.Idle -= closeWhenShown;
                    shown.Close();
                }
            };
            Application.Idle += closeWhenShown;

            // Program is looked up by name and Main as a non-public static method. Invoke with
            // null target and null arguments matches a parameterless static Main.
            typeof(CheckBoxOptionSetGlyphs).Assembly.GetType("CheckBoxOptionSetGlyphs.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);

            Assert.NotNull(shown);
            // A closed form that was shown is disposed, so IsDisposed shows that the form really
            // closed.
            Assert.True(shown.IsDisposed);
        }
    }
}
