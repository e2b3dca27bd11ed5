/*
 * Builds a fixed preview window entirely in the constructor: one group box holding a label, text
 * editor, combo, check box, option set and button at set pixel positions. No events are wired, so
 * the controls only display.
 */
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinEditors;

namespace StyleLibraryBrowser
{
    /// <summary>
    /// A window of common controls that shows the style library chosen in the control panel (the
    /// library is loaded for the whole application, so these controls take it on).
    /// </summary>
    public class PreviewForm : Form
    {
        public PreviewForm()
        {
            this.Text = "Style Preview";
            this.ClientSize = new Size(360, 250);
            // Manual is needed for the Location below to be used instead of a position Windows
            // picks.
            this.StartPosition = FormStartPosition.Manual;
            this.Location = new Point(40, 40);
            this.ShowInTaskbar = false;

            // Width 336 from x=12 ends at 348, leaving the same 12-pixel margin inside the
            // 360-wide client area; height 226 from y=12 ends at 238.
            UltraGroupBox group = new UltraGroupBox { Text = "Controls", Location = new Point(12, 12), Size = new Size(336, 226) };
            UltraLabel label = new UltraLabel { Text = "Name:", Location = new Point(16, 30), Size = new Size(80, 20) };
            UltraTextEditor text = new UltraTextEditor { Text = "Preview text", Location = new Point(100, 28), Size = new Size(216, 22) };
            UltraComboEditor combo = new UltraComboEditor { Location = new Point(100, 62), Size = new Size(216, 22) };
            combo.Items.Add("First item");
            combo.Items.Add("Second item");
            // This must follow the Add calls, because index 0 exists only once an item is in the
            // list.
            combo.SelectedIndex = 0;
            UltraCheckEditor check = new UltraCheckEditor { Text = "Check box", Checked = true, Location = new Point(100, 96), Size = new Size(216, 22) };
            UltraOptionSet options = new UltraOptionSet { Location = new Point(100, 126), Size = new Size(216, 44) };
            options.Items.Add(1, "Option one");
            options.Items.Add(2, "Option two");
            // CheckedIndex 0 checks "Option one"; the values 1 and 2 given with the items are
            // separate from this zero-based index.
            options.CheckedIndex = 0;
            UltraButton button = new UltraButton { Text = "Button", Location = new Point(100, 180), Size = new Size(100, 26) };
            // Because the children go into the group box, their Locations are measured from the
            // group box, not from the form.
            group.Controls.AddRange(new Control[] { label, text, combo, check, options, button });
            this.Controls.Add(group);
        }
    }
}
