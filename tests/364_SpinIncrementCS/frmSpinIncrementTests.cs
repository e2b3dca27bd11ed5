/*
 * Tests a form pairing four spin editors (numeric, currency, date-time and masked date) with
 * labels showing their limits, a check box per editor that sets its SpinWrap, and a combo per
 * editor that sets its spin step. The tests cover the values set at load, that each check box
 * switches only its own editor, that the combos set numeric steps and day, week or month steps,
 * how the dates are laid out, and how typed or spun values beyond the limits are held or wrapped.
 * Run shows the form, pumps messages, runs the body and closes the form in a finally block. Date
 * and number texts are compared in the current culture.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinMaskedEdit;
using Xunit;

namespace SpinIncrement_CS.Tests
{
    public class frmSpinIncrementTests
    {
        private static T Field<T>(frmSpinIncrement form, string name)
        {
            return (T)typeof(frmSpinIncrement).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        private static void Run(Action<frmSpinIncrement> test)
        {
            frmSpinIncrement form = new frmSpinIncrement();
            try
            {
                form.Show();
                Application.DoEvents();
                test(form);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_ShowsTheLimits_AndStartsWithAStepOfOneOrOneDay()
        {
            Run(form =>
            {
                // "f" gives two decimals, so the numeric minimum of -5 reads "-5.00" in a culture
                // that uses a period.
                Assert.Equal((-5.0).ToString("f"), Field<Label>(form, "lblMinUltraNumericEditor").Text);
                Assert.Equal(5M.ToString("c"), Field<Label>(form, "lblMaxUltraCurrencyEditor").Text);
                // The date limits are compared through ToShortDateString, in the current culture's
                // short date format.
                Assert.Equal(new DateTime(1990, 6, 1).ToShortDateString(), Field<Label>(form, "lblMinUltraDateTimeEditor").Text);
                Assert.Equal(new DateTime(2010, 8, 15).ToShortDateString(), Field<Label>(form, "lblMaxUltraMaskedEdit").Text);
                // Convert.ToDecimal lets the step be compared as a decimal, whatever numeric type
                // the property holds.
                Assert.Equal(1M, Convert.ToDecimal(Field<UltraNumericEditor>(form, "ultraNumericEditor1").SpinIncrement));
                Assert.Equal(1M, Convert.ToDecimal(Field<UltraCurrencyEditor>(form, "ultraCurrencyEditor1").SpinIncrement));
                // The third argument is days; the month case below puts its 1 in the second.
                DateTimeIncrement oneDay = new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0);
                Assert.Equal(oneDay, Field<UltraDateTimeEditor>(form, "ultraDateTimeEditor1").SpinIncrement);
                Assert.Equal(oneDay, Field<UltraMaskedEdit>(form, "ultraMaskedEdit1").SpinIncrement);
                Assert.Equal("Day", Field<UltraComboEditor>(form, "cboIncrementUltraDateTimeEditor").Text);
            });
        }

        [Theory]
        [InlineData("UltraNumericEditor", "ultraNumericEditor1")]
        [InlineData("UltraCurrencyEditor", "ultraCurrencyEditor1")]
        [InlineData("UltraDateTimeEditor", "ultraDateTimeEditor1")]
        [InlineData("UltraMaskedEdit", "ultraMaskedEdit1")]
        public void SpinWrapCheck_SwitchesWrappingOfItsOwnEditorOnly(string editorName, string field)
        {
            Run(form =>
            {
                Control editor = Field<Control>(form, field);
                // SpinWrap is read through reflection because the four editor types share no
                // declared type here.
                PropertyInfo spinWrap = editor.GetType().GetProperty("SpinWrap");
                // Every editor starts with wrapping on.
                Assert.True((bool)spinWrap.GetValue(editor, null));
                Field<UltraCheckEditor>(form, "ck" + editorName).Checked = false;
                Assert.False((bool)spinWrap.GetValue(editor, null));
                // When the editor under test is not the numeric one, the numeric editor must keep
                // wrapping on, showing the check box affects only its own editor.
                Assert.True(field == "ultraNumericEditor1" || Field<UltraNumericEditor>(form, "ultraNumericEditor1").SpinWrap);
                Field<UltraCheckEditor>(form, "ck" + editorName).Checked = true;
                // Checking the box again turns wrapping back on.
                Assert.True((bool)spinWrap.GetValue(editor, null));
            });
        }

        [Fact]
        public void NumericAndCurrencyCombos_SetTheirEditorsStep()
        {
            Run(form =>
            {
                Field<UltraComboEditor>(form, "cboIncrementUltraNumericEditor").Value = 0.5;
                Assert.Equal(0.5M, Convert.ToDecimal(Field<UltraNumericEditor>(form, "ultraNumericEditor1").SpinIncrement));
                // The currency step is set as a decimal, 0.05M, and read back as 0.05.
                Field<UltraComboEditor>(form, "cboIncrementUltraCurrencyEditor").Value = 0.05M;
                Assert.Equal(0.05M, Convert.ToDecimal(Field<UltraCurrencyEditor>(form, "ultraCurrencyEditor1").SpinIncrement));
            });
        }

        [Fact]
        public void DateCombos_SetAWeekAsSevenDays_AndAMonth()
        {
            Run(form =>
            {
                Field<UltraComboEditor>(form, "cboIncrementUltraDateTimeEditor").Text = "Week";
                // A week is set as 7 days, not as a separate unit.
                Assert.Equal(7, Field<UltraDateTimeEditor>(form, "ultraDateTimeEditor1").SpinIncrement.Days);
                Field<UltraComboEditor>(form, "cboIncrementUltraMaskedEdit").Text = "Month";
                // A month is set as one month, not as a count of days.
                Assert.Equal(new DateTimeIncrement(0, 1, 0, 0, 0, 0, 0), Field<UltraMaskedEdit>(form, "ultraMaskedEdit1").SpinIncrement);
            });
        }

        [Fact]
        public void DateEditors_ShowTheDateAsTheirMaskLaysItOut()
        {
            Run(form =>
            {
                // {LOC}mm/dd/yyyy hh:mm:ss tt: the full date with its year and the time, in the culture's order and separators.
                Assert.StartsWith("M", System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern);
                UltraDateTimeEditor dateEditor = Field<UltraDateTimeEditor>(form, "ultraDateTimeEditor1");
                dateEditor.Value = new DateTime(2009, 6, 1, 14, 5, 0);
                // hh is the 12-hour clock, so 14:05 shows as 02:05:00 PM.
                Assert.Equal(new DateTime(2009, 6, 1, 14, 5, 0).ToString("MM/dd/yyyy hh:mm:ss tt"), dateEditor.Text);
                UltraMaskedEdit maskedEdit = Field<UltraMaskedEdit>(form, "ultraMaskedEdit1");
                // A value with only a date shows its time as 12:00:00 AM.
                maskedEdit.Value = new DateTime(2009, 6, 1);
                Assert.Equal(new DateTime(2009, 6, 1).ToString("MM/dd/yyyy hh:mm:ss tt"), maskedEdit.Text);
            });
        }

        [Fact]
        public void MaskedEdit_TypedDatePastItsMaximum_IsHeldThereOnTab()
        {
            Run(form =>
            {
                UltraMaskedEdit maskedEdit = Field<UltraMaskedEdit>(form, "ultraMaskedEdit1");
                maskedEdit.Focus();
                // 09/30/2012 is past the masked editor's maximum of 08/15/2010.
                maskedEdit.Text = "09/30/2012";
                // Moves forward to the next tab stop, nested controls included and wrapping round,
                // as Tab does.
                form.SelectNextControl(maskedEdit, true, true, true, true);
                Application.DoEvents();
                // Focus must have left the editor, so its leave handling has run.
                Assert.False(maskedEdit.ContainsFocus);
                // The typed date is held at the maximum.
                Assert.Equal(new DateTime(2010, 8, 15), maskedEdit.Value);
                Assert.Equal(new DateTime(2010, 8, 15).ToString("MM/dd/yyyy hh:mm:ss tt"), maskedEdit.Text);
            });
        }

        [Fact]
        public void MaskedEdit_StartsWithinItsMaximum_AndAMonthTypedOverShowsTheValueAgainOnTab()
        {
            Run(form =>
            {
                UltraMaskedEdit maskedEdit = Field<UltraMaskedEdit>(form, "ultraMaskedEdit1");
                // The masked editor starts at its maximum, 08/15/2010.
                Assert.Equal(new DateTime(2010, 8, 15), maskedEdit.Value);
                DateTime date = new DateTime(2005, 5, 15, 10, 30, 0);
                maskedEdit.Value = date;
                maskedEdit.Focus();
                // The caret at the start makes the typing begin on the month's first digit.
                maskedEdit.Select(0, 0);
                // 1 over the month's 0 leaves no room for 3, 4 or 5 after it (no 13th, 14th or 15th month).
                MethodInfo keyPress = typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic);
                foreach (char c in "1345")
                    keyPress.Invoke(maskedEdit, new object[] { new KeyPressEventArgs(c) });
                form.SelectNextControl(maskedEdit, true, true, true, true);
                Application.DoEvents();
                // After Tab the value and text are the date set before typing, so the unfinished
                // month typing leaves the stored value as it was.
                Assert.Equal(date, maskedEdit.Value);
                Assert.Equal(date.ToString("MM/dd/yyyy hh:mm:ss tt"), maskedEdit.Text);
            });
        }

        [Fact]
        public void DateTimeEditor_TypedMonthPastMaxDate_IsHeldThereWithoutAnException()
        {
            Run(form =>
            {
                UltraDateTimeEditor dateEditor = Field<UltraDateTimeEditor>(form, "ultraDateTimeEditor1");
                dateEditor.Value = new DateTime(2010, 6, 1);
                dateEditor.Focus();
                Application.DoEvents();
                // A click on the month (right of the spin buttons on the left) selects it for typing.
                typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic)
                    .Invoke(dateEditor, new object[] { new MouseEventArgs(MouseButtons.Left, 1, 24, dateEditor.Height / 2, 0) });
                // Typing after the click goes to the selected month.
                MethodInfo keyPress = typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic);
                // September 2010 is past MaxDate (08/15/2010).
                foreach (char c in "09")
                    keyPress.Invoke(dateEditor, new object[] { new KeyPressEventArgs(c) });
                // Tab moves focus out of the editor, which runs its leave handling.
                form.SelectNextControl(dateEditor, true, true, true, true);
                Application.DoEvents();
                // September is past the maximum, so the value is held at 08/15/2010 and the test
                // completes without an exception.
                Assert.Equal(new DateTime(2010, 8, 15), dateEditor.Value);
                Assert.Equal(new DateTime(2010, 8, 15).ToString("MM/dd/yyyy hh:mm:ss tt"), dateEditor.Text);
            });
        }

        [Fact]
        public void NumericEditor_SpinsByTheChosenStep_AndWrapsPastItsMaximum()
        {
            Run(form =>
            {
                UltraNumericEditor editor = Field<UltraNumericEditor>(form, "ultraNumericEditor1");
                // A step of 2 from 4 gives 6, past the maximum of 5.
                Field<UltraComboEditor>(form, "cboIncrementUltraNumericEditor").Value = 2.0;
                editor.Value = 4.0;
                // With wrapping on, passing the maximum gives the minimum, -5.
                editor.UpButton();
                Assert.Equal(-5.0, editor.Value);
                // Unchecking the box turns wrapping off for this editor.
                Field<UltraCheckEditor>(form, "ckUltraNumericEditor").Checked = false;
                editor.Value = 4.0;
                editor.UpButton();
                // Without wrapping, 4 + 2 stops at the maximum, 5.
                Assert.Equal(5.0, editor.Value);
            });
        }
    }
}
