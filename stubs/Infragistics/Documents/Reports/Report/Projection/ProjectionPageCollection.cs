// Stand-in for the vendor control library (not its code): the laid out pages of a report.
using System.Collections.Generic;
namespace Infragistics.Documents.Reports.Report.Projection
{
	internal class ProjectionPageCollection : List<IProjectionPage>, IProjectionPageCollection
	{
	}
}
