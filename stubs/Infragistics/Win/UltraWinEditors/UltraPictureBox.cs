// Stand-in for the vendor control library (not its code): a picture box whose Image may be any object (an Image is shown).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraPictureBox : PictureBox
	{
		private object image;
		public bool MaintainAspectRatio { get; set; }
		/// <summary>The space between the border and the image (kept as set).</summary>
		public new Size Padding { get; set; }

		public new object Image
		{
			get { return this.image; }
			set
			{
				this.image = value;
				base.Image = value as Image;
			}
		}

		public Color BorderShadowColor { get; set; }
		/// <summary>The name of the style set of the loaded style library the picture box takes its look from.</summary>
		public string StyleSetName { get; set; }
		public bool UseAppStyling { get; set; } = true;

		private Appearance appearance;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public new UIElementBorderStyle BorderStyle { get; set; }
		private ScaleImage scaleImage;

		/// <summary>Shown through the picture box's size mode: scaled to fit unless Never.</summary>
		public ScaleImage ScaleImage
		{
			get { return this.scaleImage; }
			set
			{
				this.scaleImage = value;
				this.SizeMode = value == ScaleImage.Never ? PictureBoxSizeMode.Normal : PictureBoxSizeMode.Zoom;
			}
		}
	}
}
