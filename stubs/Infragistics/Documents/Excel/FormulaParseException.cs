// Stand-in for the vendor control library (not its code): the error of a formula text that cannot be parsed.
using System;

namespace Infragistics.Documents.Excel
{
	public class FormulaParseException : Exception
	{
		public FormulaParseException(string message, Exception innerException)
			: base(message, innerException)
		{
		}
	}
}
