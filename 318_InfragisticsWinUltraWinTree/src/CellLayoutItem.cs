/*
 * Describes the cell part of a column to the grid-bag layout: whether it shows, its minimum and
 * preferred size, and its grid origin, span, weights, insets, fill and anchor. When the column
 * set's label style is WithCellData, the column's resolved span is shared with its label. The cell
 * moves past a label on the left or top and gives up the label span on that axis, while
 * HeaderLayoutItem takes the complementary slot from the same layout info. Otherwise the cell uses
 * the whole resolved origin and span.
 */
namespace Infragistics.Win.UltraWinTree
{
	#region Using directives

	using Infragistics.Win.Layout;
	using System.Windows.Forms;
	using System.Drawing;

	#endregion // Using directives

	/// <summary>
	/// Layout item for the cell area of a column.
	/// </summary>
	internal class CellLayoutItem : LayoutItemBase, Infragistics.Win.Layout.ILayoutItem, Infragistics.Win.Layout.IGridBagConstraint
	{
		#region Constructor

		internal CellLayoutItem( UltraTreeNodeColumn column ) : base ( column )
		{
			// Stores into the inherited column field that the base constructor has already set.
			this.column = column;
		}

		#endregion Constructor

		#region ILayoutItem Implementation

		#region IsVisible

		/// <summary>
		/// Hidden when the column or its cell is hidden, or when the column has no column set; when
		/// headers share the area with cells, it is also hidden if the label takes the whole span
		/// on the label's axis.
		/// </summary>
		bool ILayoutItem.IsVisible
		{
			get 
			{ 
				if ( ! this.column.SettingsResolved.Visible ||
					! this.column.SettingsResolved.CellVisible ||
					null == this.column.ColumnSet )
					return false;

				if ( false == this.column.ColumnSet.SettingsResolved.HeadersInSeparateArea )
				{
					NodeLayoutLabelPosition positionInColSet = this.column.ColumnSet.SettingsResolved.LabelPosition;
					UltraTreeNodeLayoutInfo layoutInfo = this.column.LayoutInfo;
					if ( NodeLayoutLabelPosition.Left == positionInColSet || NodeLayoutLabelPosition.Right == positionInColSet )
					{
						// Example: SpanXResolved 2 and LabelSpanResolved 2 leave 0 columns for the
						// cell, so it is hidden. The position checked here is the column set's,
						// while the span properties below read the column's own label position.
						if ( layoutInfo.SpanXResolved - layoutInfo.LabelSpanResolved <= 0 )
							return false;
					}
					else if ( NodeLayoutLabelPosition.Top == positionInColSet || NodeLayoutLabelPosition.Bottom == positionInColSet )
					{
						if ( layoutInfo.SpanYResolved - layoutInfo.LabelSpanResolved <= 0 )
							return false;
					}
				}

				return true;
			}
		}

		#endregion // IsVisible

		#region MinimumSize

		Size ILayoutItem.MinimumSize
		{
			get
			{
				// With separate labels (or no column set) and a label-only column, the cell slot
				// takes the label's minimum width with zero height.
				if ( ( this.column.ColumnSet == null || this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.Separate ) && 
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.LabelOnly)
					return new Size( this.column.SettingsResolved.MinimumLabelSize.Width, 0 );

				return this.column.SettingsResolved.MinimumCellSize;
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
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.LabelOnly)
					return new Size( this.column.SettingsResolved.PreferredLabelSize.Width, 0 );

				return this.column.SettingsResolved.PreferredCellSize;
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

				// Worked example with OriginXResolved 2, SpanXResolved 3, LabelSpanResolved 1 and
				// the label on the left: the cell starts at 3 and SpanX gives it 2 columns, while
				// the header sits at 2 with span 1.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Left )
					return info.OriginXResolved + info.LabelSpanResolved;

				return info.OriginXResolved;
			}
		}
		#endregion // OriginX

		#region Insets

		/// <summary>
		/// Cell insets are separate from the label insets used by HeaderLayoutItem.
		/// </summary>
		Layout.Insets IGridBagConstraint.Insets
		{
			get { return this.column.LayoutInfo.CellInsets; }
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

				// Only a label on top pushes the cell down; a bottom label leaves the origin alone
				// and just shortens SpanY.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Top )
					return info.OriginYResolved + info.LabelSpanResolved;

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

				// The span shrinks for a label on either side; on the other axis the full span is
				// kept.
				if ( this.column.ColumnSet != null &&
					this.column.ColumnSet.SettingsResolved.LabelStyle == NodeLayoutLabelStyle.WithCellData &&
					( this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Left ||
					  this.column.SettingsResolved.LabelPosition == NodeLayoutLabelPosition.Right ) )
					return info.SpanXResolved - info.LabelSpanResolved;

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
					return info.SpanYResolved - info.LabelSpanResolved;

				return info.SpanYResolved;
			}
		}
		#endregion // SpanY

		#region WeightX

		/// <summary>
		/// Weights come straight from the column's layout info; HeaderLayoutItem reuses them when
		/// labels are not placed with cell data.
		/// </summary>
		float IGridBagConstraint.WeightX
		{
			get { return this.column.LayoutInfo.WeightX; }
		}
		#endregion // WeightX

		#region WeightY

		float IGridBagConstraint.WeightY
		{
			get { return this.column.LayoutInfo.WeightY; }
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
