using System;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using DrawFiltersAndCreationFilters_CSharp;
using Infragistics.Win;
using Infragistics.Win.UltraWinExplorerBar;
using Xunit;

namespace Infragistics031.Tests
{
    /// <summary>
    /// With the creation filter off, the navigation pane's quick customize button stands in the
    /// overflow area below the group headers, not over the last group's header: a click on it selects no group.
    /// </summary>
    public class QuickCustomizeButtonTests : IDisposable
    {
        private readonly frmFilters form = new frmFilters();

        public QuickCustomizeButtonTests()
        {
            this.form.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            foreach (Form open in Application.OpenForms.Cast<Form>().ToArray())
                open.Close();
        }

        [Fact]
        public void QuickCustomizeButton_StandsBelowTheHeaders()
        {
            ((CheckBox)this.form.Controls.Find("chkBasicCreationFilterUseFilter", true).Single()).Checked = false;
            Application.DoEvents();
            UltraExplorerBar pane = (UltraExplorerBar)this.form.Controls.Find("expBarBasicCreationFilter", true).Single();
            UltraExplorerBarGroup selected = pane.SelectedGroup;
            Rectangle button = pane.UIElement.GetDescendant(typeof(NavigationOverflowQuickCustomizeButtonUIElement)).Rect;

            typeof(Control).GetMethod("OnMouseDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(pane, new object[] { new MouseEventArgs(MouseButtons.Left, 1, button.X + button.Width / 2, button.Y + button.Height / 2, 0) });
            Assert.Same(selected, pane.SelectedGroup);
        }
    }
}
