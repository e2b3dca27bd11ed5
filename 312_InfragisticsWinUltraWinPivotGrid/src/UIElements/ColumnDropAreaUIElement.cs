/*
 * Renders the drop area for column fields. It relies on DropAreaUIElementBase for the behavior of
 * the given ColumnDropArea, draws a border on the bottom side only, and resolves its look through
 * the ColumnDropArea style role.
 */
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinPivotGrid.UIElements
{
	public class ColumnDropAreaUIElement : DropAreaUIElementBase
	{
		#region Constructor

		public ColumnDropAreaUIElement( UIElement parent, ColumnDropArea dropArea )
			: base( parent, dropArea )
		{
		}

		#endregion Constructor

		#region Base Class Overrides

		#region BorderSides

		public override Border3DSide BorderSides
		{
			get
			{
				return Border3DSide.Bottom;
			}
		}

		#endregion BorderSides

		#region UIRoleID

		internal override StyleUtils.Role? UIRoleID
		{
			get
			{
				return StyleUtils.Role.ColumnDropArea;
			}
		}

		#endregion UIRoleID

		#endregion Base Class Overrides
	}
} // namespace  Infragistics.Win.UltraWinPivotGrid.UIElements
