// Stand-in for the vendor control library (not its code): base of the calculation engine's functions.
namespace Infragistics.Win.CalcEngine
{
	public abstract class UltraCalcFunction
	{
		/// <summary>The category the function is listed under.</summary>
		public abstract string Category { get; }
	}
}
