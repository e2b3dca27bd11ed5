// MyCustomTooltip (the control the map's series show as their tooltip: SetText, SetControlSize) is in none of this
// part's files: written for the form's calls.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Samples
{
    internal class MyCustomTooltip : UserControl
    {
        private readonly Label label = new Label { AutoSize = true, Location = new System.Drawing.Point(6, 6) };

        public MyCustomTooltip()
        {
            this.BackColor = Color.White;
            this.BorderStyle = BorderStyle.FixedSingle;
            this.Controls.Add(this.label);
        }

        /// <summary>The text shown.</summary>
        public string TooltipText
        {
            get { return this.label.Text; }
        }

        public void SetText(string text)
        {
            this.label.Text = text;
        }

        /// <summary>Sizes the tooltip to its text with a margin.</summary>
        public void SetControlSize()
        {
            Size text = TextRenderer.MeasureText(this.label.Text ?? string.Empty, this.label.Font);
            this.Size = new Size(text.Width + 14, text.Height + 14);
        }
    }
}
