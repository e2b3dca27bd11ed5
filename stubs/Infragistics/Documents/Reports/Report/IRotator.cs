// Stand-in for the vendor control library (not its code): content turned on its side, as the VB gallery names it (its members are those of Rotator.IRotator).
namespace Infragistics.Documents.Reports.Report
{
	public interface IRotator : Rotator.IRotator
	{
	}
}
