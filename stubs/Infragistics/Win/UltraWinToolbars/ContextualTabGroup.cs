// Stand-in for the vendor control library (not its code): a group of ribbon tabs shown together for a context.
using System.Drawing;

namespace Infragistics.Win.UltraWinToolbars
{
	public class ContextualTabGroup
	{
		public ContextualTabGroup(string key)
		{
			this.Key = key;
		}

		public ContextualTabGroup(string key, string caption)
			: this(key)
		{
			this.Caption = caption;
		}

		public string Key { get; set; }
		public string Caption { get; set; }
		public Color BaseColor { get; set; }
		public bool Visible { get; set; } = true;
	}
}
