using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinEditors;

namespace ChartSamplesExplorerCS.Gallery
{
	// What the gallery forms share when a caption's hover font changes and when they free their pictures.
	internal static class GalleryControls
	{
		// Gives the label a new font of the style. The old font is disposed, unless the label showed
		// its parent's font, which is not the label's to dispose.
		internal static void SetLabelFont(Label label, FontStyle style)
		{
			Font oldFont = label.Font;
			label.Font = new Font(oldFont.FontFamily, oldFont.Size, style);
			if (label.Parent == null || !ReferenceEquals(oldFont, label.Parent.Font))
				oldFont.Dispose();
		}

		// The pictures were loaded from files by the form, so they are the form's to dispose.
		internal static void DisposeImages(params UltraPictureBox[] boxes)
		{
			foreach (UltraPictureBox box in boxes)
			{
				Image image = box.Image as Image;
				box.Image = null;
				if (image != null)
					image.Dispose();
			}
		}
	}
}
