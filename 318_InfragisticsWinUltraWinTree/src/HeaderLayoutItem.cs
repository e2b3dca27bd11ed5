/*
 * Describes a column's label to the grid-bag layout, mirroring CellLayoutItem over the same layout
 * info. With the WithCellData label style, the label takes the LabelSpanResolved slice of the
 * column's span on the side named by the column's label position, and it gets zero weights.
 * Otherwise the label uses the full resolved origin and span and borrows the cell's weights.
 */
namespace Infragistics.Win.UltraWinTree
{
	#region Using directives

	using System.Drawing;
	using Infragistics.Win.Layout;
	using System.Windows.Forms;
	using Infragistics.Shared;

	#endregion // Using directives

	/// <summary>
	/// Layout item for the label (header) of a column.
	/// </summary>
	internal class HeaderLayoutItem : LayoutItemBase, Infragistics.Win.Layout.ILayoutItem, Infragistics.Win.Layout.IGridBagConstraint
	{
		#region Constructor

		internal HeaderLayoutItem( UltraTreeNodeColumn column ) : base ( column )
		{
			this.column = column;
		}

		#endregion Constructor

		#region ILayoutItem Implementation
		#region IsVisible

		bool ILayoutItem.IsVisible
		{
			get
			{
				// Unlike the cell item, there is no span or column set check: only the column's
				// Visible and LabelVisible settings decide.
				return this.column.SettingsResolved.Visible &&
					this.column.SettingsResolved.LabelVisible;
			}
		}

		#endregion // IsVisible

		#region MinimumSize

		Size ILayoutItem.MinimumSize
		{
			get
			{
				// With separate labels (or no column set) and no label position, the label slot
				// takes the cell's minimum width with zero height.
				if ( ( this.column.ColumnSet == null || this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.Separate ) && 
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.None)
					return new Size( this.column.SettingsResolved.MinimumCellSize.Width, 0 );

				return this.column.SettingsResolved.MinimumLabelSize;
			}
		}

		#endregion // MinimumSize

		#region PreferredSize

		Size ILayoutItem.PreferredSize
		{
			get
			{
				// Same rule as MinimumSize, using the preferred sizes.
				if ( ( this.column.ColumnSet == null || this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.Separate ) && 
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.None)
					return new Size( this.column.SettingsResolved.PreferredCellSize.Width, 0 );

				return this.column.SettingsResolved.PreferredLabelSize;
			}
		}
		#endregion PreferredSize

		#endregion // ILayoutItem Implementation

		#region IGridConstraint implementation
		#region OriginX

		int IGridBagConstraint.OriginX
		{
			get
			{
				UltraTreeNodeLayoutInfo info = this.column.LayoutInfo;

				// A right-hand label starts where the cell ends: with OriginXResolved 2,
				// SpanXResolved 3 and LabelSpanResolved 1 it sits at 4, after the cell's columns 2
				// and 3.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Right )
					return info.OriginXResolved + info.SpanXResolved - info.LabelSpanResolved;

				return info.OriginXResolved;
			}
		}
		#endregion // OriginX

		#region Insets

		/// <summary>
		/// Label insets come from the layout info and are separate from the cell insets.
		/// </summary>
		Layout.Insets IGridBagConstraint.Insets
		{
			get { return this.column.LayoutInfo.LabelInsets; }
		}
		#endregion // Insets

		#region Fill

		Infragistics.Win.Layout.FillType IGridBagConstraint.Fill
		{
			get { return Infragistics.Win.Layout.FillType.Both; }
		}
		#endregion // Fill

		#region OriginY

		int IGridBagConstraint.OriginY
		{
			get
			{
				UltraTreeNodeLayoutInfo info = this.column.LayoutInfo;

				// A bottom label starts at OriginYResolved + SpanYResolved - LabelSpanResolved; a
				// top label keeps the resolved origin because the cell moves down instead.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Bottom )
					return info.OriginYResolved + info.SpanYResolved - info.LabelSpanResolved;

				return info.OriginYResolved;
			}
		}
		#endregion // OriginY

		#region SpanX

		int IGridBagConstraint.SpanX
		{
			get
			{
				UltraTreeNodeLayoutInfo info = this.column.LayoutInfo;

				// A side label spans only LabelSpanResolved columns, which is the part
				// CellLayoutItem subtracts from its own SpanX.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					( this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Left ||
					  this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Right ) )
					return info.LabelSpanResolved;

				return info.SpanXResolved;
			}
		}
		#endregion // SpanX

		#region SpanY

		int IGridBagConstraint.SpanY
		{
			get
			{
				UltraTreeNodeLayoutInfo info = this.column.LayoutInfo;

				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					( this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Top ||
					  this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Bottom ) )
					return info.LabelSpanResolved;

				return info.SpanYResolved;
			}
		}
		#endregion // SpanY

		#region WeightX

		float IGridBagConstraint.WeightX
		{
			get
			{
				// A label that shares the area with cells gets no extra width; otherwise the
				// weight is read through the column's CellLayoutItem, so the label and cell
				// weights stay equal.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData )
					return 0f;

				return ((IGridBagConstraint)this.column.CellLayoutItem).WeightX;
			}
		}
		#endregion // WeightX

		#region WeightY

		float IGridBagConstraint.WeightY
		{
			get
			{
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData )
					return 0f;

				return ((IGridBagConstraint)this.column.CellLayoutItem).WeightY;
			}
		}
		#endregion // WeightY

		#region Anchor

		Infragistics.Win.Layout.AnchorType IGridBagConstraint.Anchor
		{
			get { return Infragistics.Win.Layout.AnchorType.Center; }
		}
		#endregion // Anchor
		#endregion // IGridConstraint implementation
	}
}
