/*
 * Checks that a spin after typing starts from what was typed: in the numeric editor a 3 typed over
 * the whole text spins up to 4, while in the currency editor a 9 typed over -3 is past the maximum
 * and is refused, so the spin goes from -3 to -2. Run shows the form, pumps messages, runs the
 * body and closes the form in a finally block.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace SpinIncrement_CS.Tests
{
    /// <summary>A spin first takes the typed value as leaving the editor does, then steps from it.</summary>
    public class SpinTypedValueTests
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
        public void NumericEditor_ThreeTypedOverTheValue_SpinsUpToFour()
        {
            Run(form =>
            {
                UltraNumericEditor editor = Field<UltraNumericEditor>(form, "ultraNumericEditor1");
                editor.Focus();
                TextBox box = null;
                foreach (Control child in editor.Controls)
                    box = child as TextBox ?? box;
                // Selecting everything lets the typed 3 replace the whole value.
                box.SelectAll();
                // The typed 3 goes through the editor's own key handling for its MaskInput.
                typeof(UpDownBase).GetMethod("OnTextBoxKeyPress", BindingFlags.Instance | BindingFlags.NonPublic)
                    .Invoke(editor, new object[] { box, new KeyPressEventArgs('3') });
                // 3 plus the starting step of 1 gives 4.
                editor.UpButton();
                Assert.Equal(4.0, editor.Value);
                // The text uses two decimals in the current culture.
                Assert.Equal(4.0.ToString("0.00"), editor.Text);
            });
        }

        [Fact]
        public void CurrencyEditor_AmountTypedPastItsMaximum_IsRefusedAndTheValueSpinsUp()
        {
            Run(form =>
            {
                UltraCurrencyEditor editor = Field<UltraCurrencyEditor>(form, "ultraCurrencyEditor1");
                // Starts at -3 so the spin result shows which value it started from.
                editor.Value = -3M;
                editor.Focus();
                editor.SelectAll();
                MethodInfo keyPress = typeof(Control).GetMethod("OnKeyPress", BindingFlags.Instance | BindingFlags.NonPublic);
                KeyPressEventArgs nine = new KeyPressEventArgs('9');
                keyPress.Invoke(editor, new object[] { nine });
                // OnKeyPress leaves the 9 unhandled; the next line places it in the selection
                // directly.
                Assert.False(nine.Handled);
                editor.SelectedText = "9";
                // The Up key spins; 9 is past the maximum of 5, so the spin starts from -3 and -3
                // + 1 gives -2.
                typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic)
                    .Invoke(editor, new object[] { new KeyEventArgs(Keys.Up) });
                Assert.Equal(-2M, editor.Value);
                // "c" formats as currency in the current culture.
                Assert.Equal((-2M).ToString("c"), editor.Text);
            });
        }
    }
}
