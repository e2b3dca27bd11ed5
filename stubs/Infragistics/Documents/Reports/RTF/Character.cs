// Stand-in for the vendor control library (not its code): the character settings in force.
namespace Infragistics.Documents.Reports.RTF
{
	public class Character
	{
		public bool Changed { get; set; }
		public bool Bold { get; set; }
		public bool Italic { get; set; }
		public bool Underline { get; set; }
		public bool Strikeout { get; set; }
		public int FontIndex { get; set; } = -1;
		/// <summary>In half points.</summary>
		public int FontSize { get; set; } = 24;
		public int ColorIndex { get; set; } = -1;

		internal Character Clone()
		{
			return (Character)this.MemberwiseClone();
		}
	}
}
