// Stand-in for the vendor control library (not its code): the header of a column group.
namespace Infragistics.Win.UltraWinGrid
{
	public class GroupHeader : HeaderBase
	{
		private readonly UltraGridGroup group;

		internal GroupHeader(UltraGridGroup group)
		{
			this.group = group;
		}

		internal UltraGridGroup Group
		{
			get { return this.group; }
		}

		public override UltraGridBand Band
		{
			get { return this.group.Band; }
		}
	}
}
