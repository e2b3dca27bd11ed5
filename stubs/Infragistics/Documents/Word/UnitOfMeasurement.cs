// Stand-in for the vendor control library (not its code): units of Word document measures.
namespace Infragistics.Documents.Word
{
	public enum UnitOfMeasurement
	{
		Points,
		Inches,
		Inch = Inches
	}
}
