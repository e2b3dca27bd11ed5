// Stand-in for the vendor control library (not its code): a column header dragged from the grid onto a column chooser of the grid
// (the rest of the grid is in UltraGrid.cs): the chooser takes the column, which hides, unless it is excluded from choosers.
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Where a shown column chooser whose source grid is this one lies under the point (or the pointer: Mono reports a release
		/// outside the grid at a wrong height), hides the column and lists it again; true where one did.</summary>
		private bool DropOnColumnChooser(UltraGridColumn column, Point point)
		{
			return this.DropOnColumnChooserAt(column, this.PointToScreen(point)) || this.DropOnColumnChooserAt(column, Control.MousePosition);
		}

		private bool DropOnColumnChooserAt(UltraGridColumn column, Point screen)
		{
			foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
			{
				UltraGridColumnChooser chooser = FindColumnChooser(form, screen);
				if (chooser == null)
					continue;
				if (column.ExcludeFromColumnChooser != ExcludeFromColumnChooser.True)
				{
					column.Hidden = true;
					chooser.RefreshColumns();
				}
				return true;
			}
			return false;
		}

		private UltraGridColumnChooser FindColumnChooser(Control parent, Point screen)
		{
			foreach (Control control in parent.Controls)
			{
				UltraGridColumnChooser chooser = control as UltraGridColumnChooser;
				if (chooser != null && chooser.Visible && chooser.SourceGrid == this && chooser.RectangleToScreen(chooser.ClientRectangle).Contains(screen))
					return chooser;
				chooser = control.Visible ? this.FindColumnChooser(control, screen) : null;
				if (chooser != null)
					return chooser;
			}
			return null;
		}
	}
}
