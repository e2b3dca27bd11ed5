// Stand-in for the vendor control library (not its code): a condition that a value meets or not.
using System;

namespace Infragistics.Win
{
	public interface ICondition
	{
		/// <summary>Whether the value meets the condition.</summary>
		bool MeetsCondition(object value);
	}
}
