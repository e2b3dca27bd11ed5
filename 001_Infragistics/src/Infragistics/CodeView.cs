/*
 * Shows text in a read-only rich text box, counts its lines into a label, and copies the text to
 * the clipboard on button click. The line count is taken once, in the Load handler, so the text
 * must be set before the form is shown or the count will be stale.
 */
using Infragistics.Win;
using Infragistics.Win.Misc;
using System;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics
{
    public partial class CodeView : Form
    {

        #region Constructors
        public CodeView()
        {
            InitializeComponent();
        }
        #endregion // Constructors

        #region Event Handlers
        /// <summary>
        /// Each label's app styling is turned off before its background is set to the same grey as
        /// the bottom panel.
        /// </summary>
        private void CodeView_Load(object sender, EventArgs e)
        {
            this.lblCodeCount.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.lblLinesOfCode.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);
            this.btnCopyClipboard.Font = new System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 10.0F);

            this.BottomPanel.UseAppStyling = false;
            this.BottomPanel.Appearance.BackColor = System.Drawing.Color.FromArgb(212, 212, 212);
            this.lblCodeCount.UseAppStyling = false;
            this.lblCodeCount.Appearance.BackColor = System.Drawing.Color.FromArgb(212, 212, 212);
            this.lblLinesOfCode.UseAppStyling = false;
            this.lblLinesOfCode.Appearance.BackColor = System.Drawing.Color.FromArgb(212, 212, 212);

            this.CalculateLinesOfCode();
        }
        private void btnCopyClipboard_Click(object sender, EventArgs e)
        {
            // Clipboard.SetText throws on null or empty text, so that case just returns.
            if (string.IsNullOrEmpty(this.richTextBox1.Text))
            {
                return;
            }

            Clipboard.SetText(this.richTextBox1.Text);
        }
        #endregion

        #region Methods
        private void CalculateLinesOfCode()
        {
            // Each line break starts a new entry, so "a\nb" counts 2 and empty text counts 0.
            var count = this.richTextBox1.Lines.Count();
            this.lblCodeCount.Text = count.ToString(System.Globalization.CultureInfo.InvariantCulture);
        }
        #endregion
    }
}
