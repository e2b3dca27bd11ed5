/*
 * Checks how the combo editor's list limit changes the events logged when the focus leaves it.
 * Each step clears the log through the form's button, sets the text, moves the focus away, pumps
 * messages and returns the logged lines. With the limit on, text not in the list logs
 * ItemNotInList with the rejected and last valid values, and the focus stays in the editor. Text
 * from the list, or any text once the limit is off, logs the usual Leave, Validating and Validated
 * sequence.
 */
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace LimitToList_CS.Tests
{
    public class Form1Tests
    {
        /// <summary>
        /// Searches the whole control tree by name; Single throws when no control or more than one
        /// control carries that name.
        /// </summary>
        private static T Find<T>(Form form, string name) where T : Control
        {
            return (T)form.Controls.Find(name, true).Single();
        }

        // Types the text into the combo editor and moves the focus to the button.
        private static string[] TypeAndLeave(Form1 form, string text)
        {
            UltraComboEditor combo = Find<UltraComboEditor>(form, "ultraComboEditor1");
            // Clearing first means the returned lines hold only this step's events, which is what
            // the exact-array assertions need.
            Find<Button>(form, "btnClearLog").PerformClick();
            combo.Focus();
            combo.Text = text;
            // Moving the focus to the button is what makes the editor raise its leave and
            // validation events; DoEvents then lets the handlers write to the log.
            Find<Button>(form, "btnClearLog").Focus();
            Application.DoEvents();
            return Find<ListBox>(form, "lstLog").Items.Cast<string>().ToArray();
        }

        [Fact]
        public void TextNotInTheList_RaisesItemNotInListInsteadOfValidating_OnlyWhileTheListLimitsTheValue()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                Assert.Equal("n", Find<UltraComboEditor>(form, "ultraComboEditor1").Value);

                Assert.Equal(new[] { "Leave", "ItemNotInList\tInvalidText = Up  LastValidValue = n" }, TypeAndLeave(form, "Up"));
                // East is an item in the list, so the same sequence that rejected Up now reaches
                // validation.
                Assert.Equal(new[] { "Leave", "Validating", "Validated" }, TypeAndLeave(form, "East"));

                // Unchecking turns the limit off, so the same Up text is now validated instead of
                // raising ItemNotInList.
                Find<CheckBox>(form, "chkUseLimitToList").Checked = false;
                Assert.Equal(new[] { "Leave", "Validating", "Validated" }, TypeAndLeave(form, "Up"));
            }
            finally
            {
                form.Close();
            }
        }

        [Fact]
        public void TextNotInTheList_KeepsTheFocusOnTheText()
        {
            Form1 form = new Form1();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraComboEditor combo = Find<UltraComboEditor>(form, "ultraComboEditor1");
                TypeAndLeave(form, "xyz");
                Assert.True(combo.ContainsFocus);
                Assert.Equal("xyz", combo.Text);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
