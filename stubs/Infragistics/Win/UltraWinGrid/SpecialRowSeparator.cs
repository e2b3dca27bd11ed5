// Stand-in for the vendor control library (not its code): the SpecialRowSeparator enumeration.
using System;

namespace Infragistics.Win.UltraWinGrid
{
	[Flags]
	public enum SpecialRowSeparator
	{
		None=0,
		Default=1,
		Headers=2,
		FilterRow=4,
		TemplateAddRow=8,
		FixedAddRow=16,
		FixedRows=32,
		SummaryRow=64,
		EmptyRows=128,
		All=int.MaxValue - 1
	}
}
