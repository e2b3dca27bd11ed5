using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace SpinIncrement_CS.Tests
{
    /// <summary>A press on an editor's spin buttons steps it and leaves the keyboard in that editor, so Up and Down go on spinning it.</summary>
    public class SpinButtonFocusTests
    {
        private static void Press(Control target, int msg)
        {
            // A left-button message at the upper arrow, as the window gets it from a click.
            Message m = Message.Create(target.Handle, msg, (IntPtr)(msg == 0x201 ? 1 : 0), (IntPtr)((3 << 16) | 5));
            typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(target, new object[] { m });
        }

        [Fact]
        public void DateEditor_SpinButtonPressed_KeepsTheKeyboardAndTakesUp()
        {
            frmSpinIncrement form = new frmSpinIncrement();
            try
            {
                form.Show();
                Application.DoEvents();
                UltraDateTimeEditor editor = (UltraDateTimeEditor)typeof(frmSpinIncrement).GetField("ultraDateTimeEditor1", BindingFlags.Instance | BindingFlags.NonPublic).GetValue(form);
                Control strip = null;
                foreach (Control child in editor.Controls)
                    strip = child.GetType().Name == "SpinButtonsStrip" ? child : strip;
                editor.Value = new DateTime(2000, 1, 1);
                form.ActiveControl = editor;
                Press(strip, 0x201);
                Press(strip, 0x202);
                Application.DoEvents();
                Assert.Equal(new DateTime(2000, 1, 2), editor.Value);
                Assert.Same(editor, form.ActiveControl);
                Assert.False(strip.Focused);
            }
            finally
            {
                form.Close();
            }
        }
    }
}
