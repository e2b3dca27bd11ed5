/*
 * Holds a measured text size in unzoomed units, together with the cell format and the value that
 * was measured. The value is a plain string or a parsed formatted text, depending on which
 * constructor built it.
 */
using Infragistics.Controls.Grids.Core;
using Infragistics.Documents.Excel;
using System.Drawing;
using Infragistics.Win.FormattedLinkLabel;


namespace Infragistics.Win.UltraWinSpreadsheet
{
	internal class WfSpreadsheetText : SpreadsheetText
	{
		private double _height;
		private double _width;

		internal readonly WorksheetCellFormatData Format;
		/// <summary>
		/// Either a string or a ParsedFormattedTextValue; readers must check its type.
		/// </summary>
		internal readonly object Value;
		/// <summary>
		/// A mutable slot that this class never sets.
		/// </summary>
		internal ParsedFormattedTextValue CachedShrinkToFitParsedFormattedTextValue;

		public WfSpreadsheetText( Size textSize, WorksheetCellFormatData format, string text )
		{
			this._height = textSize.Height;
			this._width = textSize.Width;
			this.Format = format;
			this.Value = text;
		}

		public WfSpreadsheetText( Size textSize, WorksheetCellFormatData format, ParsedFormattedTextValue formattedValue )
		{
			this._height = textSize.Height;
			this._width = textSize.Width;
			this.Format = format;
			this.Value = formattedValue;
		}

		public override double Height
		{
			get
			{
				return this._height;
			}
		}

		public override double Width
		{
			
			get
			{
				return this._width;
			}
		}
	}
}
