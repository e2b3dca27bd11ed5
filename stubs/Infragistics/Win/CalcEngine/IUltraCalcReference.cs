// Stand-in for the vendor control library (not its code): a reference a calculation formula makes to a value or a set of values.
using System.Collections;

namespace Infragistics.Win.CalcEngine
{
	public interface IUltraCalcReference
	{
		/// <summary>True when the reference stands for several references (a range, a column).</summary>
		bool IsEnumerable { get; }
		/// <summary>The references it stands for.</summary>
		IEnumerable References { get; }
		/// <summary>The object referred to (a grid cell, a summary value).</summary>
		object Context { get; }
	}
}
