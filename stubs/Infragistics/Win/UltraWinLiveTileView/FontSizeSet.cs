// Stand-in for the vendor control library (not its code): tile font sizes per template text size.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class FontSizeSet : MultiTextSizePropertySet<float>
	{
		public FontSizeSet() : this(ResolutionScale.Scale100Percent)
		{
		}

		internal FontSizeSet(ResolutionScale resolutionScale) : base(GetDefaultValues(resolutionScale))
		{
		}

		// Point sizes at 100%: small 9, normal 11, heading 20, block 36; other scales in proportion.
		internal static float[] GetDefaultValues(ResolutionScale resolutionScale)
		{
			float factor;
			switch (resolutionScale)
			{
				case ResolutionScale.Scale80Percent: factor = 0.8f; break;
				case ResolutionScale.Scale140Percent: factor = 1.4f; break;
				case ResolutionScale.Scale180Percent: factor = 1.8f; break;
				default: factor = 1f; break;
			}
			return new float[] { 9f * factor, 11f * factor, 20f * factor, 36f * factor };
		}

		protected override float ResolvePropertyValue(TileTemplateTextSize textSize, float rawValue, float defaultValue)
		{
			return rawValue > 0 ? rawValue : defaultValue;
		}
	}
}
