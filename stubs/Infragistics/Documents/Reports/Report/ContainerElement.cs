// Stand-in for the vendor control library (not its code): an area holding content of any kind (containers, groups, rotators, conditions, gaps); its content is written one item under the other.
using System.Collections.Generic;
namespace Infragistics.Documents.Reports.Report
{
	internal class ContainerElement : ReportElement, IContainer, IGroup, IRotator, ICondition, IGap, IStretcher
	{
		public Layout Layout { get; set; }
		public bool Backward { get; set; }

		/// <summary>What is written, in order.</summary>
		internal virtual IEnumerable<ReportElement> Content
		{
			get { return this.Items; }
		}

		/// <summary>Reads content from a report XML file (see ReportXmlReader).</summary>
		public void Load(string fileName)
		{
			ReportXmlReader.Load(this, fileName, null);
		}
	}
}
