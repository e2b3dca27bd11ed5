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

		private int value;

		/// <summary>The number picked: that of the numeric gauge child tool when there is one (kept as set otherwise).</summary>
		public int Value
		{
			get
			{
				RadialMenuNumericGaugeTool gauge = this.Tools.Count > 0 ? this.Tools[0] as RadialMenuNumericGaugeTool : null;
				return gauge != null ? gauge.Value : this.value;
			}
			set
			{
				RadialMenuNumericGaugeTool gauge = this.Tools.Count > 0 ? this.Tools[0] as RadialMenuNumericGaugeTool : null;
				if (gauge != null)
					gauge.Value = value;
				else
					this.value = value;
			}
		}
	}
}
