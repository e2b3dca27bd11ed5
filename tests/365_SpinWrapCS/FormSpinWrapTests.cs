/*
 * Tests for the spin-wrap sample form: each test creates and shows a FormSpinWrap, finds its
 * editors, labels and check boxes by name, changes a limit editor or a check box, and then checks
 * the wrapped editor's limits, value and SpinWrap flag. The form's load code fills the limit
 * editors first, and each limit editor then updates the limits of one wrapped editor. Every test
 * disposes the form through its using block, so no test depends on another's state.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinMaskedEdit;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

namespace SpinWrap_CS.Tests
{
    public class FormSpinWrapTests
    {
        /// <summary>
        /// Searches the whole control tree, nested containers included, and Single throws unless
        /// exactly one control carries the name, so a renamed or duplicated control fails the test
        /// at once.
        /// </summary>
        private static T F<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        /// <summary>
        /// Reads a private instance field by reflection, for components that are not controls and
        /// so cannot be found through Controls.Find.
        /// </summary>
        private static T Field<T>(FormSpinWrap form, string name)
        {
            return (T)typeof(FormSpinWrap).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        [Fact]
        public void Load_SetsTheLimits_ShowsThem_AndWrapsEveryEditor()
        {
            using (FormSpinWrap form = new FormSpinWrap())
            {
                form.Show();
                // The expected texts go through the same "f", "c" and short-date formats, so these
                // checks pass under any current culture.
                Assert.Equal((10.15).ToString("f"), F<Label>(form, "lblMinUltraNumericEditor").Text);
                Assert.Equal((10.3).ToString("f"), F<Label>(form, "lblMaxUltraNumericEditor").Text);
                Assert.Equal((9.5M).ToString("c"), F<Label>(form, "lblMaxUltraCurrencyEditor").Text);
                Assert.Equal(new DateTime(2000, 6, 1).ToShortDateString(), F<Label>(form, "lblMinUltraCalendarCombo").Text);
                Assert.True(F<UltraNumericEditor>(form, "ultraNumericEditor1").SpinWrap);
                Assert.True(F<UltraCalendarCombo>(form, "ultraCalendarCombo1").SpinWrap);
                // With the limits from the load code (10.15 to 10.3), the starting value of 10.2
                // lies inside them.
                Assert.Equal(10.2, F<UltraNumericEditor>(form, "ultraNumericEditor1").Value);
                Assert.Equal(10.15, F<UltraNumericEditor>(form, "ultraNumericEditorMin").Value);
            }
        }

        [Fact]
        public void NumericLimitEditors_MoveTheLimits_AndPullTheValueInside()
        {
            using (FormSpinWrap form = new FormSpinWrap())
            {
                form.Show();
                UltraNumericEditor editor = F<UltraNumericEditor>(form, "ultraNumericEditor1");
                // Raising the minimum to 10.25 puts the old value of 10.2 below it, so the
                // editor's value is pulled up to the new minimum.
                F<UltraNumericEditor>(form, "ultraNumericEditorMin").Value = 10.25;
                Assert.Equal(10.25, editor.MinValue);
                Assert.Equal(10.25, editor.Value);
                Assert.Equal((10.25).ToString("f"), F<Label>(form, "lblMinUltraNumericEditor").Text);
                // A maximum of 10.28 is still above the current value of 10.25, so the value is
                // left as it is.
                F<UltraNumericEditor>(form, "ultraNumericEditorMax").Value = 10.28;
                Assert.Equal(10.28, editor.MaxValue);
                Assert.Equal(10.25, editor.Value);
            }
        }

        [Fact]
        public void CurrencyMaximumBelowTheMinimum_IsRaisedToTheMinimum()
        {
            using (FormSpinWrap form = new FormSpinWrap())
            {
                form.Show();
                UltraCurrencyEditor editor = F<UltraCurrencyEditor>(form, "ultraCurrencyEditor1");
                UltraCurrencyEditor max = F<UltraCurrencyEditor>(form, "ultraCurrencyEditorMax");
                // Lowering the maximum to 9.1 brings the editor's value down to 9.1, as the next
                // check asserts.
                max.Value = 9.1M;
                Assert.Equal(9.1M, editor.MaxValue);
                Assert.Equal(9.1M, Convert.ToDecimal(editor.Value));
                // A maximum of 8 is below the minimum, so the limit editor itself is set back to 9
                // and the wrapped editor's MaxValue follows it.
                max.Value = 8M;
                Assert.Equal(9M, max.Value);
                Assert.Equal(9M, editor.MaxValue);
            }
        }

        [Fact]
        public void DateLimitEditors_MoveTheDateLimits_OfTheDateEditorsAndTheCalendar()
        {
            using (FormSpinWrap form = new FormSpinWrap())
            {
                form.Show();
                DateTime future = new DateTime(2040, 1, 1);
                UltraDateTimeEditor dateEditor = F<UltraDateTimeEditor>(form, "ultraDateTimeEditor1");
                // A minimum far in the future moves the date editor's MinDate and pulls its
                // earlier value forward to that date.
                F<UltraDateTimeEditor>(form, "ultraDateTimeEditorMin").Value = future;
                Assert.Equal(future, dateEditor.MinDate);
                Assert.Equal(future, Convert.ToDateTime(dateEditor.Value));
                UltraMaskedEdit masked = F<UltraMaskedEdit>(form, "ultraMaskedEdit1");
                // The masked editor gets its limits from a separate date editor, and its MinValue
                // and Value are converted before comparison.
                F<UltraDateTimeEditor>(form, "maskedEditMin").Value = future;
                Assert.Equal(future, Convert.ToDateTime(masked.MinValue));
                Assert.Equal(future, Convert.ToDateTime(masked.Value));
                // The calendar combo takes its limits from the UltraCalendarInfo component, so its
                // MaxDate is read through Field, and the combo's later value is pulled back to the
                // new maximum.
                F<UltraDateTimeEditor>(form, "calendarComboMax").Value = new DateTime(2010, 1, 1);
                Assert.Equal(new DateTime(2010, 1, 1), Field<UltraCalendarInfo>(form, "ultraCalendarInfo1").MaxDate);
                Assert.Equal(new DateTime(2010, 1, 1), Convert.ToDateTime(F<UltraCalendarCombo>(form, "ultraCalendarCombo1").Value));
            }
        }

        [Fact]
        public void SpinWrapCheckBoxes_TurnWrappingOffForTheirEditor()
        {
            using (FormSpinWrap form = new FormSpinWrap())
            {
                form.Show();
                // Only three check boxes are cleared; the currency and date editors must keep
                // wrapping, which shows that each box controls only its own editor.
                F<UltraCheckEditor>(form, "ckUltraNumericEditor").Checked = false;
                F<UltraCheckEditor>(form, "ckUltraCalendarCombo").Checked = false;
                F<UltraCheckEditor>(form, "ckUltraMaskedEdit").Checked = false;
                Assert.False(F<UltraNumericEditor>(form, "ultraNumericEditor1").SpinWrap);
                Assert.False(F<UltraCalendarCombo>(form, "ultraCalendarCombo1").SpinWrap);
                Assert.False(F<UltraMaskedEdit>(form, "ultraMaskedEdit1").SpinWrap);
                Assert.True(F<UltraCurrencyEditor>(form, "ultraCurrencyEditor1").SpinWrap);
                Assert.True(F<UltraDateTimeEditor>(form, "ultraDateTimeEditor1").SpinWrap);
            }
        }

        [Fact]
        public void SpinningPastTheMaximum_WrapsToTheMinimum_OnlyWithSpinWrap()
        {
            using (FormSpinWrap form = new FormSpinWrap())
            {
                form.Show();
                UltraNumericEditor editor = F<UltraNumericEditor>(form, "ultraNumericEditor1");
                // With a step of 0.1 from 10.2, the first UpButton reaches the maximum of 10.3,
                // and the second would pass it and so wraps to the minimum of 10.15.
                editor.Increment = 0.1M;
                editor.UpButton();
                Assert.Equal(10.3, editor.Value);
                editor.UpButton();
                Assert.Equal(10.15, editor.Value);
                F<UltraCheckEditor>(form, "ckUltraNumericEditor").Checked = false;
                // With wrapping off, stepping down from the minimum of 10.15 leaves the value at
                // 10.15 instead of wrapping to 10.3.
                editor.DownButton();
                Assert.Equal(10.15, editor.Value);
            }
        }
    }
}
