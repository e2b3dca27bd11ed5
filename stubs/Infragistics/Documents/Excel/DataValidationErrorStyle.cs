// Stand-in for the vendor control library (not its code): how Excel treats a value a rule refuses.
namespace Infragistics.Documents.Excel
{
	public enum DataValidationErrorStyle
	{
		Stop,
		Warning,
		Information
	}
}
