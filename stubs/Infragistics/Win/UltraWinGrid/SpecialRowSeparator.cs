// Stand-in for the vendor control library (not its code): the SpecialRowSeparator enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	[Flags]
	public enum SpecialRowSeparator
	{
		None=0,
		Headers=1,
		FilterRow=2,
		TemplateAddRow=4,
		FixedAddRow=8,
		FixedRows=16,
		SummaryRow=32,
		EmptyRows=64,
		All=127,
		Default=128
	}
}
