// Stand-in for the vendor control library (not its code): an area that holds report content of any kind.
namespace Infragistics.Documents.Reports.Report
{
	/// <summary>
	/// ContainerElement implements it; Load hands the file name to ReportXmlReader.Load with a null
	/// third argument.
	/// </summary>
	public interface IContainer
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		Text.IText AddText();
		Table.ITable AddTable();
		Grid.IGrid AddGrid();
		Tree.ITree AddTree();
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image);
		ICanvas AddCanvas();
		ISite AddSite();
		List.IList AddList();
		IContainer AddContainer(string name);
		ICondition AddCondition(IContainer container, bool fit);
		void AddPageBreak();
		IGap AddGap();
		IRule AddRule();
		IRotator AddRotator();
		Flow.IFlow AddFlow();
		IGroup AddGroup();
		IMetafile AddMetafile(Infragistics.Documents.Reports.Graphics.Metafile metafile);
		IStretcher AddStretcher();
		QuickText.IQuickText AddQuickText(string text);
		IImage AddQuickImage(Infragistics.Documents.Reports.Graphics.Image image);
		QuickList.IQuickList AddQuickList();
		QuickTable.IQuickTable AddQuickTable();
		Segment.ISegment AddSegment();
		void Load(string fileName);
	}
}
