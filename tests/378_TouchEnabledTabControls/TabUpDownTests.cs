using System;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

namespace TouchEnabledTabControls.Tests
{
    /// <summary>
    /// The vertical "Tab Control / Tab Strip" selector takes Up and Down as its own keys (the focus stays
    /// on it) and moves between its tabs with them, showing the control of the tab it selects.
    /// </summary>
    public class TabUpDownTests : IDisposable
    {
        private readonly TouchEnabledTabControls form = new TouchEnabledTabControls();

        public TabUpDownTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            this.form.Close();
        }

        private T Member<T>(string name)
        {
            return (T)typeof(TouchEnabledTabControls).GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(this.form);
        }

        private static void Press(Control control, Keys keyData)
        {
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(control, new object[] { new KeyEventArgs(keyData) });
        }

        [Fact]
        public void UpAndDown_MoveBetweenTheSelectorsTabs()
        {
            UltraTabStripControl selector = this.Member<UltraTabStripControl>("TabOptions");
            selector.Focus();
            Assert.True((bool)typeof(Control).GetMethod("IsInputKey", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(selector, new object[] { Keys.Down }));

            Press(selector, Keys.Down);
            Assert.Equal("TabStrip", selector.SelectedTab.Key);
            Assert.True(this.Member<UltraTabStripControl>("ultraTabStripControl1").Visible);
            Assert.False(this.Member<UltraTabControl>("ultraTabControl1").Visible);

            Press(selector, Keys.Up);
            Assert.Equal("Tab", selector.SelectedTab.Key);
            Assert.True(this.Member<UltraTabControl>("ultraTabControl1").Visible);
        }
    }
}
