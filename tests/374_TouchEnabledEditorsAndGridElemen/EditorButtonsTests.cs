/*
 * Checks how the touch form's editor buttons behave under real window messages: a press on a text
 * editor's left button leaves keyboard focus in the editor, and spin buttons follow the Add Spin
 * Buttons box. The constructor shows a fresh form for each test and Dispose closes it. Find looks
 * up a control by name at any depth of the form. Send builds a Windows message for a control and
 * passes it to that control's WndProc through reflection.
 */
using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;
using Xunit;

namespace TouchEnabledEditorsAndGridElements.CS.Tests
{
    public class EditorButtonsTests : IDisposable
    {
        private readonly TouchForm form = new TouchForm();

        public EditorButtonsTests()
        {
            this.form.Show();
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

        private static void Send(Control control, int msg)
        {
            // 0x201 and 0x202 are WM_LBUTTONDOWN and WM_LBUTTONUP, and wParam 1 marks the left
            // button as down for the press. lParam packs y into the high word and x into the low
            // word, here the point (5, 5) in the control's client area.
            Message m = Message.Create(control.Handle, msg, new IntPtr(msg == 0x201 ? 1 : 0), new IntPtr(5 << 16 | 5));
            typeof(Control).GetMethod("WndProc", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { m });
        }

        // A press on the text editor's left button acts and leaves the keyboard in the editor.
        [Fact]
        public void PressingAnEditorButtonLeavesTheFocusInItsEditor()
        {
            UltraCheckEditor add = this.Find<UltraCheckEditor>("ultraCheckEditor_AddButtonRightLeft");
            // One flip from the form's starting state adds the left and right buttons.
            add.Checked = !add.Checked;
            UltraTextEditor text = this.Find<UltraTextEditor>("ultraTextEditor");
            // The leftmost Button child of the text editor is taken as its left button.
            Button left = text.Controls.OfType<Button>().OrderBy(b => b.Left).First();
            int clicks = 0;
            left.Click += (sender, e) => clicks++;
            text.Focus();
            Send(left, 0x201);
            Send(left, 0x202);
            Assert.Equal(1, clicks);
            // The click counts exactly once, and focus stays in the text editor rather than moving
            // to the button.
            Assert.False(left.Focused);
            Assert.True(text.Focused);
        }

        // Add Spin Buttons ticked shows the spins Always, unticked OnMouseEnter: only while the pointer is over the editor.
        [Fact]
        public void UntickedSpinButtonsShowOnlyUnderThePointer()
        {
            UltraCheckEditor spins = this.Find<UltraCheckEditor>("ultraCheckEditor_AddSpinButton");
            UltraCurrencyEditor currency = this.Find<UltraCurrencyEditor>("ultraCurrencyEditor");
            UltraNumericEditor numeric = this.Find<UltraNumericEditor>("ultraNumericEditor");
            Func<bool> currencySpins = () => currency.Controls.Cast<Control>().Any(c => c.GetType().Name == "SpinButtonsStrip");
            // The currency editor's spins are detected by a child control's type name, and the
            // numeric editor's spins by any visible child that is not its text box.
            Func<bool> numericSpins = () => numeric.Controls.Cast<Control>().Any(c => !(c is TextBoxBase) && c.Visible);
            // The pointer is parked in the screen's bottom-right corner, away from both editors,
            // so the OnMouseEnter style shows no spins.
            Cursor.Position = new Point(Screen.PrimaryScreen.Bounds.Right - 1, Screen.PrimaryScreen.Bounds.Bottom - 1);
            spins.Checked = !spins.Checked;
            Assert.True(currencySpins() && numericSpins());
            spins.Checked = !spins.Checked;
            Assert.False(currencySpins() || numericSpins());
        }
    }
}
