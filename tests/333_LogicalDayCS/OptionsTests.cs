/*
 * Tests the logical-day options dialog without a user. CloseWhenShown hooks Application.Idle so
 * that, once a frmOptions is visible, a callback can read its state and then close it or run its
 * OK or Cancel handler. This lets Main and LaunchDialog, which block in their own message loop,
 * return control to the test. The other tests show the form modelessly and change its check boxes
 * and message box to see how OK's enabled state, the message box and the public properties follow.
 */
using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using LogicalDay_CS;
using Xunit;

namespace LogicalDayCS.Tests
{
    public class OptionsTests
    {
        static T Field<T>(object form, string name)
        {
            // Reads a private instance field of the object's runtime type and casts it to T.
            return (T)form.GetType().GetField(name, BindingFlags.NonPublic | BindingFlags.Instance).GetValue(form);
        }

        static void Click(object form, string handler)
        {
            // Invokes a private handler with the form as sender and empty args, in place of a
            // button click.
            form.GetType().GetMethod(handler, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(form, new object[] { form, EventArgs.Empty });
        }

        // Closes the first visible form of type T when the message loop is idle; returns it.
        static Func<T> CloseWhenShown<T>(Action<T> beforeClose) where T : Form
        {
            // If no matching form ever becomes visible, shown stays null, which the tests catch
            // with NotNull.
            T shown = null;
            EventHandler idle = null;
            idle = (s, e) =>
            {
                T form = Application.OpenForms.OfType<T>().FirstOrDefault();
                // The visibility check waits until the form is actually on screen before acting on
                // it.
                if (form != null && form.Visible)
                {
                    // The handler unhooks itself before the callback, so a later idle pass can't
                    // call it again while the form is closing.
                    Application.Idle -= idle;
                    shown = form;
                    beforeClose(form);
                }
            };
            Application.Idle += idle;
            return () => shown;
        }

        [Fact]
        public void Main_ShowsTheOptionsDialog_AndEndsWhenItCloses()
        {
            Func<frmOptions> shown = CloseWhenShown<frmOptions>(f => f.Close());
            // Program.Main is found by name in the dialog's assembly and run directly; it returns
            // only once the idle callback has closed the dialog.
            typeof(frmOptions).Assembly.GetType("LogicalDay_CS.Program").GetMethod("Main", BindingFlags.Static | BindingFlags.NonPublic).Invoke(null, null);
            Assert.NotNull(shown());
            // IsDisposed shows that closing the dialog Main showed went on to dispose it.
            Assert.True(shown().IsDisposed);
        }

        [Fact]
        public void LaunchDialog_StartsWithOkDisabled()
        {
            bool okEnabled = true;
            Func<frmOptions> shown = CloseWhenShown<frmOptions>(f => { okEnabled = Field<Button>(f, "cmdOk").Enabled; f.Close(); });
            // LaunchDialog blocks until the idle callback closes the form, and okEnabled is read
            // inside that callback while the form is still open.
            using (frmOptions options = new frmOptions())
                options.LaunchDialog(true, false, "Changed", true);
            Assert.NotNull(shown());
            Assert.False(okEnabled);
        }

        [Fact]
        public void CheckBoxes_EnableOk_AndTheMessageBoxFollowsDisplayMessage()
        {
            frmOptions options = new frmOptions();
            try
            {
                options.Show();
                Button ok = Field<Button>(options, "cmdOk");
                TextBox message = Field<TextBox>(options, "txtMessage");
                Assert.False(ok.Enabled);
                // Unchecking this box both enables OK and disables the message box.
                Field<CheckBox>(options, "chkDisplayMessage").Checked = false;
                Assert.True(ok.Enabled);
                Assert.False(message.Enabled);
                Assert.False(options.DisplayMessage);
                Field<CheckBox>(options, "chkDisplayMessage").Checked = true;
                Assert.True(message.Enabled);
                Field<CheckBox>(options, "chkPrompt").Checked = true;
                Assert.True(options.PromptSaveChanges);
                // The check box says "keep their times": checked means no adjusting.
                Field<CheckBox>(options, "chkAdjustAppointmentTimes").Checked = true;
                Assert.False(options.AdjustAppointmentTimes);
            }
            finally
            {
                options.Close();
            }
        }

        [Fact]
        public void TypingAMessage_EnablesOk_AndOnlyATypedMessageIsReturned()
        {
            frmOptions options = new frmOptions();
            try
            {
                options.Show();
                TextBox message = Field<TextBox>(options, "txtMessage");
                message.Text = "Set from code";
                Assert.True(Field<Button>(options, "cmdOk").Enabled);
                // Text set by code leaves Modified false, so Message still returns empty; setting
                // Modified by hand makes the same text count as typed.
                Assert.Equal(string.Empty, options.Message);
                message.Modified = true;
                Assert.Equal("Set from code", options.Message);
            }
            finally
            {
                options.Close();
            }
        }

        [Fact]
        public void LaunchDialog_ShowsTheSettings_AndOkReturnsOk()
        {
            frmOptions options = new frmOptions();
            try
            {
                bool adjust = true, display = true, prompt = false;
                // The callback records the values LaunchDialog loaded, then runs the OK handler so
                // the modal loop returns.
                CloseWhenShown<frmOptions>(f =>
                {
                    adjust = f.AdjustAppointmentTimes;
                    display = f.DisplayMessage;
                    prompt = f.PromptSaveChanges;
                    Click(f, "cmdOk_Click");
                });
                // The two false flags come back as false AdjustAppointmentTimes and
                // DisplayMessage, the true last flag as PromptSaveChanges, and the text ends up in
                // the message box.
                DialogResult result = options.LaunchDialog(false, false, "Outside the logical day", true);
                Assert.Equal(DialogResult.OK, result);
                Assert.False(adjust);
                Assert.False(display);
                Assert.True(prompt);
                Assert.Equal("Outside the logical day", Field<TextBox>(options, "txtMessage").Text);
            }
            finally
            {
                // The callback has already closed the dialog, so only Dispose is left to do.
                options.Dispose();
            }
        }

        [Fact]
        public void LaunchDialog_CancelReturnsCancel_AndAnEmptyMessageKeepsTheText()
        {
            frmOptions options = new frmOptions();
            try
            {
                // Text is set before LaunchDialog so the test can see that an empty message
                // argument doesn't overwrite it.
                Field<TextBox>(options, "txtMessage").Text = "Earlier";
                CloseWhenShown<frmOptions>(f => Click(f, "cmdCancel_Click"));
                // The true first flag still comes back as AdjustAppointmentTimes even though the
                // dialog was cancelled.
                Assert.Equal(DialogResult.Cancel, options.LaunchDialog(true, true, string.Empty, false));
                Assert.True(options.AdjustAppointmentTimes);
                Assert.Equal("Earlier", Field<TextBox>(options, "txtMessage").Text);
            }
            finally
            {
                options.Dispose();
            }
        }
    }
}
