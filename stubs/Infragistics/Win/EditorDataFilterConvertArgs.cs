// Stand-in for the vendor control library (not its code): the arguments of a EditorDataFilterConvertArgs event.
using System;
using System.ComponentModel;

namespace Infragistics.Win
{
	public class EditorDataFilterConvertArgs : EventArgs
	{
		public ConversionDirection Direction { get; set; }
		public object Value { get; set; }
		public bool Handled { get; set; }
		public bool IsValid { get; set; }
	}
}
