// Stand-in for the vendor control library (not its code): the text and image a static tile shows.
using System;
using System.Drawing;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinLiveTileView
{
	/// <summary>
	/// Holds a static tile's text and lazily made image set; bounds come back empty.
	/// </summary>
	[Serializable]
	public class StaticTileView : KeyedObjectBase, ITileContent
	{
		private ITileViewOwner owner;
		private MultiResolutionTileImageSet image;

		internal void Initialize(ITileViewOwner owner)
		{
			this.owner = owner;
		}

		public string Text { get; set; }

		public MultiResolutionTileImageSet Image
		{
			get
			{
				if (this.image == null)
					this.image = new MultiResolutionTileImageSet();
				return this.image;
			}
		}

		internal bool ShouldSerialize()
		{
			return this.Text != null || this.ShouldSerializeTag();
		}

		internal void Reset()
		{
			this.Text = null;
			this.ResetTag();
		}

		internal void GetTextAndImageBounds(ResolutionScale resolutionScale, out Rectangle textBounds, out Rectangle imageBounds)
		{
			textBounds = Rectangle.Empty;
			imageBounds = Rectangle.Empty;
		}
	}
}
