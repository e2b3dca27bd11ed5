// Stand-in for the vendor control library (not its code): content turned on its side (the gallery's C# copy names it here, its VB copy as Report.IRotator).
namespace Infragistics.Documents.Reports.Report.Rotator
{
	public interface IRotator
	{
		Background Background { get; set; }
		Borders Borders { get; set; }
		Margins Margins { get; set; }
		Paddings Paddings { get; set; }
		Width Width { get; set; }
		Height Height { get; set; }
		bool Backward { get; set; }
		Infragistics.Documents.Reports.Report.Text.IText AddText();
		Infragistics.Documents.Reports.Report.Table.ITable AddTable();
		Infragistics.Documents.Reports.Report.Grid.IGrid AddGrid();
		Infragistics.Documents.Reports.Report.Tree.ITree AddTree();
		IImage AddImage(Infragistics.Documents.Reports.Graphics.Image image);
		ICanvas AddCanvas();
		ISite AddSite();
		Infragistics.Documents.Reports.Report.List.IList AddList();
		IContainer AddContainer(string name);
		ICondition AddCondition(IContainer container, bool fit);
		void AddPageBreak();
		IGap AddGap();
		IRule AddRule();
		Infragistics.Documents.Reports.Report.IRotator AddRotator();
		Infragistics.Documents.Reports.Report.Flow.IFlow AddFlow();
		IGroup AddGroup();
		IMetafile AddMetafile(Infragistics.Documents.Reports.Graphics.Metafile metafile);
		IStretcher AddStretcher();
		Infragistics.Documents.Reports.Report.QuickText.IQuickText AddQuickText(string text);
		IImage AddQuickImage(Infragistics.Documents.Reports.Graphics.Image image);
		Infragistics.Documents.Reports.Report.QuickList.IQuickList AddQuickList();
		Infragistics.Documents.Reports.Report.QuickTable.IQuickTable AddQuickTable();
		Infragistics.Documents.Reports.Report.Segment.ISegment AddSegment();
	}
}
