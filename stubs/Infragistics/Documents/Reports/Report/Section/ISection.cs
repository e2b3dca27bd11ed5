// Stand-in for the vendor control library (not its code): a section of a report: pages of one size.
namespace Infragistics.Documents.Reports.Report.Section
{
	public interface ISection
	{
		/// <summary>The report the section belongs to.</summary>
		Report Parent { get; }
		PageSize PageSize { get; set; }
		Margins PageMargins { get; }

		Band.IBand AddBand();
		PageNumbering PageNumbering { get; set; }
		Paddings PagePaddings { get; set; }
		ISectionHeader AddHeader();
		ISectionFooter AddFooter();
		IStationery AddStationery();
		IDecoration AddDecoration();
		ISectionPage AddPage(float width, float height);
		TOC.ITOC AddTOC();
		Index.IIndex AddIndex();
		Borders PageBorders { get; set; }
		PageOrientation PageOrientation { get; set; }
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
	}
}
