// Stand-in for the vendor control library (not its code): base of the wide tile contents built from a tile template.
using System;
using System.Runtime.Serialization;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public abstract class LiveTileWideTemplateContentBase : LiveTileWideContentBase
	{
		protected LiveTileWideTemplateContentBase()
		{
		}

		protected LiveTileWideTemplateContentBase(SerializationInfo info, StreamingContext context) : base(info, context)
		{
		}

		public override bool IsTemplate
		{
			get { return true; }
		}

		internal abstract Internal.TileTemplateWide Template { get; }
	}
}
