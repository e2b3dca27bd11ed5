// Stand-in for the vendor control library (not its code): a picture box whose Image may be any object (an Image is shown).
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	public class UltraPictureBox : PictureBox
	{
		private object image;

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
	}
}
