using System;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTree
{
	// Caches the header/cell metrics of a column so we 
	// don't recalculate the header/cell default sizes too often
	//
	internal class ColumnMetrics
	{
		#region Member Variables

		private UltraTreeNodeColumn			column;
		private HeaderMetrics headerMetrics;
		private CellMetrics cellMetrics;

		#endregion Member Variables

		#region Constructor

		/// <summary>
		/// Both metrics objects are created lazily on first access and then kept for the life of
		/// this instance; each one decides for itself when its cached sizes are stale.
		/// </summary>
		internal ColumnMetrics(UltraTreeNodeColumn column)
		{
			this.column = column;
		}
		#endregion //Constructor

		#region Methods

		#region HeaderMetrics
		internal HeaderMetrics HeaderMetrics
		{
			get
			{
				if (this.headerMetrics == null)
					this.headerMetrics = new HeaderMetrics(this.column);

				return this.headerMetrics;
			} 
		}
		#endregion //HeaderMetrics

		#region CellMetrics
		internal CellMetrics CellMetrics
		{
			get
			{
				if (this.cellMetrics == null)
					this.cellMetrics = new CellMetrics(this.column);

				return this.cellMetrics;
			} 
		}
		#endregion //CellMetrics

		#region MeasureString
		/// <summary>
		/// Returns the <see cref="Size"/> required to display the specified <paramref name="text"/> using the specified <paramref name="appData"/>
		/// </summary>
		/// <param name="text">Text string</param>
		/// <param name="appData">The appearance data to use</param>
		/// <param name="constrainingWidth">The maximum width</param>
		/// <param name="wrapText">Indicates whether the text should wrap within the specified <paramref name="constrainingWidth"/> if a value greater than zero is specified for the <paramref name="constrainingWidth"/></param>
		/// <returns>The required size</returns>
		internal Size MeasureString(string text, ref AppearanceData appData, int constrainingWidth, bool wrapText)
		{
			// Every step below needs the owning control; its font is the fallback when the
			// appearance sets no font.
			UltraTree tree = this.column.Control;

			if (tree == null)
				return Size.Empty;

			Font fontOverride = null;
			Graphics graphics = TreeUtils.GetCachedGraphics(tree);

			// get the font
			Font fontToUse = ((Control)tree).Font;

			// check if the appearance changes the font
			if (appData.HasFontData == true)
			{
				// note that we don't have to worry about disposing them since
				// the appearance has already been resolved into a member appearance
				fontOverride = appData.CreateFont(fontToUse);

				// if we got back a non-null, use it instead
				if (fontOverride != null)
					fontToUse = fontOverride;
			}
            
			SizeF size = SizeF.Empty;

			// A constraining width of zero means unbounded, so wrapping is only honoured when a
			// positive width is given.
			if (wrapText == false || constrainingWidth == 0)
			{
				size = DrawUtility.MeasureString(graphics,text, fontToUse, DrawUtility.GetGdiDrawStringFlags(tree));
			}
			else
			{
				size = DrawUtility.MeasureString(graphics,text, fontToUse, constrainingWidth, DrawUtility.GetGdiDrawStringFlags(tree));
			}

			// if we had to create an overridden font, dispose it now 
			if (fontOverride != null)
				fontOverride.Dispose();

			// The cached graphics object must be released on every call; an exception thrown while
			// measuring would skip this release.
			TreeUtils.ReleaseCachedGraphics(tree, graphics);

			// Rounds up so the text is never clipped, e.g. a measured 37.2 x 13.01 becomes 38 x
			// 14.
			return new Size(
				(int)Math.Ceiling((double)size.Width), 
				(int)Math.Ceiling((double)size.Height));

		}
		#endregion //MeasureString

		#endregion //Methods	
	}
}
