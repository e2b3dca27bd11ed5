// Stand-in for the vendor control library (not its code): a print document of the library (a plain print document).
using System.Drawing.Printing;

namespace Infragistics.Win.Printing
{
	public class UltraPrintDocument : PrintDocument
	{
		/// <summary>Tokens a header, footer or legend text may hold; printing puts the value in their place.</summary>
		public const string DatePrintedToken = "[Date Printed]";
		public const string PageNumberToken = "[Page #]";
		public const string TimePrintedToken = "[Time Printed]";
		public const string TotalPagesToken = "[Total Pages]";
		public const string UserNameToken = "[User Name]";

		public UltraPrintDocument()
		{
		}

		public UltraPrintDocument(System.ComponentModel.IContainer container)
		{
			if (container != null)
				container.Add(this);
		}
	}
}
