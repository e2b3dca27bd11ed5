/*
 * Shows one sample as a category image followed by a two-line formatted label, and keeps itself
 * sized to exactly fit those two children. Assigning Value rebuilds the image and label markup.
 * Any bounds change is replaced by the preferred size, and the Resize handler then lays the
 * children out side by side, each vertically centred.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

using Infragistics.Win.FormattedLinkLabel;
using Infragistics.Win.UltraWinEditors;

using SamplesBrowser.FeatureSampleData;

namespace SamplesBrowser.Controls
{
	// The ToolboxItem attribute is necessary to suppress the designer from showing this control
	// in the Visual Studio toolbox. 
	[ToolboxItem(false)]
	public partial class WhatsNewItem : UserControl
	{
		private object value;
		/// <summary>
		/// Horizontal gap, in pixels, between the picture's right edge and the label.
		/// </summary>
		int padding = 10;

		public WhatsNewItem()
		{
			InitializeComponent();
		}

		public object Value {
			get { return value; }
			set { 
				this.value = value;
				UpdateUI(); 
			}
		}

		/// <summary>
		/// Anything other than a SampleInfo, including null, clears both the image and the label
		/// text.
		/// </summary>
		private void UpdateUI() {
			Image image = null;
			string itemText = null;
			SampleInfo sampleInfo = this.Value as SampleInfo;
			if (sampleInfo != null) {
				// The first control name listed for the sample picks the category image and forms
				// the second label line.
				string controlName = sampleInfo.Controls[0];
				image = Utilities.GetFeatureSampleControlCategoryImage(SampleData.Instance.GetControlInfo(controlName).Category);
				string displayText = sampleInfo.DisplayText;
				string styleStart = "<span style=\"font-family:Segoe UI;\">";
				const string styleEnd = "</span>";
				const string brTag = "<br/>";
				string sampleNameText = styleStart + "<span style=\"font-size:13.5pt;\">" + displayText + styleEnd + brTag;
				// The two closing tags end both this size span and the font-family span opened in
				// styleStart, so one Segoe UI span wraps both lines.
				string controlText = "<span style=\"font-size:10pt;\">" + controlName + styleEnd + styleEnd + brTag;
				itemText = sampleNameText + controlText;
			}
			this.ultraPictureBox1.Image = image;
			this.ultraFormattedLinkLabel1.Value = itemText;
		}

		public override Size GetPreferredSize(Size proposedSize)
		{
			// This will return a height that allows for the label with two lines of help text 
			// without clipping and a width that displays the longest sample text without truncation.
			int width = ultraPictureBox1.Width + padding + ultraFormattedLinkLabel1.Width;
			int picHeight = ultraPictureBox1.Height;
			int labelHeight = ultraFormattedLinkLabel1.Height;
			int height = Math.Max(picHeight, labelHeight);
			return new Size(width,height);
		}

		protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
		{
			// GetPreferredSize ignores its argument, so the requested width and height are always
			// replaced by the children's combined size.
			Size preferred = GetPreferredSize(Size.Empty);
			width = preferred.Width;
			height = preferred.Height;
			base.SetBoundsCore(x, y, width, height, specified);
		}

		private void WhatsNewItem_Resize(object sender, EventArgs e)
		{
			ultraPictureBox1.Left = 0;
			// Centring: with a height of 44 and a 14-pixel label, the label's top is (44 - 14) / 2
			// = 15.
			ultraPictureBox1.Top = (this.Height - ultraPictureBox1.Height) / 2;

			ultraFormattedLinkLabel1.Left = ultraPictureBox1.Right + padding;
			ultraFormattedLinkLabel1.Top = (this.Height - ultraFormattedLinkLabel1.Height) / 2;
			// The label gets all remaining width to the right of the gap.
			ultraFormattedLinkLabel1.Width = this.Width - ultraFormattedLinkLabel1.Left;
		}
	}
}
