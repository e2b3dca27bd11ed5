// Stand-in for the vendor control library (not its code): the space kept between a group box's border and its contents.
namespace Infragistics.Win.Misc
{
	public class GroupBoxContentPadding
	{
		public int Left { get; set; }
		public int Top { get; set; }
		public int Right { get; set; }
		public int Bottom { get; set; }
	}
}
