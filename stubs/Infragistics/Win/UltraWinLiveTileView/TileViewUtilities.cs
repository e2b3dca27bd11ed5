// Stand-in for the vendor control library (not its code): helpers of the tile view (tile size arithmetic, checks).
using System;
using System.Drawing;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView
{
	internal static class TileViewUtilities
	{
		internal static ResolutionScale CurrentResolutionScale
		{
			get { return ResolutionScale.Scale100Percent; }
		}

		internal static void VerifyPropChange(object owner, Enum propId, PropChangeInfo propChange)
		{
		}

		internal static void DebugFail_UnrecognizedConstant(Type type, string value)
		{
		}

		/// <summary>The name of a tile template (the stand-in keeps the library's template name).</summary>
		internal static string GetWindowsName(Internal.TileTemplateLarge template)
		{
			return template.ToString();
		}

		internal static void VerifyCultureName(string cultureName)
		{
			System.Globalization.CultureInfo.GetCultureInfo(cultureName);
		}

		// A medium tile spans two small tiles and the spacing between them.
		internal static Size GetTileSizeMedium(int tileSizeSmall, int tileSpacing)
		{
			int side = tileSizeSmall * 2 + tileSpacing;
			return new Size(side, side);
		}

		internal static Size GetTileSizeWide(int tileSizeSmall, int tileSpacing)
		{
			Size medium = GetTileSizeMedium(tileSizeSmall, tileSpacing);
			return new Size(medium.Width * 2 + tileSpacing, medium.Height);
		}

		internal static Size GetTileSizeLarge(int tileSizeSmall, int tileSpacing)
		{
			Size wide = GetTileSizeWide(tileSizeSmall, tileSpacing);
			return new Size(wide.Width, wide.Width);
		}

		internal static void MakeNumberOdd(ref int value, bool increase)
		{
			if (value % 2 == 0)
				value += increase ? 1 : -1;
		}
	}
}
