// Stand-in for the vendor control library (not its code): the usual page sizes.
namespace Infragistics.Documents.Reports.Report
{
	public static class PageSizes
	{
		/// <summary>8.5 by 11 inches.</summary>
		public static readonly PageSize Letter = new PageSize(612, 792);
	}
}
