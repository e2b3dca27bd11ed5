/*
 * Hosts the column headers for one axis. The axis is stored as the primary context, and
 * HeaderLayout positions the headers from the data view's column cell positions using only the
 * horizontal scroll offset.
 */
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Infragistics.Win.UltraWinPivotGrid.Data;
using Infragistics.Olap;
using Infragistics.Olap.Core.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using System.Diagnostics.CodeAnalysis;

namespace Infragistics.Win.UltraWinPivotGrid.UIElements
{
	public class ColumnHeaderAreaUIElement : UIElementBase
	{
		public ColumnHeaderAreaUIElement( UIElement parent, Axis axis )
			: base( parent )
		{
			this.Initialize( axis );
		}

		#region Internal Methods

		#region Initialize

		internal void Initialize( Axis axis )
		{
			// Calling this again rebinds the element to a different axis, because Axis reads
			// PrimaryContext.
			this.PrimaryContext = axis;
		} 

		#endregion // Initialize

		#endregion // Internal Methods

		#region Internal Properties

		#region Axis

		internal Axis Axis
		{
			get
			{
				return this.PrimaryContext as Axis;
			}
		}

		#endregion // Axis

		#endregion // Internal Properties

		#region Base Class Overrides

		protected override void PositionChildElements( UltraPivotGrid control, Rectangle bounds, UIElementsCollection recycled )
		{
			Axis axs = this.Axis;
			// Without an axis, no header elements are positioned.
			if ( axs == null )
				return;

			OlapDataView dataView = control.DataView;

			// Y is forced to 0, so headers follow horizontal scrolling and ignore vertical
			// scrolling.
			Point scrollPosition = new Point( control.ScrollManager.ScrollPosition.X, 0 );
			HeaderLayout.PositionHeaders( control, this, scrollPosition, recycled, dataView.ColumnCellPositions, HeaderType.Column, false );
		}
		#endregion Base Class Overrides

		#region UIRoleID

		internal override StyleUtils.Role? UIRoleID
		{
			get
			{
				// A null role means the area itself resolves no style role.
				return null;
			}
		}

		#endregion UIRoleID
	}
} // Infragistics.Win.UltraWinPivotGrid.UIElements
