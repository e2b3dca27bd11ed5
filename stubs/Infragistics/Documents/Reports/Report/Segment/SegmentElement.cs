// Stand-in for the vendor control library (not its code): a part of a report with its own headers and footers; written headers, content, footers (the PDF writer repeats the repeating ones over page breaks).
namespace Infragistics.Documents.Reports.Report.Segment
{
	internal class SegmentElement : ContainerElement, ISegment, ISegmentHeader, ISegmentFooter
	{
		public bool Stretch { get; set; }
		public bool Repeat { get; set; }

		public ISegmentHeader AddHeader()
		{
			SegmentElement header = new SegmentElement();
			this.Headers.Add(header);
			header.Parent = this;
			return header;
		}

		public ISegmentFooter AddFooter()
		{
			SegmentElement footer = new SegmentElement();
			this.Footers.Add(footer);
			footer.Parent = this;
			return footer;
		}

		internal override System.Collections.Generic.IEnumerable<ReportElement> Content
		{
			get
			{
				foreach (SegmentElement header in this.Headers)
					yield return header;
				foreach (ReportElement item in this.Items)
					yield return item;
				foreach (SegmentElement footer in this.Footers)
					yield return footer;
			}
		}

		internal readonly System.Collections.Generic.List<SegmentElement> Headers = new System.Collections.Generic.List<SegmentElement>();
		internal readonly System.Collections.Generic.List<SegmentElement> Footers = new System.Collections.Generic.List<SegmentElement>();
	}
}
