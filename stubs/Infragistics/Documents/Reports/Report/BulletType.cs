// Stand-in for the vendor control library (not its code): the kind of bullet of a list.
namespace Infragistics.Documents.Reports.Report
{
	public enum BulletType
	{
		None,
		Disc,
		Circle,
		Square,
		Numeric,
		Decimal,
		DottedListBullet,
		SquareListBullet,
		Number,
		Bullet
	}
}
