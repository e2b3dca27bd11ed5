// Stand-in for the vendor control library (not its code): a column set's label settings as used.
namespace Infragistics.Win.UltraWinTree
{
	public class ColumnSetSettingsResolved
	{
		private readonly UltraTreeColumnSet columnSet;

		internal ColumnSetSettingsResolved(UltraTreeColumnSet columnSet)
		{
			this.columnSet = columnSet;
		}

		/// <summary>Default means Separate.</summary>
		public NodeLayoutLabelStyle LabelStyle
		{
			get { return this.columnSet.LabelStyle == NodeLayoutLabelStyle.Default ? NodeLayoutLabelStyle.Separate : this.columnSet.LabelStyle; }
		}

		/// <summary>Default means Left.</summary>
		public NodeLayoutLabelPosition LabelPosition
		{
			get { return this.columnSet.LabelPosition == NodeLayoutLabelPosition.Default ? NodeLayoutLabelPosition.Left : this.columnSet.LabelPosition; }
		}

		public bool HeadersInSeparateArea
		{
			get { return this.LabelStyle == NodeLayoutLabelStyle.Separate; }
		}
	}
}
