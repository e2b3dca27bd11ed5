// Stand-in for the vendor control library (not its code): the border drawn around a group box.
namespace Infragistics.Win.Misc
{
	public enum GroupBoxBorderStyle
	{
		Default,
		None,
		Rectangular3D,
		RectangularSolid,
		Alternate,
		Rectangle,
		Flat,
		RoundedSoftFlat,
		RoundedSoft,
		Rounded4,
		HeaderLine,
	}
}
