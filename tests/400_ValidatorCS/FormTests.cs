/*
 * Drives the validator demo form through its private fields, with xUnit parallelism turned off for
 * the whole assembly. Run shows the form, collects each ValidationError the validator raises into
 * a list, passes both to the test, and closes the form afterwards. The tests change controls by
 * ticking options or assigning values, then read back the validator's trigger, settings, error
 * appearance and recorded errors. The tests that move the date bounds rely on the form's own
 * handlers to rebuild the date's range condition.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;
using Infragistics.Win.UltraWinSchedule;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Validator_CS.Tests
{
    public class FormTests
    {
        /// <summary>
        /// If the name does not match, GetField returns null and the call throws
        /// NullReferenceException.
        /// </summary>
        private static T Field<T>(Form form, string name)
        {
            return (T)form.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
        }

        private static void Run(Action<frmUltraWinValidator, UltraValidator, List<ValidationErrorEventArgs>> test)
        {
            frmUltraWinValidator form = new frmUltraWinValidator();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraValidator validator = Field<UltraValidator>(form, "ultraValidator1");
                List<ValidationErrorEventArgs> errors = new List<ValidationErrorEventArgs>();
                // The handler is attached after Show and DoEvents, so errors raised while the form
                // loads are not collected, and Assert.Empty here covers only what follows loading.
                validator.ValidationError += (s, e) => errors.Add(e);
                test(form, validator, errors);
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void Load_GivesTheDateARangeBetweenTheBounds()
        {
            Run((form, validator, errors) =>
            {
                RangeCondition range = (RangeCondition)validator.GetValidationSettings(Field<UltraCalendarCombo>(form, "uccDate")).Condition;
                // The bounds are 1 and 30 April 2008, the same ends the later tests build their
                // expected message and bounds from.
                Assert.Equal(new DateTime(2008, 4, 1), range.MinimumValue);
                Assert.Equal(new DateTime(2008, 4, 30), range.MaximumValue);
                Assert.Empty(errors);
            });
        }

        [Fact]
        public void ProgrammaticTrigger_EnablesValidateButton_AndValidateReportsEmptyRequiredBoxes()
        {
            Run((form, validator, errors) =>
            {
                // Choosing the programmatic option switches the validator's trigger and enables
                // Validate, and choosing the default option again disables it.
                Field<RadioButton>(form, "optValidationTriggerProgrammatic").Checked = true;
                Assert.Equal(ValidationTrigger.Programmatic, validator.ValidationTrigger);
                UltraButton button = Field<UltraButton>(form, "btnValidate");
                Assert.True(button.Enabled);
                // Two required boxes are filled, so Validate must report the two that are left
                // empty, while the date inside its range raises nothing.
                Field<TextBox>(form, "textBox1").Text = "filled";
                Field<TextBox>(form, "txtNotificationMessageBox").Text = "filled";
                button.PerformClick();
                List<string> failed = errors.Select(e => e.Control.Name).ToList();
                Assert.Contains("ultraTextEditor1", failed);
                Assert.Contains("txtNotificationBalloonTip", failed);
                Assert.DoesNotContain("textBox1", failed);
                Assert.DoesNotContain("uccDate", failed);
                Field<RadioButton>(form, "optValidationTriggerDefault").Checked = true;
                Assert.False(button.Enabled);
            });
        }

        [Fact]
        public void ErrorAppearanceCheck_SetsRedAndResetClearsIt()
        {
            Run((form, validator, errors) =>
            {
                UltraCheckEditor check = Field<UltraCheckEditor>(form, "chkErrorAppearance");
                // Ticking the box sets a red background with white text, and unticking it leaves
                // both colours empty rather than setting other colours.
                check.Checked = true;
                Assert.Equal(Color.Red, validator.ErrorAppearance.BackColor);
                Assert.Equal(Color.White, validator.ErrorAppearance.ForeColor);
                check.Checked = false;
                Assert.True(validator.ErrorAppearance.BackColor.IsEmpty);
                Assert.True(validator.ErrorAppearance.ForeColor.IsEmpty);
            });
        }

        [Fact]
        public void MovingTheMinimumPastTheDate_ReportsTheDateMessage()
        {
            Run((form, validator, errors) =>
            {
                // Raising the minimum to 20 April must by itself raise one error, for uccDate,
                // whose text shows the new minimum and the unchanged 30 April maximum in short
                // date form.
                DateTime minDate = new DateTime(2008, 4, 20);
                Field<UltraCalendarCombo>(form, "uccMinDate").Value = minDate;
                ValidationErrorEventArgs dateError = errors.Single();
                Assert.Equal("uccDate", dateError.Control.Name);
                Assert.Equal(string.Format("Date must be between '{0}' and '{1}'", minDate.ToShortDateString(), new DateTime(2008, 4, 30).ToShortDateString()),
                             dateError.NotificationSettings.Text);
            });
        }

        [Fact]
        public void CrossedBounds_RemoveTheDateCheck_UntilTheyAreValidAgain()
        {
            Run((form, validator, errors) =>
            {
                UltraCalendarCombo uccDate = Field<UltraCalendarCombo>(form, "uccDate");
                // A 10 May minimum is past the 30 April maximum, so the bounds cross and the
                // date's condition is removed without an error. A 20 May maximum makes the bounds
                // valid again, brings back the check with the Invalid Date caption, and the date
                // then fails it once.
                Field<UltraCalendarCombo>(form, "uccMinDate").Value = new DateTime(2008, 5, 10);
                Assert.Null(validator.GetValidationSettings(uccDate).Condition);
                Assert.Empty(errors);
                Field<UltraCalendarCombo>(form, "uccMaxDate").Value = new DateTime(2008, 5, 20);
                Assert.Equal("Invalid Date", validator.GetValidationSettings(uccDate).NotificationSettings.Caption);
                Assert.Equal("uccDate", errors.Single().Control.Name);
            });
        }
    }
}
