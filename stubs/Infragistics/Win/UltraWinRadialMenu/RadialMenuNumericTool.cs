// Stand-in for the vendor control library (not its code): a radial menu tool that picks a number (through its numeric gauge child tool).
using System;

namespace Infragistics.Win.UltraWinRadialMenu
{
	[Serializable]
	public class RadialMenuNumericTool : RadialMenuTool
	{
		public RadialMenuNumericTool() : this(null)
		{
		}

		public RadialMenuNumericTool(string key) : base(key)
		{
		}

		/// <summary>The number picked (kept as set).</summary>
		public int Value { get; set; }
	}
}
