// Stand-in for the vendor control library (not its code): a static tile view for one culture.
using System;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class CultureSpecificStaticTileView : StaticTileView
	{
		public CultureSpecificStaticTileView(string cultureName)
		{
			this.SetInternalKey(cultureName, true);
		}

		public string CultureName
		{
			get { return this.GetInternalKey(); }
		}
	}
}
