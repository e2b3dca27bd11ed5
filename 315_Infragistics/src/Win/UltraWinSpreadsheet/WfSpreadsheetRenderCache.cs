/*
 * Measures text and caches GDI resources for the WinForms spreadsheet renderer. Cell and header
 * text is measured with a cached reference Graphics and zoom-scaled fonts. The results are divided
 * by the zoom, so sizes come back in unzoomed units. String values are measured as plain text
 * unless their format needs rich layout; in that case they are first built into formatted text and
 * parsed. Fonts, brushes, the Graphics and the text-metrics providers are stored through the base
 * class's GetCachedResource and CacheResource. Keys are the cell format, a color, null or one of
 * the private key objects.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using Infragistics.Controls;
using Infragistics.Controls.Grids;
using Infragistics.Controls.Grids.Core;
using Infragistics.Documents.Excel;
using System.Drawing;
using Infragistics.Win;
using Infragistics.Shared;
using Infragistics.Win.UltraWinSpreadsheet.UIElements;
using Infragistics.Win.FormattedLinkLabel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSpreadsheet
{
	internal class WfSpreadsheetRenderCache : SpreadsheetRenderCache
	{
		#region Constants

		/// <summary>
		/// Each key is a distinct object instance, so it can never equal a format, a color or
		/// another key in the resource cache.
		/// </summary>
		private static readonly object
			ScaleHeaderFontKey = new object(),
			ScaleToFitFontKey = new object(),
			UnderlineMetricsKey = new object()
			;

		#endregion // Constants

		#region Variables

		internal readonly UltraSpreadsheet Control;

		/// <summary>
		/// Zoom level the cached header font was built for; a call with any other zoom discards and
		/// rebuilds that font.
		/// </summary>
		private double _scaledHeaderFontZoom;

		#endregion // Variables

		#region ScaledFontCache (Nested Class)

		/// <summary>
		/// Holds scale-to-fit fonts keyed by format and rounded point size; disposing it disposes
		/// every font it contains.
		/// </summary>
		private class ScaledFontCache : IDisposable
		{
			#region Variables

			internal readonly Dictionary<Tuple<WorksheetCellFormatData, float>, Font> Fonts = new Dictionary<Tuple<WorksheetCellFormatData, float>, Font>();

			#endregion // Variables

			#region IDisposable Members

			public void Dispose()
			{
				foreach ( var kvp in this.Fonts )
					kvp.Value.Dispose();
			}

			#endregion // IDisposable Members
		}

		#endregion // ScaledFontCache (Nested Class)

		#region Constructor

		internal WfSpreadsheetRenderCache(UltraSpreadsheet control)
			: base( true )
		{
			this.Control = control;
		}

		#endregion // Constructor

		#region Workbook

		public override Workbook Workbook
		{
			get 
			{
				return this.Control.Workbook;
			}
		}

		#endregion // Workbook

		#region Base Class Overrides

		#region CalculateHeaderTextHeight

		protected override double CalculateHeaderTextHeight( IWorkbookFont font, double zoomLevel, string text )
		{
			return this.GetHeaderTextSize( font, zoomLevel, text ).Height;
		}

		#endregion // CalculateHeaderTextHeight

		#region CalculateHeaderTextWidth

		protected override double CalculateHeaderTextWidth( IWorkbookFont font, double zoomLevel, string text )
		{
			return this.GetHeaderTextSize( font, zoomLevel, text ).Width;
		}

		public override double CalculateHeaderTextWidth( SpreadsheetScrollRegion scrollRegion, string text )
		{
			return this.GetHeaderTextSize( scrollRegion, text ).Width;
		}

		#endregion // CalculateHeaderTextWidth

		#region ClearOverride

		protected override void ClearOverride()
		{
		}

		#endregion // ClearOverride

		#region CreateDisplayTextMetricsProvider

		public override TextMetricsProviderBase CreateDisplayTextMetricsProvider( double scaleFactor )
		{
			// Builds a new provider on every call at the requested scale; nothing is cached here.
			return new WinFormsTextMetricsProvider( this.Control.Implementation.Workbook, true, (float)scaleFactor );
		}

		#endregion // CreateDisplayTextMetricsProvider

		#region CreateSpreadsheetText

		#region CreateParsedFormattedText

		internal ParsedFormattedTextValue CreateParsedFormattedText( Infragistics.Documents.Excel.FormattedText ft, bool isVisitedHyperlink, double zoomFactor, bool wrapText )
		{
			var formattedText = Infragistics.Controls.Grids.Core.SpreadsheetUtilities.CreateFormattedTextDocument( ft, isVisitedHyperlink );
			return this.CreateParsedFormattedText( zoomFactor, formattedText, wrapText );
		}

		internal ParsedFormattedTextValue CreateParsedFormattedText( FormattedString fs, WorksheetCellFormatData format, IGTextAlignment textAlignment, bool isVisitedHyperlink, double zoomFactor, bool wrapText )
		{
			var formattedText = Infragistics.Controls.Grids.Core.SpreadsheetUtilities.CreateFormattedTextDocument( fs, textAlignment, format, isVisitedHyperlink );
			return this.CreateParsedFormattedText( zoomFactor, formattedText, wrapText );
		}

		internal ParsedFormattedTextValue CreateParsedFormattedText( string value, WorksheetCellFormatData format, IGTextAlignment textAlignment, bool isVisitedHyperlink, double zoomFactor, bool wrapText )
		{
			var formattedText = Infragistics.Controls.Grids.Core.SpreadsheetUtilities.CreateFormattedTextDocument( value, this.Control.Workbook, textAlignment, format, isVisitedHyperlink );
			return this.CreateParsedFormattedText( zoomFactor, formattedText, wrapText );
		}

		/// <summary>
		/// Builds the formatted text for the given zoom and wrap setting, then parses it into the
		/// value used for measuring.
		/// </summary>
		private ParsedFormattedTextValue CreateParsedFormattedText( double zoomFactor, IGFormattedTextDocument igFormattedTextDocument, bool wrapText )
		{
			Exception exception;
			return ParsedFormattedTextValue.ParseFormattedText( SpreadsheetUtilities.CreateFormattedText( igFormattedTextDocument, this.Control.Workbook, zoomFactor, wrapText ), out exception );
		}

		#endregion //CreateParsedFormattedText

		public override SpreadsheetText CreateSpreadsheetText( FormattedString fs, WorksheetCellFormatData format, double availableWidth, IGTextAlignment textAlignment, bool wrapText, bool isVisitedHyperlink, double zoomFactor, Color foreground )
		{
			var formattedText = this.CreateParsedFormattedText( fs, format, textAlignment, isVisitedHyperlink, zoomFactor, wrapText );

			return this.CreateSpreadsheetText( format, availableWidth, wrapText, zoomFactor, formattedText );
		}

		/// <summary>
		/// Measures at zoomed pixel size and converts back to unzoomed units. The available width
		/// is multiplied by the zoom and floored, and 4 pixels of padding are removed from the
		/// measured width. Both sides are then divided by the zoom and rounded up. Example: zoom
		/// 1.5 and a measured size of 154 by 30 give 100 by 20.
		/// </summary>
		private SpreadsheetText CreateSpreadsheetText( WorksheetCellFormatData format, double availableWidth, bool wrapText, double zoomFactor, ParsedFormattedTextValue formattedText )
		{
			var c = this.Control;
			Font font = this.GetWinFormsTextMetricsProviderFont( format );

			// CacheResource returns the object it stores, so one reference Graphics is created on
			// first use and then reused.
			Graphics g = this.GetCachedResource<Graphics>( true, null ) ??
				this.CacheResource<Graphics>( true, DrawUtility.CreateReferenceGraphicsNoWarn( Control ), null );

			AppearanceData appearance = new AppearanceData();

			Size textSize = formattedText.CalcSize( g, font, ref appearance, (int)Math.Floor( availableWidth * zoomFactor ),
				wrapText ? DefaultableBoolean.True : DefaultableBoolean.False,
				DrawUtility.GetGdiDrawStringFlags( c ) | GdiDrawStringFlags.MeasureTrailingSpaces,
				false );

			int padding = 4;
			textSize = new Size( (int)Math.Ceiling( ( textSize.Width - padding ) / zoomFactor ), (int)Math.Ceiling( textSize.Height / zoomFactor ) );

			return new WfSpreadsheetText( textSize, format, formattedText );
		}

		public override SpreadsheetText CreateSpreadsheetText( IGFormattedTextDocument text, WorksheetCellFormatData format, double availableWidth, IGTextAlignment textAlignment, bool wrapText, bool isVisitedHyperlink, double zoomFactor, Color foreground )
		{
			var formattedText = this.CreateParsedFormattedText( zoomFactor, text, wrapText );

			return this.CreateSpreadsheetText( format, availableWidth, wrapText, zoomFactor, formattedText );
		}

		public override SpreadsheetText CreateSpreadsheetText( string text, WorksheetCellFormatData format, double availableWidth, IGTextAlignment textAlignment, bool wrapText, bool isVisitedHyperlink, double zoomFactor, Color foreground )
		{
			// Subscript, superscript, distributed or justified alignment and double underline need
			// the formatted-text path; any other string is measured directly.
			if ( ShouldUseFormattedTextForStringValue( format ) )
			{
				var formattedText = this.CreateParsedFormattedText( text, format, textAlignment, isVisitedHyperlink, zoomFactor, wrapText );

				return this.CreateSpreadsheetText( format, availableWidth, wrapText, zoomFactor, formattedText );
			}

			Graphics g = this.GetCachedResource<Graphics>( true, null );

			if ( g == null )
			{
				g = DrawUtility.CreateReferenceGraphicsNoWarn( Control );
				this.CacheResource<Graphics>( true, g, null );
			}

			Font font = this.GetWinFormsTextMetricsProviderFont( format );

			// As in the formatted path, the available width is scaled by the zoom.
			SizeF textSize = Control.MeasureStringF( g, text, font, (int)Math.Floor( availableWidth * this.ZoomFactor ), null, GdiDrawStringFlags.MeasureTrailingSpaces, null );

			// The width and height are divided by the cache's ZoomFactor.
			textSize.Width /= (float)this.ZoomFactor;
			textSize.Height /= (float)this.ZoomFactor;

			// Unlike the formatted path, no padding is removed; Size.Ceiling rounds each side up,
			// so 33.2 by 12.1 becomes 34 by 13.
			return new WfSpreadsheetText( Size.Ceiling( textSize ), format, text );
		}
		#endregion // CreateSpreadsheetText
		#region GetBrush

		/// <summary>
		/// One brush is kept per color and reused on later calls.
		/// </summary>
		internal SolidBrush GetBrush( Color color )
		{
			return this.GetCachedResource<SolidBrush>( true, color ) ??
				this.CacheResource<SolidBrush>( true, new SolidBrush( color ), color );
		}

		#endregion // GetBrush

		#region GetHeaderTextSize

		internal Size GetHeaderTextSize( SpreadsheetScrollRegion scrollRegion, string text )
		{
			return this.GetHeaderTextSize( scrollRegion.HeaderFont, scrollRegion.ZoomLevel, text );
		}

		/// <summary>
		/// The header font is scaled to the zoom and measured with no width limit. The size is
		/// divided by the zoom and rounded up, so 80 by 36 at zoom 2 gives 40 by 18. The borrowed
		/// Graphics is released in the finally block even when measuring throws.
		/// </summary>
		internal Size GetHeaderTextSize( IWorkbookFont headerFont, double zoomLevel, string text )
		{
			IWorkbookFont font = headerFont;
			float zoom = (float)zoomLevel;
			Font scaledFont = this.GetScaledHeaderFont( font, zoom );
			Graphics g = DrawUtility.GetCachedGraphics( this.Control );

			try
			{
				SizeF size = this.Control.MeasureStringF( g, text, scaledFont, 0, null, GdiDrawStringFlags.MeasureTrailingSpaces, null );

				if ( zoom != 1f )
				{
					size.Width /= zoom;
					size.Height /= zoom;
				}

				return Size.Ceiling( size );
			}
			finally
			{
				DrawUtility.ReleaseCachedGraphics( g );
			}
		}

		#endregion // GetHeaderTextSize

		#region GetScaledFont

		/// <summary>
		/// The resolved font height is in twentieths of a point, so 220 at zoom 1.5 gives 11 × 1.5
		/// = 16.5 points. The cache key is the format alone, so a font created at one zoom is
		/// returned for later calls with the same format until that resource is released.
		/// </summary>
		internal Font GetScaledFont( WorksheetCellFormatData format, double zoomLevel )
		{
			Font font = this.GetCachedResource<Font>( true, format );

			if ( font == null )
			{
				float points = format.FontHeightResolved / 20f * (float)zoomLevel;

				font = this.CreateScaledFont( format, points );
				this.CacheResource<Font>( true, font, format );
			}

			return font;
		}

		#endregion // GetScaledFont

		#region GetScaledToFitFont
		/// <summary>
		/// Scale-to-fit fonts are kept in their own ScaledFontCache, keyed by format and whole
		/// point size, so sizes at different zooms can coexist.
		/// </summary>
		internal Font GetScaledToFitFont( WorksheetCellFormatData format, double zoomLevel )
		{
			var cache = this.GetCachedResource<ScaledFontCache>( true, ScaleToFitFontKey );

			if ( cache == null )
			{
				cache = new ScaledFontCache();
				this.CacheResource<ScaledFontCache>( true, cache, ScaleToFitFontKey );
			}

			float points =  format.FontHeightResolved / 20f * (float)zoomLevel;

			// Subtracting 0.5 and truncating gives a whole size no larger than the exact one, with
			// a minimum of 1. Example: 220 at zoom 0.8 gives 8.8, which becomes 8; at zoom 0.1 it
			// gives 1.1, which becomes 0 and is then raised to 1.
			points = Math.Max( 1f, ( (float)(int)( points - .5f ) ) );

			Tuple<WorksheetCellFormatData, float> key = Tuple.Create( format, points );
			Font font;
			if ( !cache.Fonts.TryGetValue( key, out font ) )
			{
				font = this.CreateScaledFont( format, points );
				cache.Fonts[ key ] = font;
			}

			return font;
		}

		/// <summary>
		/// Only Single and Double underline carry over; every other resolved underline style
		/// becomes None.
		/// </summary>
		internal Font CreateScaledFont( WorksheetCellFormatData format, float points )
		{
			FontUnderlineStyle fontUnderlineStyle = FontUnderlineStyle.None;
			switch (format.FontUnderlineStyleResolved)
			{
				case FontUnderlineStyle.Single:
					fontUnderlineStyle = FontUnderlineStyle.Single;
					break;
				case FontUnderlineStyle.Double:
					fontUnderlineStyle = FontUnderlineStyle.Double;
					break;
			}
			return Infragistics.Documents.Excel.Utilities.CreateFont(format.FontNameResolved, 
				points, 
				format.FontBoldResolved, 
				format.FontItalicResolved,
				format.FontStrikeoutResolved,
				fontUnderlineStyle);
		}
		#endregion // GetScaledToFitFont

		#region GetScaledHeaderFont

		internal Font GetScaledHeaderFont( SpreadsheetScrollRegion scrollRegion )
		{
			return GetScaledHeaderFont( scrollRegion.HeaderFont, scrollRegion.ZoomLevel );
		}

		/// <summary>
		/// A single header-font slot is kept. It is rebuilt when the zoom differs from the stored
		/// zoom, and the header font itself is not part of the key.
		/// </summary>
		private Font GetScaledHeaderFont( IWorkbookFont headerFont, double zoomLevel )
		{
			Font font = this.GetCachedResource<Font>( true, ScaleHeaderFontKey );

			if ( _scaledHeaderFontZoom != zoomLevel )
			{
				font = null;
				this.ReleaseShortTermResource( ScaleHeaderFontKey );
			}

			if ( font == null )
			{
				IWorkbookFont font1 = headerFont;
				float zoom = (float)zoomLevel;

				font = Infragistics.Documents.Excel.Utilities.CreateFont( 
					font1.Name, 
					font1.Height / 20f * zoom,
					font1.Bold,
					font1.Italic,
					font1.Strikeout,
					font1.UnderlineStyle );

				this.CacheResource<Font>( true, font, ScaleHeaderFontKey );

				_scaledHeaderFontZoom = zoomLevel;
			}

			return font;
		}

		#endregion // GetScaledHeaderFont

		internal Font GetWinFormsTextMetricsProviderFont( WorksheetCellFormatData format )
		{
			// The provider is created once and cached; GetUnderlineHeight keeps its own provider.
			var textMetricsProvider = this.GetCachedResource<WinFormsTextMetricsProvider>( true, null );
			// The provider is built with the cache's zoom factor at the time it is first
			// requested.
			if ( textMetricsProvider == null )
			{
				textMetricsProvider = new WinFormsTextMetricsProvider( this.Control.Workbook, true, (float)this.ZoomFactor );
				this.CacheResource<WinFormsTextMetricsProvider>( true, textMetricsProvider, null );
			}

			return textMetricsProvider.GetFont( format );
		}

		#region GetUnderlineHeight

		public override double GetUnderlineHeight( WorksheetCellFormatData format, double dpiY )
		{
			// A separate key keeps this provider apart from the font provider stored under the
			// null key.
			WinFormsTextMetricsProvider metrics = this.GetCachedResource<WinFormsTextMetricsProvider>( true, UnderlineMetricsKey );

			if ( metrics == null )
			{
				// This provider is cached separately and uses these arguments (false, scale 1).
				metrics = this.CacheResource<WinFormsTextMetricsProvider>( true, 
															new WinFormsTextMetricsProvider( this.Control.Implementation.Workbook, false, 1f ), 
															UnderlineMetricsKey );
			}

			double underlineHeight = metrics.GetUnderlineHeight( format );

			return underlineHeight;
		}

		#endregion // GetUnderlineHeight

		#region IsTransparentResource

		/// <summary>
		/// A resource counts as transparent when its resolved color is empty or has zero alpha.
		/// </summary>
		public override bool IsTransparentResource( SpreadsheetResourceId id )
		{
			Color color = this.Control.SpreadsheetLook.GetResolvedColor( id, false );
			return color.IsEmpty || color.A == 0;
		}

		#endregion // IsTransparentResource

		#region ShouldUseFormattedTextForStringValue

		/// <summary>
		/// Returns true when any of four format traits needs rich layout; otherwise plain-string
		/// measuring is enough.
		/// </summary>
		internal static bool ShouldUseFormattedTextForStringValue( WorksheetCellFormatData format )
		{
			FontSuperscriptSubscriptStyle style = format.FontSuperscriptSubscriptStyleResolved;

			if ( style == FontSuperscriptSubscriptStyle.Subscript || style == FontSuperscriptSubscriptStyle.Superscript )
				return true;

			HorizontalCellAlignment hAlign = format.AlignmentResolved;

			if ( hAlign == HorizontalCellAlignment.Distributed || hAlign == HorizontalCellAlignment.Justify )
				return true;

			VerticalCellAlignment vAlign = format.ComputedVerticalAlignment;

			if ( vAlign == VerticalCellAlignment.Distributed || vAlign == VerticalCellAlignment.Justify )
				return true;

			if ( format.FontUnderlineStyleResolved == FontUnderlineStyle.Double )
				return true;

			return false;
		}

		#endregion // ShouldUseFormattedTextForStringValue

		#endregion // Base Class Overrides
	}
}
