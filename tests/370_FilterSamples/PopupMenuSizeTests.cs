/*
 * Selects the Popup Menus creation page and opens two menus on it: the File drop-down from the
 * sample's tool strips, and the panel's context menu. After each one it checks that the first list
 * entry is a rectangle at the origin with that menu's drawn size, in Rectangle.ToString form. The
 * form is shown inside the test rather than in the constructor. Dispose stops the cue timer and
 * closes the cue forms and the form, so no cue reaches the next test.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Infragistics.Samples.Utilities;
using Infragistics.Win.UltraWinTabControl;
using Xunit;

namespace FilterSamples.Tests
{
    /// <summary>The Popup Menus filter lists each popup menu's client area at the size the menu is drawn.</summary>
    public class PopupMenuSizeTests : IDisposable
    {
        private const BindingFlags Instance = BindingFlags.Instance | BindingFlags.NonPublic | BindingFlags.Public;
        private readonly FormToolBarFilterSamples form = new FormToolBarFilterSamples();

        public void Dispose()
        {
            // The form's pending cue would tick on into the next test.
            Part<Timer>(form, "timer")?.Stop();
            // The cue forms are copied to a list, because closing them changes
            // Application.OpenForms.
            foreach (VisualCueForm cue in Application.OpenForms.OfType<VisualCueForm>().ToList())
                cue.Close();
            form.Close();
        }

        private static T Part<T>(object owner, string name)
        {
            return (T)owner.GetType().GetField(name, Instance).GetValue(owner);
        }

        /// <summary>
        /// Walks depth first and yields each control before its own children, so every nested
        /// ToolStrip is reached.
        /// </summary>
        private static IEnumerable<Control> All(Control parent)
        {
            foreach (Control child in parent.Controls)
            {
                yield return child;
                foreach (Control inner in All(child))
                    yield return inner;
            }
        }

        [Fact]
        public void PopupMenusList_GivesEachMenusDrawnSize()
        {
            form.Show();
            Application.DoEvents();
            Part<UltraTabControl>(form, "tabControlMain").Tabs["creationFilters"].Selected = true;
            Part<UltraTabControl>(form, "tabControlCreation").Tabs["creationPopupMenu"].Selected = true;
            Application.DoEvents();
            UCToolbarsManagerSample sample = form.UserControlToolBarManagerCreation;

            // The File menu of the main menu bar.
            ToolStripDropDownItem file = All(sample).OfType<ToolStrip>().SelectMany(s => s.Items.OfType<ToolStripDropDownItem>()).First(i => i.Text == "File");
            file.ShowDropDown();
            Application.DoEvents();
            // Items[0] is checked after each menu, so this relies on the newest menu's entry being
            // at index 0.
            Assert.Equal(new Rectangle(Point.Empty, file.DropDown.Size).ToString(), sample.ListBoxDisplay.Items[0]);
            // The File drop-down is hidden before the context menu opens, so only one menu is
            // shown at a time.
            file.HideDropDown();

            // The Edit menu dropped down by a right click on the panel.
            Panel panel = Part<Panel>(sample, "popupMenuPanel");
            panel.ContextMenuStrip.Show(panel, new Point(5, 5));
            Application.DoEvents();
            Assert.Equal(new Rectangle(Point.Empty, panel.ContextMenuStrip.Size).ToString(), sample.ListBoxDisplay.Items[0]);
            panel.ContextMenuStrip.Close();
        }
    }
}
