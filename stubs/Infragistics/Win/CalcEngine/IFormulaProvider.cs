// Stand-in for the vendor control library (not its code): an object that holds a formula (a grid column, a summary, ...).
namespace Infragistics.Win.CalcEngine
{
	public interface IFormulaProvider
	{
		string Formula { get; set; }
	}
}
