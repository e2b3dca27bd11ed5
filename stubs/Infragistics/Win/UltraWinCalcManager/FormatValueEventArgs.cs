// Stand-in for the vendor control library (not its code): arguments of the calc manager's FormatValue event.
using System;
using System.Windows.Forms;
using Infragistics.Win.CalcEngine;

namespace Infragistics.Win.UltraWinCalcManager
{
	public class FormatValueEventArgs : EventArgs
	{
		public FormatValueEventArgs(Control control, UltraCalcValue calcValue, object value)
		{
			Control = control;
			CalcValue = calcValue;
			Value = value;
		}

		/// <summary>The control whose formula result is being formatted.</summary>
		public Control Control { get; private set; }
		/// <summary>The formula's result.</summary>
		public UltraCalcValue CalcValue { get; private set; }
		/// <summary>The value the control is given (the handler may change it).</summary>
		public object Value { get; set; }
	}
}
