// Stand-in for the vendor control library (not its code): a print document of the library (a plain print document).
using System.Drawing.Printing;

namespace Infragistics.Win.Printing
{
	public class UltraPrintDocument : PrintDocument
	{
	}
}
