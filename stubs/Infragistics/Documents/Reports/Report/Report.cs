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

		internal readonly List<Attachment> Attachments = new List<Attachment>();

		public ReportInfo Info { get; } = new ReportInfo();

		public Bookmarks Bookmarks { get; } = new Bookmarks();

		public Preferences.ReportPreferences Preferences { get; } = new Preferences.ReportPreferences();

		/// <summary>Told about the content a report file adds (see Load).</summary>
		public Callback.ICallback Callback { get; set; }

		/// <summary>A file to attach to the published document.</summary>
		public void AttachFile(string fileName, string name, string mimeType, string description)
		{
			this.Attachments.Add(new Attachment { FileName = fileName, Name = name, MimeType = mimeType, Description = description });
		}

		/// <summary>Adds the content of a report XML file as a new section (see ReportXmlReader).</summary>
		public void Load(string fileName)
		{
			ReportXmlReader.Load((Section.SectionElement)this.AddSection(), fileName, this.Callback);
		}

		/// <summary>Lays the report out on pages: a page per section, a new one at each page break.</summary>
		public Projection.IProjectionPageCollection Generate()
		{
			Projection.ProjectionPageCollection pages = new Projection.ProjectionPageCollection();
			foreach (Section.SectionElement section in this.sections)
			{
				Projection.ProjectionPage page = new Projection.ProjectionPage { Width = section.PageSize.Width, Height = section.PageSize.Height };
				pages.Add(page);
				foreach (ReportElement item in section.Items)
				{
					if (item is PageBreakElement)
					{
						page = new Projection.ProjectionPage { Width = section.PageSize.Width, Height = section.PageSize.Height };
						pages.Add(page);
					}
					else
						page.Items.Add(item);
				}
			}
			return pages;
		}

		/// <summary>Prints the laid out pages (see Generate) on the named printer, a page of paper each.</summary>
		public void Print(string printerName)
		{
			Projection.IProjectionPageCollection pages = this.Generate();
			int next = 0;
			using (System.Drawing.Printing.PrintDocument document = new System.Drawing.Printing.PrintDocument())
			{
				document.PrinterSettings.PrinterName = printerName;
				document.DocumentName = this.Info.Title ?? string.Empty;
				document.PrintPage += (sender, e) =>
				{
					pages[next++].Draw(new Infragistics.Documents.Reports.Graphics.Graphics(e.Graphics));
					e.HasMorePages = next < pages.Count;
				};
				if (pages.Count > 0)
					document.Print();
			}
		}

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
			if (fileFormat == FileFormat.TXT || fileFormat == FileFormat.Text)
				ReportTextWriter.Write(this, stream);
			else
				ReportPdfWriter.Write(this, stream);
		}
	}
}
