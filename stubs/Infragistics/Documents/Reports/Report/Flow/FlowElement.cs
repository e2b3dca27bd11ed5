// Stand-in for the vendor control library (not its code): content flowing through columns; written one item under the other.
namespace Infragistics.Documents.Reports.Report.Flow
{
	internal class FlowElement : ContainerElement, IFlow
	{
		internal readonly System.Collections.Generic.List<FlowColumnElement> Columns = new System.Collections.Generic.List<FlowColumnElement>();

		public TextAlignment Alignment { get; set; } = new TextAlignment();

		public IFlowColumn AddColumn()
		{
			FlowColumnElement column = new FlowColumnElement();
			this.Columns.Add(column);
			return column;
		}

		public void ApplyPattern(FlowPattern pattern)
		{
			this.Background = pattern.Background;
			this.Borders = pattern.Borders;
			this.Paddings = pattern.Paddings;
		}
	}
}
