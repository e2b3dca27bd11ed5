// UltraListViewSelectedImageDrawFilter is set by frmMain.InitializeUI but is in none of this part's files; written in
// C# as the VB twin of this sample (295_InfragisticsWinUltraWinListViewS) has it: a selected item's image is drawn
// tinted to make up for the selection colour.
using System;
using System.Drawing;
using System.Drawing.Imaging;
using System.Runtime.InteropServices;
using Infragistics.Win;
using Infragistics.Win.UltraWinListView;

namespace Infragistics.Win.UltraWinListView.Samples
{
	/// <summary>
	/// Tints only the images of selected items: GetPhasesToFilter picks out those image elements,
	/// and DrawElement then draws a tinted copy in their place.
	/// </summary>
	public class UltraListViewSelectedImageDrawFilter : IUIElementDrawFilter
	{
		// One factor per theme, in the order NormalColor, HomeStead, Metallic, then any other theme.
		private static readonly double[] RED_TINT_FACTOR = new double[] { 0.59F, 0.78F, 0.85F, 0.52F };
		/// <summary>
		/// The three factor arrays are parallel and are all indexed by ThemeIndex, so each needs
		/// exactly four entries.
		/// </summary>
		private static readonly double[] GREEN_TINT_FACTOR = new double[] { 0.7F, 0.82F, 0.85F, 0.57F };
		private static readonly double[] BLUE_TINT_FACTOR = new double[] { 0.88F, 0.72F, 0.87F, 0.71F };

		public static double RedTintFactor
		{
			get { return RED_TINT_FACTOR[ThemeIndex]; }
		}

		public static double GreenTintFactor
		{
			get { return GREEN_TINT_FACTOR[ThemeIndex]; }
		}

		public static double BlueTintFactor
		{
			get { return BLUE_TINT_FACTOR[ThemeIndex]; }
		}

		private static int ThemeIndex
		{
			get
			{
				// A switch on a string matches case-sensitively, and a null or unknown theme name
				// falls through to index 3.
				switch (Infragistics.Win.XPThemes.CurrentThemeName)
				{
					case "NormalColor": return 0;
					case "HomeStead": return 1;
					case "Metallic": return 2;
					default: return 3;
				}
			}
		}

		/// <summary>Multiplies each pixel's red, green and blue by the factors (at most 255).</summary>
		public static void TintBitmap(ref Bitmap bitmap, double redFactor, double greenFactor, double blueFactor)
		{
			if (bitmap == null)
				return;

			int height = bitmap.Height;
			int width = bitmap.Width;
			BitmapData bitmapData = null;
			try
			{
				bitmapData = bitmap.LockBits(new Rectangle(0, 0, width, height), ImageLockMode.ReadWrite, bitmap.PixelFormat);
				int bytesLength = bitmapData.Stride;
				// The pixel size is taken as stride divided by width; for example, a 16-pixel-wide
				// 32bpp row with a 64-byte stride gives 4 bytes per pixel.
				int bytesPerPixel = bytesLength / bitmap.Width;
				byte[] bytes = new byte[bytesLength * height];
				IntPtr scan0 = bitmapData.Scan0;
				Marshal.Copy(scan0, bytes, 0, bytes.Length);

				for (int i = 0; i < height; i++)
				{
					// Each row starts at its own stride offset, so any row padding is never read
					// as a pixel.
					int pos = i * bytesLength;
					for (int j = 0; j < width; j++)
					{
						// The bytes are read as blue, green and red at pos, pos+1 and pos+2; any
						// fourth byte, such as alpha, is left as it is.
						Color c = Color.FromArgb(bytes[pos + 2], bytes[pos + 1], bytes[pos]);
						// The cast truncates: red 150 with the factor 0.85F gives about 127.5,
						// which is stored as 127. Math.Min only matters for factors above 1.
						bytes[pos + 2] = (byte)Math.Min(c.R * redFactor, 255);
						bytes[pos + 1] = (byte)Math.Min(c.G * greenFactor, 255);
						bytes[pos] = (byte)Math.Min(c.B * blueFactor, 255);
						pos += bytesPerPixel;
					}
				}

				Marshal.Copy(bytes, 0, scan0, bytes.Length);
			}
			finally
			{
				// bitmapData stays null if LockBits threw, so only bits that were actually locked
				// get unlocked.
				if (bitmapData != null)
					bitmap.UnlockBits(bitmapData);
			}
		}

		public DrawPhase GetPhasesToFilter(ref UIElementDrawParams drawParams)
		{
			UltraListViewImageUIElement imageUIElement = drawParams.Element as UltraListViewImageUIElement;
			if (imageUIElement == null)
				return DrawPhase.None;

			UltraListViewItemUIElement itemUIElement = imageUIElement.GetAncestor(typeof(UltraListViewItemUIElement)) as UltraListViewItemUIElement;
			UltraListViewItem item = itemUIElement == null ? null : itemUIElement.Item;
			// Only the image phase of a selected item is filtered; every other element draws
			// normally.
			return item != null && item.IsSelected ? DrawPhase.BeforeDrawImage : DrawPhase.None;
		}

		public bool DrawElement(DrawPhase drawPhase, ref UIElementDrawParams drawParams)
		{
			UltraListViewImageUIElement element = drawParams.Element as UltraListViewImageUIElement;
			if (element == null)
				return false;

			// A clone is tinted so that the item's own image keeps its colours for when it is no
			// longer selected.
			Bitmap image = (Bitmap)((Bitmap)((ImageUIElement)element).Image).Clone();
			TintBitmap(ref image, RedTintFactor, GreenTintFactor, BlueTintFactor);
			drawParams.Graphics.DrawImage(image, element.Rect);
			image.Dispose();
			// Returning true tells the element that the image phase is handled, so the default
			// image is not also drawn.
			return true;
		}
	}
}
