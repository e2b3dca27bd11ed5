using System;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinDock;
using Xunit;

namespace UltraDockingDemo.Tests
{
    // The close box of a floating pane's window closes the pane (the program runs on); Hide All hides a floating
    // pane's window too, and Show All shows it again, floating; with CloseTabGroup and PinTabGroup chosen, a pane's close and
    // pin buttons act on its whole tab group.
    public class FloatingPaneAndTabGroupTests : IDisposable
    {
        private readonly MainDialogTests dialog = new MainDialogTests();

        public void Dispose()
        {
            this.dialog.Dispose();
        }

        [Fact]
        public void FloatingWindowsCloseBox_ClosesThePane_AndShowAllShowsItFloatingAgain()
        {
            DockableControlPane pane = this.dialog.Pane("Task List");
            this.dialog.Manager.ToggleDockState(pane);
            Form window = this.dialog.Manager.GetFloatingForm(pane);

            window.Close();
            Application.DoEvents();
            Assert.True(pane.Closed && pane.IsFloating);
            Assert.False(window.IsDisposed || window.Visible);

            this.dialog.Field<MenuItem>("menuItemShowAll").PerformClick();
            Assert.True(window.Visible && pane.IsFloating && !pane.Closed);
        }

        [Fact]
        public void HideAll_HidesTheFloatingWindow_AndShowAllShowsIt()
        {
            DockableControlPane pane = this.dialog.Pane("Task List");
            this.dialog.Manager.ToggleDockState(pane);
            Form window = this.dialog.Manager.GetFloatingForm(pane);

            this.dialog.Field<MenuItem>("menuItemHideAll").PerformClick();
            Assert.False(window.Visible);

            this.dialog.Field<MenuItem>("menuItemShowAll").PerformClick();
            Assert.True(window.Visible && pane.IsFloating);
        }

        /// <summary>Presses the caption button (the close button is the rightmost, the pin button left of it).</summary>
        private void PressButton(string pane, int fromRight)
        {
            DockableWindow window = this.dialog.Pane(pane).DockableWindow;
            MainDialogTests.Raise(window, "OnMouseDown", new MouseEventArgs(MouseButtons.Left, 1, window.Width - 10 - 18 * fromRight, 10, 0));
        }

        [Fact]
        public void CloseTabGroupAndPinTabGroup_ActOnEveryPaneOfTheGroup()
        {
            this.dialog.Field<ComboBox>("comboBoxCloseButtonBehavior").SelectedItem = CloseButtonBehavior.CloseTabGroup;
            this.dialog.Field<ComboBox>("comboBoxPinBtnBehavior").SelectedItem = PinButtonBehavior.PinTabGroup;

            this.PressButton("Server Explorer", 0);
            Assert.True(new[] { "Server Explorer", "Windows Forms", "Components" }.All(p => this.dialog.Pane(p).Closed));

            this.PressButton("Class View", 1);
            Assert.False(this.dialog.Pane("Class View").Pinned || this.dialog.Pane("Solution Explorer").Pinned);
        }
    }
}
