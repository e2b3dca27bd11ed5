// Stand-in for the vendor control library (not its code): the grid's layout appearance's alpha level and animated background picture.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			AnimatedImageManager.ImageFrameChanged += this.OnImageFrameChanged;
		}

		protected override void OnHandleDestroyed(EventArgs e)
		{
			AnimatedImageManager.ImageFrameChanged -= this.OnImageFrameChanged;
			base.OnHandleDestroyed(e);
		}

		/// <summary>A new frame of the background picture is drawn.</summary>
		private void OnImageFrameChanged(object sender, AnimatedImageManager.ImageFrameChangedEventArgs e)
		{
			if (e.Image == this.displayLayout.Appearance.ImageBackground)
				this.Invalidate();
		}

		/// <summary>Paints the grid (PaintFaded), and the bar of a column being sized, on one layout of the lines, as a press does, unless the paint asks for another redraw.</summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			bool held = this.holdsLines;
			this.holdsLines = true;
			try
			{
				this.PaintFaded(e);
				this.DrawSizingBar(e.Graphics);
			}
			finally
			{
				this.holdsLines = held;
				if (!held)
					this.heldLines = null;
			}
		}

		/// <summary>
		/// An alpha level between 1 and 254 on the layout's appearance draws the rows that much opaque over the background
		/// picture (1: the picture alone shows, 255 or unset: the rows as they are), unless the appearance's foreground alpha
		/// is Opaque (the level then fades none of the rows' text).
		/// </summary>
		private void PaintFaded(PaintEventArgs e)
		{
			short alpha = this.displayLayout.Appearance.AlphaLevel;
			if (alpha <= 0 || alpha >= 255 || this.displayLayout.Appearance.ForegroundAlpha == Alpha.Opaque || this.ClientSize.Width <= 0 || this.ClientSize.Height <= 0)
			{
				this.PaintGrid(e);
				return;
			}
			using (Bitmap content = new Bitmap(this.ClientSize.Width, this.ClientSize.Height))
			{
				using (Graphics graphics = Graphics.FromImage(content))
					this.PaintGrid(new PaintEventArgs(graphics, e.ClipRectangle));
				this.DrawImageBackground(e.Graphics);
				using (ImageAttributes attributes = new ImageAttributes())
				{
					attributes.SetColorMatrix(new ColorMatrix { Matrix33 = alpha / 255f });
					e.Graphics.DrawImage(content, this.ClientRectangle, 0, 0, content.Width, content.Height, GraphicsUnit.Pixel, attributes);
				}
			}
		}
	}
}
