/*
 * Holds the column that a layout item wraps and exposes it as OwningColumn; the cell and header
 * layout items derive from it and read all their settings through the protected field.
 */
namespace Infragistics.Win.UltraWinTree
{
	#region Using directives


	#endregion // Using directives

	/// <summary>
	/// Base class for classes that wrap an <see cref="UltraTreeNodeColumn"/>.
	/// </summary>
	internal class LayoutItemBase
	{
		#region Member Variables

		protected UltraTreeNodeColumn				column;

		#endregion //Member Variables

		#region Constructor

		internal LayoutItemBase( UltraTreeNodeColumn column )
		{
            this.column = column;	
		}
		#endregion //Constructor

		#region OwningColumn

		internal UltraTreeNodeColumn OwningColumn
		{
			get{ return this.column; }
		}

		#endregion OwningColumn
	}
}
