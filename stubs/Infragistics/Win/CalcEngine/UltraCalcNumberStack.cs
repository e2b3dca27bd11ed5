// Stand-in for the vendor control library (not its code): the stack of values a calculation function takes its arguments from.
using System.Collections.Generic;

namespace Infragistics.Win.CalcEngine
{
	public class UltraCalcNumberStack
	{
		private readonly Stack<UltraCalcValue> values = new Stack<UltraCalcValue>();

		public int Count()
		{
			return this.values.Count;
		}

		public void Push(UltraCalcValue value)
		{
			this.values.Push(value);
		}

		public UltraCalcValue Pop()
		{
			return this.values.Pop();
		}

		public UltraCalcValue Peek()
		{
			return this.values.Peek();
		}
	}
}
