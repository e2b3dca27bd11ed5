// Stand-in for the vendor control library (not its code): what a grid cell (the owner context) tells the editor that shows or edits it.
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	internal class CellEditorOwner : EmbeddableEditorOwnerBase
	{
		internal static readonly CellEditorOwner Instance = new CellEditorOwner();

		public override object GetValue(object ownerContext)
		{
			UltraGridCell cell = ownerContext as UltraGridCell;
			return cell == null ? null : cell.Value;
		}

		public override Control GetControl(object ownerContext)
		{
			UltraGridCell cell = ownerContext as UltraGridCell;
			return cell == null ? null : cell.Row.Grid;
		}

		/// <summary>The cell's column shows several lines (CellMultiLine).</summary>
		public override bool IsMultiLine(object ownerContext)
		{
			UltraGridCell cell = ownerContext as UltraGridCell;
			return cell != null && cell.Column.CellMultiLineResolved == DefaultableBoolean.True;
		}
	}
}
