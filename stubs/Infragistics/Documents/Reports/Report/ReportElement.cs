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

		public void AddDummy()
		{
		}
	}
}
