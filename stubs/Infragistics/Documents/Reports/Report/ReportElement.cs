// Stand-in for the vendor control library (not its code): the base of the report elements.
using System.Collections.Generic;

namespace Infragistics.Documents.Reports.Report
{
	/// <summary>Keeps the content added to it (in order) and its area settings; ReportPdfWriter lays the tree out.</summary>
	internal abstract class ReportElement
	{
		internal readonly List<ReportElement> Items = new List<ReportElement>();

		/// <summary>The element this one was added to.</summary>
		public object Parent { get; internal set; }
		public Background Background { get; set; }
		public Borders Borders { get; set; }
		public Width Width { get; set; }
		public Height Height { get; set; }
		public Margins Margins { get; set; } = new Margins(0);
		public Paddings Paddings { get; set; } = new Paddings(0);

		internal T Add<T>(T item) where T : ReportElement
		{
			item.Parent = this;
			this.Items.Add(item);
			return item;
		}

		public Text.IText AddText()
		{
			return this.Add(new Text.TextElement());
		}

		public Table.ITable AddTable()
		{
			return this.Add(new Table.TableElement());
		}

		public Grid.IGrid AddGrid()
		{
			return this.Add(new Grid.GridElement());
		}

		public Tree.ITree AddTree()
		{
			return this.Add(new Tree.TreeElement());
		}

		public IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image)
		{
			return this.Add(new ImageElement(image));
		}

		public ICanvas AddCanvas()
		{
			return this.Add(new CanvasElement());
		}

		public ISite AddSite()
		{
			return this.Add(new SiteElement());
		}

		public List.IList AddList()
		{
			return this.Add(new List.ListElement());
		}

		public IContainer AddContainer(string name)
		{
			return this.Add(new ContainerElement());
		}

		/// <summary>Content shown where the container fits on the page (fit true) or where it does not (fit false); the stand-in always shows the fitting case.</summary>
		public ICondition AddCondition(IContainer container, bool fit)
		{
			ContainerElement condition = new ContainerElement();
			return fit ? this.Add(condition) : condition;
		}

		public void AddPageBreak()
		{
			this.Add(new PageBreakElement());
		}

		public IGap AddGap()
		{
			return this.Add(new ContainerElement());
		}

		public IStretcher AddStretcher()
		{
			return this.Add(new ContainerElement());
		}

		public IRule AddRule()
		{
			return this.Add(new RuleElement());
		}

		public IRotator AddRotator()
		{
			return this.Add(new ContainerElement());
		}

		public Flow.IFlow AddFlow()
		{
			return this.Add(new Flow.FlowElement());
		}

		public IGroup AddGroup()
		{
			return this.Add(new ContainerElement());
		}

		public Segment.ISegment AddSegment()
		{
			return this.Add(new Segment.SegmentElement());
		}

		public IMetafile AddMetafile(Infragistics.Documents.Reports.Graphics.Metafile metafile)
		{
			return this.Add(new ImageElement(new Infragistics.Documents.Reports.Graphics.Image(metafile.Native, null)));
		}

		public QuickText.IQuickText AddQuickText(string text)
		{
			QuickText.QuickTextElement element = this.Add(new QuickText.QuickTextElement());
			element.AddContent(text);
			return element;
		}

		public IImage AddQuickImage(Infragistics.Documents.Reports.Graphics.Image image)
		{
			return this.AddImage(image);
		}

		public QuickList.IQuickList AddQuickList()
		{
			return this.Add(new QuickList.QuickListElement());
		}

		public QuickTable.IQuickTable AddQuickTable()
		{
			return this.Add(new QuickTable.QuickTableElement());
		}

		public void AddDummy()
		{
		}
	}
}
