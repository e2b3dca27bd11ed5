// Stand-in for the vendor control library (not its code): a report document: sections of pages, published as a file.
using System.Collections.Generic;
using System.IO;

namespace Infragistics.Documents.Reports.Report
{
	public class Report
	{
		private readonly List<Section.SectionElement> sections = new List<Section.SectionElement>();

		/// <summary>Where the report keeps data while it is built (null: in memory).</summary>
		public Infragistics.Documents.Reports.Utils.FileBuffer FileBuffer { get; set; }

		internal IList<Section.SectionElement> Sections
		{
			get { return this.sections; }
		}

		public Section.ISection AddSection()
		{
			Section.SectionElement section = new Section.SectionElement(this);
			this.sections.Add(section);
			return section;
		}

		/// <summary>Writes the report to the file; PDFsharp lays out and writes the pages.</summary>
		public void Publish(string fileName, FileFormat fileFormat)
		{
			using (FileStream stream = new FileStream(fileName, FileMode.Create, FileAccess.Write))
				this.Publish(stream, fileFormat);
		}

		public void Publish(Stream stream, FileFormat fileFormat)
		{
			ReportPdfWriter.Write(this, stream);
		}
	}
}
