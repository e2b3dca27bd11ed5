/*
 * Builds and caches the report-document drawing objects (brushes, pens, fonts, text styles,
 * borders, backgrounds, alignments and fixed sizes) that grid export derives from WinForms
 * appearance data, so each distinct combination is created once per cache and then reused. Each
 * public getter builds a key and looks it up in its own lazily created Dictionary; on a miss it
 * calls the matching Create method, which builds the object, usually calls Seal on it, and the
 * getter stores it. Some getters chain: GetStyle goes through GetFont, GetCachedFont and GetBrush,
 * GetBrush picks between the solid, hatch and gradient caches, and GetBorders goes through
 * GetBorder. A static hatch-style table is shared by every instance. A small list of
 * System.Drawing fonts and a measuring Graphics are owned by the instance and released by Dispose.
 */
using System;
using Infragistics.Win;
using Infragistics.Documents.Reports.Report.Text;
using Infragistics.Documents.Reports.Report;
using System.Drawing.Text;
using Infragistics.Documents.Reports.Report.Section;
using System.Collections.Generic;
using Infragistics.Documents.Reports.Graphics;

namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	/// <summary>
	/// Holds one set of caches per instance; an object returned from a cache hit is the same
	/// instance returned earlier, so callers share it.
	/// </summary>
	internal class GraphicsCache : IDisposable
	{
		#region HatchStyleTable

		/// <summary>
		/// Maps each BackHatchStyle either to its resolved HatchStyle or to the nullHatchStyle
		/// sentinel; it is static, so resolutions made by one cache are seen by all of them.
		/// </summary>
		static private System.Collections.Hashtable hatchStyleTable;
		/// <summary>
		/// Sentinel stored for a BackHatchStyle whose name failed to parse, so later lookups return
		/// false at once instead of repeating Enum.Parse and its exception.
		/// </summary>
		static private object nullHatchStyle = new object();
		static private System.Collections.Hashtable HatchStyleTable
		{
			get
			{
				if ( hatchStyleTable == null )
				{
					hatchStyleTable = new System.Collections.Hashtable( );
				}

				return hatchStyleTable;
			}
		}

		#endregion // HatchStyleTable

		#region BrushInfoBase class

		/// <summary>
		/// Base key for the hatch and gradient brush tables; equality compares both colors through
		/// ColorSelector.IsSameColor.
		/// </summary>
		abstract class BrushInfoBase
		{
			System.Drawing.Color color1;
			System.Drawing.Color color2;

			internal BrushInfoBase( System.Drawing.Color color1, System.Drawing.Color color2 )
			{
				this.color1 = color1;
				this.color2 = color2;
			}

			public override bool Equals( object obj )
			{
				if ( !( obj is BrushInfoBase ) )
					return false;

				BrushInfoBase otherBrushInfo = (BrushInfoBase)obj;
				return UltraImageEditor.ColorSelector.IsSameColor( this.color1, otherBrushInfo.color1 ) &&
					UltraImageEditor.ColorSelector.IsSameColor( this.color2, otherBrushInfo.color2 );
			}

			public override int GetHashCode( )
			{
				// Combines the two color hashes, with the second shifted left by eight bits, so
				// keys that compare equal feed the Dictionary the same hash.
				return color1.GetHashCode( ) | ( color2.GetHashCode( ) << 8 );
			}

			public System.Drawing.Color Color1
			{
				get
				{
					return this.color1;
				}
			}

			public System.Drawing.Color Color2
			{
				get
				{
					return this.color2;
				}
			}
		}

		#endregion // BrushInfoBase class

		#region GradientBrushInfo class

		/// <summary>
		/// Key for GradientBrushTable: the two colors plus the gradient style.
		/// </summary>
		private class GradientBrushInfo : BrushInfoBase
		{
			private GradientStyle backGradientStyle;

			internal GradientBrushInfo( System.Drawing.Color color1, System.Drawing.Color color2, GradientStyle backGradientStyle )
				: base( color1, color2 )
			{
				this.backGradientStyle = backGradientStyle;
			}

			public override bool Equals( object obj )
			{
				// The type test comes first, so a HatchBrushInfo with the same colors never equals
				// a GradientBrushInfo, even though both derive from BrushInfoBase.
				if ( !( obj is GradientBrushInfo ) )
					return false;

				GradientBrushInfo otherGradientBrushInfo = (GradientBrushInfo)obj;
				return base.Equals( obj ) &&
					( this.backGradientStyle == otherGradientBrushInfo.backGradientStyle );
			}

			public override int GetHashCode( )
			{
				// Mixes the gradient style in at bit 16, above the two color hashes of the base.
				return base.GetHashCode( ) | ( this.backGradientStyle.GetHashCode( ) << 16 );
			}

			public GradientStyle BackGradientStyle
			{
				get
				{
					return this.backGradientStyle;
				}
			}
		}

		#endregion // GradientBrushInfo class

		#region HatchBrushInfo class

		/// <summary>
		/// Key for HatchBrushTable: the two colors plus the hatch style.
		/// </summary>
		private class HatchBrushInfo : BrushInfoBase
		{
			private BackHatchStyle backHatchStyle;

			internal HatchBrushInfo( System.Drawing.Color color1, System.Drawing.Color color2, BackHatchStyle backHatchStyle )
				: base( color1, color2 )
			{
				this.backHatchStyle = backHatchStyle;
			}

			public override bool Equals( object obj )
			{
				if ( !( obj is HatchBrushInfo ) )
					return false;

				HatchBrushInfo otherHatchBrushInfo = (HatchBrushInfo)obj;
				return base.Equals( obj ) &&
					( this.backHatchStyle == otherHatchBrushInfo.backHatchStyle );
			}

			public override int GetHashCode( )
			{
				return base.GetHashCode( ) | ( this.backHatchStyle.GetHashCode( ) << 16 );
			}

			public BackHatchStyle BackHatchStyle
			{
				get
				{
					return this.backHatchStyle;
				}
			}
		}

		#endregion // HatchBrushInfo class

		#region PenInfo class

		/// <summary>
		/// Key for PenTable: a pen is identified by its color and its border style only.
		/// </summary>
		private class PenInfo
		{
			private System.Drawing.Color color;
			private UIElementBorderStyle borderStyle;

			internal PenInfo( System.Drawing.Color color, UIElementBorderStyle borderStyle )
			{
				this.color = color;
				this.borderStyle = borderStyle;
			}

			public override bool Equals( object obj )
			{
				if ( !( obj is PenInfo ) )
					return false;

				PenInfo otherPenInfo = (PenInfo)obj;
				// Colors are matched with IsSameColor and the style with ==; both must match for a
				// cache hit.
				return UltraImageEditor.ColorSelector.IsSameColor( this.color, otherPenInfo.Color ) &&
					( this.borderStyle == otherPenInfo.BorderStyle );
			}

			public override int GetHashCode( )
			{
				return color.GetHashCode( ) | ( borderStyle.GetHashCode( ) << 8 );
			}

			public System.Drawing.Color Color
			{
				get
				{
					return this.color;
				}
			}

			public UIElementBorderStyle BorderStyle
			{
				get
				{
					return this.borderStyle;
				}
			}
		}

		#endregion // PenInfo class

		#region StyleInfo class

		/// <summary>
		/// Key for StyleTable; its Font and Brush come from this cache's own tables, so repeated
		/// requests for the same appearance pass the same instances.
		/// </summary>
		private class StyleInfo
		{
			private Font font;
			private Brush brush;

			internal StyleInfo( Font font, Brush brush )
			{
				this.font = font;
				this.brush = brush;
			}

			public override bool Equals( object obj )
			{
				if ( !( obj is StyleInfo ) )
					return false;

				StyleInfo otherStyleInfo = (StyleInfo)obj;
				// Both parts are compared with ==.
				return ( otherStyleInfo.Font == this.Font ) && ( otherStyleInfo.Brush == this.Brush );
			}

			public override int GetHashCode( )
			{
				return this.Font.GetHashCode( ) | ( this.Brush.GetHashCode( ) << 8 );
			}

			public Font Font
			{
				get
				{
					return this.font;
				}
			}

			public Brush Brush
			{
				get
				{
					return this.brush;
				}
			}
		}

		#endregion // StyleInfo class

		#region AlignmentInfo class

		/// <summary>
		/// Key shared by ContentAlignmentTable and TextAlignmentTable; the same pair yields one
		/// ContentAlignment and one separate TextAlignment.
		/// </summary>
		private class AlignmentInfo
		{
			private Alignment hAlign;
			private Alignment vAlign;

			internal AlignmentInfo( Alignment hAlign, Alignment vAlign )
			{
				this.hAlign = hAlign;
				this.vAlign = vAlign;
			}

			public override bool Equals( object obj )
			{
				if ( !( obj is AlignmentInfo ) )
					return false;

				AlignmentInfo otherAlignmentInfo = (AlignmentInfo)obj;
				return ( otherAlignmentInfo.HAlign == this.HAlign ) &&
					( otherAlignmentInfo.VAlign == this.VAlign );
			}

			public override int GetHashCode( )
			{
				return this.HAlign.GetHashCode( ) | ( this.VAlign.GetHashCode( ) << 8 );
			}

			public Alignment HAlign
			{
				get
				{
					return this.hAlign;
				}
			}

			public Alignment VAlign
			{
				get
				{
					return this.vAlign;
				}
			}
		}

		#endregion // AlignmentInfo class

		#region BackgroundTable

		/// <summary>
		/// Backgrounds keyed by the brush that fills them.
		/// </summary>
		private Dictionary<Brush, Background> backgroundTable;
		private Dictionary<Brush, Background> BackgroundTable
		{
			get
			{
				if ( this.backgroundTable == null )
				{
					this.backgroundTable = new Dictionary<Brush, Background>( );

				}
				return this.backgroundTable;
			}
		}

		#endregion // BackgroundTable
		#region BorderTable

		/// <summary>
		/// Single Border objects keyed by pen; CreateBorders also draws from this table.
		/// </summary>
		private Dictionary<Pen, Border> borderTable;
		private Dictionary<Pen, Border> BorderTable
		{
			get
			{
				if ( this.borderTable == null )
				{
					this.borderTable = new Dictionary<Pen, Border>( );

				}
				return this.borderTable;
			}
		}

		#endregion // BorderTable
		#region BordersTable

		/// <summary>
		/// Borders objects keyed by pen, each with All set to the Border cached for that pen.
		/// </summary>
		private Dictionary<Pen, Borders> bordersTable;
		private Dictionary<Pen, Borders> BordersTable
		{
			get
			{
				if ( this.bordersTable == null )
				{
					this.bordersTable = new Dictionary<Pen, Borders>( );

				}

				return this.bordersTable;
			}
		}

		#endregion // BordersTable

		#region ContentAlignmentTable

		private Dictionary<AlignmentInfo, ContentAlignment> contentAlignmentTable;
		private Dictionary<AlignmentInfo, ContentAlignment> ContentAlignmentTable
		{
			get
			{
				if ( this.contentAlignmentTable == null )
				{
					this.contentAlignmentTable = new Dictionary<AlignmentInfo, ContentAlignment>( );

				}
				return this.contentAlignmentTable;
			}
		}

		#endregion // ContentAlignmentTable
		#region FixedHeightTable

		/// <summary>
		/// Keys are float heights matched exactly; for example 12f and 12.0001f get two separate
		/// FixedHeight entries.
		/// </summary>
		private Dictionary<float, FixedHeight> fixedHeightTable;
		private Dictionary<float, FixedHeight> FixedHeightTable
		{
			get
			{
				if ( this.fixedHeightTable == null )
				{
					this.fixedHeightTable = new Dictionary<float, FixedHeight>( );

				}
				return this.fixedHeightTable;
			}
		}

		#endregion // FixedHeightTable

		#region FixedWidthTable

		/// <summary>
		/// Keys are float widths matched exactly, as with FixedHeightTable.
		/// </summary>
		private Dictionary<float, FixedWidth> fixedWidthTable;
		private Dictionary<float, FixedWidth> FixedWidthTable
		{
			get
			{
				if ( this.fixedWidthTable == null )
				{
					this.fixedWidthTable = new Dictionary<float, FixedWidth>( );

				}

				return this.fixedWidthTable;
			}
		}

		#endregion // FixedWidthTable

		#region FontCache

		/// <summary>
		/// Eviction runs only when the list already holds more than five fonts; with 5 the new font
		/// is inserted without removal (6), and with 6 one is removed first and then one added, so
		/// the list stays at six at most.
		/// </summary>
		private const int MaxCachedFonts = 5;
		private List<System.Drawing.Font> fontCache;
		private List<System.Drawing.Font> FontCache
		{
			get
			{
				if ( this.fontCache == null )
				{
					// The capacity passed here only presizes the list; it does not bound it.
					this.fontCache = new List<System.Drawing.Font>( MaxCachedFonts - 1 );
				}

				return this.fontCache;
			}
		}

		#endregion // FontCache

		#region FontTable

		/// <summary>
		/// Maps the System.Drawing fonts returned by GetCachedFont to their report Font
		/// counterparts.
		/// </summary>
		private Dictionary<System.Drawing.Font, Font> fontTable;
		private Dictionary<System.Drawing.Font, Font> FontTable
		{
			get
			{
				if ( this.fontTable == null )
				{
					this.fontTable = new Dictionary<System.Drawing.Font, Font>( );

				}
				return this.fontTable;
			}
		}

		#endregion // FontTable
		#region GradientBrushTable

		private Dictionary<GradientBrushInfo, Brush> gradientBrushTable;
		private Dictionary<GradientBrushInfo, Brush> GradientBrushTable
		{
			get
			{
				if ( this.gradientBrushTable == null )
				{
					this.gradientBrushTable = new Dictionary<GradientBrushInfo, Brush>( );
				}
				return this.gradientBrushTable;
			}
		}

		#endregion // GradientBrushTable
		#region GraphicsForStringMeasuring

		private System.Drawing.Bitmap bitmapForGraphics;
		/// <summary>
		/// Created together with bitmapForGraphics on first access and released together with it in
		/// Dispose.
		/// </summary>
		private System.Drawing.Graphics graphicsForStringMeasuring;
		internal System.Drawing.Graphics GraphicsForStringMeasuring
		{
			get
			{
				if ( this.graphicsForStringMeasuring == null )
				{
					// A 1x1 bitmap is enough because the Graphics is used only for measurement,
					// not for drawing output.
					this.bitmapForGraphics = new System.Drawing.Bitmap( 1, 1, System.Drawing.Imaging.PixelFormat.Format24bppRgb );
					this.graphicsForStringMeasuring = System.Drawing.Graphics.FromImage( this.bitmapForGraphics );
					// Measurements made through this Graphics come back in points.
					this.graphicsForStringMeasuring.PageUnit = System.Drawing.GraphicsUnit.Point;
				}
				return this.graphicsForStringMeasuring;
			}
		}

		#endregion // GraphicsForStringMeasuring

		#region HatchBrushTable

		private Dictionary<HatchBrushInfo, Brush> hatchBrushTable;
		private Dictionary<HatchBrushInfo, Brush> HatchBrushTable
		{
			get
			{
				if ( this.hatchBrushTable == null )
				{
					this.hatchBrushTable = new Dictionary<HatchBrushInfo, Brush>( );
				}

				return this.hatchBrushTable;
			}
		}

		#endregion // HatchBrushTable

		#region PenTable

		private Dictionary<PenInfo, Pen> penTable;
		private Dictionary<PenInfo, Pen> PenTable
		{
			get
			{
				if ( this.penTable == null )
				{
					this.penTable = new Dictionary<PenInfo, Pen>( );
				}

				return this.penTable;
			}
		}

		#endregion // PenTable

		#region Report

		/// <summary>
		/// Created on first use; in this code it serves only to host Section.
		/// </summary>
		Documents.Reports.Report.Report report;
		private Documents.Reports.Report.Report Report
		{
			get
			{
				if ( this.report == null )
				{
					this.report = new Documents.Reports.Report.Report( );
				}

				return this.report;
			}
		}

		#endregion // Report

		#region Section

		ISection section;
		private ISection Section
		{
			get
			{
				if ( this.section == null )
				{
					// Added once to the report and reused; MeasureFormattedText passes it to
					// Utilities.MeasureFormattedText.
					this.section = this.Report.AddSection( );
				}
				return this.section;
			}
		}

		#endregion // Section

		#region SolidColorBrushTable

		/// <summary>
		/// May hold null values: CreateSolidBrush returns null for empty or fully transparent
		/// colors, and GetSolidBrush stores that null, so later lookups for such colors return null
		/// without calling CreateSolidBrush again.
		/// </summary>
		private Dictionary<System.Drawing.Color, SolidColorBrush> solidColorBrushTable;
		private Dictionary<System.Drawing.Color, SolidColorBrush> SolidColorBrushTable
		{
			get
			{
				if ( this.solidColorBrushTable == null )
				{
					this.solidColorBrushTable = new Dictionary<System.Drawing.Color, SolidColorBrush>( );
				}

				return this.solidColorBrushTable;
			}
		}

		#endregion // SolidColorBrushTable

		#region StyleTable

		/// <summary>
		/// Styles keyed by their font and brush pair.
		/// </summary>
		private Dictionary<StyleInfo, Style> styleTable;
		private Dictionary<StyleInfo, Style> StyleTable
		{
			get
			{
				if ( this.styleTable == null )
				{
					this.styleTable = new Dictionary<StyleInfo, Style>( );
				}

				return this.styleTable;
			}
		}

		#endregion // StyleTable

		#region TextAlignmentTable

		private Dictionary<AlignmentInfo, TextAlignment> textAlignmentTable;
		private Dictionary<AlignmentInfo, TextAlignment> TextAlignmentTable
		{
			get
			{
				if ( this.textAlignmentTable == null )
				{
					this.textAlignmentTable = new Dictionary<AlignmentInfo, TextAlignment>( );
				}

				return this.textAlignmentTable;
			}
		}

		#endregion // TextAlignmentTable

		#region Create methods

		/// <summary>
		/// The Create methods are called only by their matching Get method after a cache miss; they
		/// do not touch the tables themselves, except CreateBorders.
		/// </summary>
		private Background CreateBackground( Brush brush )
		{
			return new Background( brush );
		}

		private Border CreateBorder( Pen pen )
		{
			return new Border( pen );
		}

		private Borders CreateBorders( Pen pen )
		{
			// Going through GetBorder means every Borders built for the same pen shares one Border
			// object on all sides.
			Borders result = new Borders( ) { All = this.GetBorder( pen ) };
			result.Seal( );
			return result;
		}

		private ContentAlignment CreateContentAlignment( AlignmentInfo alignmentInfo )
		{
			// Copies both alignments into a new ContentAlignment and seals it; the same
			// AlignmentInfo key later returns this instance.
			ContentAlignment result = new ContentAlignment( ) { Horizontal = alignmentInfo.HAlign, Vertical = alignmentInfo.VAlign };
			result.Seal( );
			return result;
		}

		private FixedHeight CreateFixedHeight( float height )
		{
			return new FixedHeight( height );
		}

		private FixedWidth CreateFixedWidth( float width )
		{
			return new FixedWidth( width );
		}

		private Font CreateFont( System.Drawing.Font font )
		{
			// Wraps the System.Drawing font in a report Font and seals it before it is stored in
			// FontTable.
			Font result = new Font( font );
			result.Seal( );
			return result;
		}

		/// <summary>
		/// Maps a WinForms GradientStyle to a report brush: linear styles become a
		/// LinearGradientBrush with a fixed angle, bump styles a three-stop blend, the radial group
		/// a RadialGradientBrush, glass styles a glass brush, and anything else a solid brush of
		/// the first color.
		/// </summary>
		private Brush CreateGradientBrush( GradientBrushInfo gradientBrushInfo )
		{
			Brush result;
			Color color1 = new Color( gradientBrushInfo.Color1 );
			Color color2 = new Color( gradientBrushInfo.Color2 );
			switch ( gradientBrushInfo.BackGradientStyle )
			{
				case GradientStyle.ForwardDiagonal:
					// Each simple linear style gets its own angle: ForwardDiagonal 135,
					// BackwardDiagonal 315, Horizontal 0 and Vertical 90.
					result = new LinearGradientBrush( color1, color2, 135 );
					break;
				case GradientStyle.BackwardDiagonal:
					result = new LinearGradientBrush( color1, color2, 315 );
					break;
				case GradientStyle.Horizontal:
					result = new LinearGradientBrush( color1, color2, 0 );
					break;
				case GradientStyle.Vertical:
					result = new LinearGradientBrush( color1, color2, 90 );
					break;
				case GradientStyle.VerticalBump:
					{
						// Three stops run color1 to color2 to color1: with red and white, the
						// edges at 0.0 and 1.0 are red and the middle at 0.5 is white.
						ColorBlend colorBlend = new ColorBlend( new System.Drawing.Drawing2D.ColorBlend( 3 ) );
						colorBlend.Add( color1, 0.0f );
						colorBlend.Add( color2, 0.5f );
						colorBlend.Add( color1, 1.0f );
						result = new LinearGradientBrush( colorBlend, 90 );
					}
					break;
				case GradientStyle.HorizontalBump:
					{
						ColorBlend colorBlend = new ColorBlend( new System.Drawing.Drawing2D.ColorBlend( 3 ) );
						colorBlend.Add( color1, 0.0f );
						colorBlend.Add( color2, 0.5f );
						colorBlend.Add( color1, 1.0f );
						result = new LinearGradientBrush( colorBlend, 0 );
					}
					break;
				case GradientStyle.Circular:
				case GradientStyle.Rectangular:
				case GradientStyle.Elliptical:
					// Circular, Rectangular and Elliptical are all drawn as the same
					// RadialGradientBrush.
					result = new RadialGradientBrush( color1, color2 );
					break;
				case GradientStyle.GlassTop37:
				case GradientStyle.GlassTop50:
				case GradientStyle.GlassTop20Bright:
				case GradientStyle.GlassTop37Bright:
				case GradientStyle.GlassTop50Bright:
				case GradientStyle.GlassLeft37:
				case GradientStyle.GlassLeft50:
				case GradientStyle.GlassLeft20Bright:
				case GradientStyle.GlassLeft37Bright:
				case GradientStyle.GlassLeft50Bright:
				case GradientStyle.GlassBottom37:
				case GradientStyle.GlassBottom50:
				case GradientStyle.GlassBottom20Bright:
				case GradientStyle.GlassBottom37Bright:
				case GradientStyle.GlassBottom50Bright:
				case GradientStyle.GlassRight37:
				case GradientStyle.GlassRight50:
				case GradientStyle.GlassRight20Bright:
				case GradientStyle.GlassRight37Bright:
				case GradientStyle.GlassRight50Bright:
				case GradientStyle.VerticalWithGlassTop50:
				case GradientStyle.VerticalWithGlassBottom50:
				case GradientStyle.HorizontalWithGlassLeft50:
				case GradientStyle.HorizontalWithGlassRight50:
					// The GradientStyle name is parsed as a GlassGradientStyle, so every style
					// listed in this group must have a GlassGradientStyle member with the
					// identical name, or Enum.Parse throws.
					GlassGradientStyle style = (GlassGradientStyle)Enum.Parse( typeof( GlassGradientStyle ), gradientBrushInfo.BackGradientStyle.ToString( ) );
					result = LinearGradientBrush.CreateGlassBrush( color1, color2, style );
					break;
				case GradientStyle.VerticalWithGlassLeft50:
				case GradientStyle.VerticalWithGlassRight50:
					// These styles are rebuilt as plain Horizontal gradients; the recursive call
					// seals its own result, and the outer GetGradientBrush stores it under the
					// original style's key.
					return this.CreateGradientBrush( new GradientBrushInfo( gradientBrushInfo.Color1, gradientBrushInfo.Color2, GradientStyle.Horizontal ) );
				case GradientStyle.HorizontalWithGlassTop50:
				case GradientStyle.HorizontalWithGlassBottom50:
					// These styles are rebuilt as plain Vertical gradients in the same way.
					return this.CreateGradientBrush( new GradientBrushInfo( gradientBrushInfo.Color1, gradientBrushInfo.Color2, GradientStyle.Vertical ) );
				default:
					// Default, None and any style not listed fall back to the cached solid brush
					// of color1, which is null when that color is empty or fully transparent.
					result = this.GetSolidBrush( gradientBrushInfo.Color1 );
					break;
			}
			// Guards the null a solid fallback can return.
			if ( result != null )
			{
				result.Seal( );
			}
			return result;
		}

		private Brush CreateHatchBrush( HatchBrushInfo hatchBrushInfo )
		{
			Documents.Reports.Graphics.HatchStyle hatchStyle;
			// A hatch style with no same-named report HatchStyle falls back to a solid brush of
			// the first color.
			if ( !GetHatchStyle( hatchBrushInfo.BackHatchStyle, out hatchStyle ) )
			{
				return GetSolidBrush( hatchBrushInfo.Color1 );
			}

			HatchBrush result = new HatchBrush( hatchStyle, new Color( hatchBrushInfo.Color1 ), new Color( hatchBrushInfo.Color2 ) );
			result.Seal( );
			return result;
		}

		private Pen CreatePen( PenInfo penInfo )
		{
			Color color = new Color( penInfo.Color );
			DashStyle dashStyle = GetDashStyle( penInfo.BorderStyle );
			Documents.Reports.Graphics.Pen result = new Documents.Reports.Graphics.Pen( color, dashStyle );
			result.Seal( );
			return result;
		}

		private SolidColorBrush CreateSolidBrush( System.Drawing.Color color )
		{
			// Empty or zero-alpha colors yield null instead of a brush; GetStyle then returns null
			// for such a fore color.
			if ( color.IsEmpty || color.A == 0 )
			{
				return null;
			}

			SolidColorBrush result = null;
			// Named colors are first looked up by name through Brushes.GetBrush; if that gives
			// null, or the color is not named, a brush is built from the color value.
			if ( color.IsNamedColor )
			{
				result = Brushes.GetBrush( color.Name );
			}

			if ( result == null )
			{
				result = new SolidColorBrush( new Color( color ) );

			}

			result.Seal( );
			return result;
		}

		private Documents.Reports.Report.Text.Style CreateStyle( StyleInfo styleInfo )
		{
			Style result = new Style( styleInfo.Font, styleInfo.Brush );
			result.Seal( );
			return result;
		}

		private TextAlignment CreateTextAlignment( AlignmentInfo alignmentInfo )
		{
			TextAlignment result = new TextAlignment( ) { Horizontal = alignmentInfo.HAlign, Vertical = alignmentInfo.VAlign };
			result.Seal( );
			return result;
		}

		#endregion // Create methods

		#region Get methods

		/// <summary>
		/// Same lookup pattern as every getter below: TryGetValue, and on a miss create, store
		/// under the key and return.
		/// </summary>
		internal Background GetBackground( Brush brush )
		{
			Background result;
			if ( this.BackgroundTable.TryGetValue( brush, out result ) )
			{
				return result;
			}
			result = this.CreateBackground( brush );
			this.BackgroundTable[brush] = result;
			return result;
		}

		private Border GetBorder( Pen pen )
		{
			Border result;
			if ( this.BorderTable.TryGetValue( pen, out result ) )
			{
				return result;
			}
			result = this.CreateBorder( pen );
			this.BorderTable[pen] = result;
			return result;
		}

		/// <summary>
		/// Returns one Borders per pen; repeated calls with the same pen get the same sealed
		/// instance.
		/// </summary>
		internal Borders GetBorders( Pen pen )
		{
			Borders result;
			if ( this.BordersTable.TryGetValue( pen, out result ) )
			{
				return result;
			}
			result = this.CreateBorders( pen );
			this.BordersTable[pen] = result;
			return result;
		}

		internal ContentAlignment GetContentAlignment( Alignment hAlign, Alignment vAlign )
		{
			// A fresh AlignmentInfo is built on each call only to serve as the lookup key; value
			// equality makes it find the entry stored by an earlier call.
			AlignmentInfo alignmentInfo = new AlignmentInfo( hAlign, vAlign );
			ContentAlignment result;
			if ( this.ContentAlignmentTable.TryGetValue( alignmentInfo, out result ) )
			{
				return result;
			}
			result = this.CreateContentAlignment( alignmentInfo );
			this.ContentAlignmentTable[alignmentInfo] = result;
			return result;
		}

		#region GetDashStyle

		/// <summary>
		/// Only Dashed and Dotted get a non-solid dash; all the three-dimensional, rounded,
		/// two-color and default styles, and any unknown value, are drawn as Solid.
		/// </summary>
		private static DashStyle GetDashStyle( UIElementBorderStyle borderStyle )
		{
			switch ( borderStyle )
			{
				case UIElementBorderStyle.Dashed:
					return DashStyle.Dash;
				case UIElementBorderStyle.Dotted:
					return DashStyle.Dot;
				case UIElementBorderStyle.Solid:
					return DashStyle.Solid;
				case UIElementBorderStyle.Inset:
				case UIElementBorderStyle.Raised:
				case UIElementBorderStyle.InsetSoft:
				case UIElementBorderStyle.RaisedSoft:
				case UIElementBorderStyle.Etched:
				case UIElementBorderStyle.Rounded1:
				case UIElementBorderStyle.Rounded1Etched:
				case UIElementBorderStyle.Rounded4:
				case UIElementBorderStyle.Rounded4Thick:
				case UIElementBorderStyle.TwoColor:
					return DashStyle.Solid;
				case UIElementBorderStyle.Default:
				default:
					return DashStyle.Solid;
			}
		}

		#endregion // GetDashStyle
		#region GetBrush

		/// <summary>
		/// Builds the brush for an appearance's back color (with gradient or hatch) or its fore
		/// color (always solid), after applying the appearance's alpha settings; the result may be
		/// null when the chosen color is empty or fully transparent.
		/// </summary>
		internal Brush GetBrush( ref AppearanceData appearanceData, bool backColor, bool drawEnabled )
		{
			Brush result = null;

			System.Drawing.Color color1, color2;

			if ( backColor )
			{
				color1 = appearanceData.GetBackColor( drawEnabled );
				color2 = appearanceData.GetBackColor2( drawEnabled );
			}
			else
			{
				color1 = appearanceData.GetForeColor( drawEnabled );
				// With color2 empty, the tests below always choose the solid brush for fore
				// colors.
				color2 = System.Drawing.Color.Empty;
			}

			// If we are using Alpha blending then combine the AlphaLightLevel
			//
			Alpha colorAlpha = backColor ? appearanceData.BackColorAlpha : appearanceData.ForegroundAlpha;
            // Combines the color's own alpha setting with the appearance's AlphaLevel in Optimized
            // mode.
            short alpha = DrawUtility.GetAlphaLevel( AlphaBlendMode.Optimized,
				colorAlpha, appearanceData.AlphaLevel );

			// The combined level is narrowed through byte before being applied to each color.
			color1 = DrawUtility.GetAlphaBlendColor( color1, (short)(byte)alpha );
			color2 = DrawUtility.GetAlphaBlendColor( color2, (short)(byte)alpha );

			// Gradient takes precedence over hatch. A gradient is used only when a real style is
			// set and the two colors differ; for example Vertical with red to red falls through to
			// the solid or hatch test, and since the colors are equal a solid red brush results.
			if ( appearanceData.BackGradientStyle == GradientStyle.Default
				|| appearanceData.BackGradientStyle == GradientStyle.None
				|| color1 == color2
				|| color2.IsEmpty )
			{
				// A hatch needs a real hatch style and two different, non-empty colors; otherwise
				// the first color alone is used.
				if ( appearanceData.BackHatchStyle == Win.BackHatchStyle.Default
					|| appearanceData.BackHatchStyle == Win.BackHatchStyle.None
					|| color1 == color2
					|| color2.IsEmpty )
				{
					result = this.GetSolidBrush( color1 );
				}
				else
				{
					result = this.GetHatchBrush( color1, color2, appearanceData.BackHatchStyle );
				}
			}
			else
			{
				result = this.GetGradientBrush( color1, color2, appearanceData.BackGradientStyle );
			}

			// The solid path can return null, so Seal is called only on a real brush; brushes from
			// the caches were already sealed when created.
			if ( result != null )
			{
				result.Seal( );
			}

			return result;
		}

		#endregion // GetBrush
		#region GetCachedFont

		/// <summary>
		/// Returns the System.Drawing font to use for an appearance: the base font when the
		/// appearance sets no font data or a font cannot be made, otherwise a font from the small
		/// fontCache list or a newly created one.
		/// </summary>
		private System.Drawing.Font GetCachedFont( ref AppearanceData appData, System.Drawing.Font baseFont )
		{
			if ( !appData.HasFontData )
			{
				return baseFont;
			}

			// check the cache first
			//
			if ( this.fontCache != null )
			{
				// The loop reads the field directly, so when no font has been cached yet the list
				// is not created just to be scanned.
				for ( int i = 0, count = this.fontCache.Count; i < count; i++ )
				{
					System.Drawing.Font cachedFont = this.fontCache[i];

					// IsSameFont compares the cached font against what the appearance's font data
					// would produce from this base font; the first match is returned as is.
					if ( appData.FontData.IsSameFont( baseFont, cachedFont ) )
					{

						return cachedFont;
					}
				}
			}


			// Creates a font from the base font combined with the appearance's font data; a null
			// result sends back the base font.
			System.Drawing.Font result = appData.CreateFont( baseFont );

			// not able to create the font. return the base font
			//
			if (result == null)
			{
				return baseFont;
			}

			// Maintain a reasonably-sized cache so that fonts used earlier on don't wind up
			// getting disposed for no reason. 
			if ( this.FontCache.Count > MaxCachedFonts )
			{
				// dispose and remove the font at the end of the list - it was the last one used
				this.fontCache[this.fontCache.Count - 1].Dispose( );
				// The font at the end of the list is disposed before its slot is removed, because
				// the list owns the fonts it holds.
				this.fontCache.RemoveAt( this.fontCache.Count - 1 );
			}

			// New fonts go in at the front, so removal always takes the font that has been in the
			// list longest among those not yet removed.
			this.FontCache.Insert( 0, result );

			return result;
		}

		#endregion // GetCachedFont
		#region GetFixedHeight

		/// <summary>
		/// Returns one FixedHeight per exact height value, creating it on the first request.
		/// </summary>
		internal FixedHeight GetFixedHeight( float height )
		{
			FixedHeight result;
			if ( this.FixedHeightTable.TryGetValue( height, out result ) )
			{
				return result;
			}
			result = this.CreateFixedHeight( height );
			this.FixedHeightTable[height] = result;
			return result;
		}

		#endregion // GetFixedHeight
		#region GetFixedWidth

		/// <summary>
		/// Returns one FixedWidth per exact width value, creating it on the first request.
		/// </summary>
		internal FixedWidth GetFixedWidth( float width )
		{
			FixedWidth result;
			if ( this.FixedWidthTable.TryGetValue( width, out result ) )
			{
				return result;
			}
			result = this.CreateFixedWidth( width );
			this.FixedWidthTable[width] = result;
			return result;
		}

		#endregion // GetFixedWidth
		#region GetFont

		/// <summary>
		/// Resolves the appearance's font through GetCachedFont and then maps that System.Drawing
		/// font to its report Font through FontTable.
		/// </summary>
		private Font GetFont( ref AppearanceData appData, System.Drawing.Font baseFont )
		{
			System.Drawing.Font cachedFont = this.GetCachedFont( ref appData, baseFont );
			Font result;
			if ( this.FontTable.TryGetValue( cachedFont, out result ) )
			{
				return result;
			}
			result = this.CreateFont( cachedFont );
			this.FontTable[cachedFont] = result;
			return result;
		}

		#endregion // GetFont
		#region GetGradientBrush

		/// <summary>
		/// Internal entry to the gradient cache, also used by GetBrush; the key pairs both colors
		/// with the style.
		/// </summary>
		internal Brush GetGradientBrush( System.Drawing.Color color1, System.Drawing.Color color2, GradientStyle backGradientStyle )
		{
			GradientBrushInfo gradientBrushInfo = new GradientBrushInfo( color1, color2, backGradientStyle );
			Brush result;
			if ( this.GradientBrushTable.TryGetValue( gradientBrushInfo, out result ) )
			{
				return result;
			}
			result = this.CreateGradientBrush( gradientBrushInfo );
			this.GradientBrushTable[gradientBrushInfo] = result;
			return result;
		}

		#endregion // GetGradientBrush
		#region GetHatchBrush

		/// <summary>
		/// Caches hatch brushes per color pair and style; when the style cannot be resolved the
		/// cached value is a solid brush instead.
		/// </summary>
		private Brush GetHatchBrush( System.Drawing.Color color1, System.Drawing.Color color2, BackHatchStyle backHatchStyle )
		{
			HatchBrushInfo hatchBrushInfo = new HatchBrushInfo( color1, color2, backHatchStyle );
			Brush result;
			if ( this.HatchBrushTable.TryGetValue( hatchBrushInfo, out result ) )
			{
				return result;
			}
			result = this.CreateHatchBrush( hatchBrushInfo );
			this.HatchBrushTable[hatchBrushInfo] = result;
			return result;
		}

		#endregion // GetHatchBrush
		#region GetHatchStyle

		/// <summary>
		/// Resolves a BackHatchStyle to the report HatchStyle of the same name, remembering each
		/// outcome in the static table; returns false, with Horizontal in the out value, when no
		/// such name exists.
		/// </summary>
		static private bool GetHatchStyle( BackHatchStyle backHatchStyle, out Documents.Reports.Graphics.HatchStyle hatchStyle )
		{
			// A style not yet seen gives null from the Hashtable, which matches neither test below
			// and so reaches Enum.Parse.
			object hatchStyleObject = HatchStyleTable[backHatchStyle];

			if ( hatchStyleObject is Documents.Reports.Graphics.HatchStyle ) // we've already resolved the string
			{
				hatchStyle = (Documents.Reports.Graphics.HatchStyle)hatchStyleObject;
				return true;
			}

			if ( object.Equals( hatchStyleObject, nullHatchStyle ) ) // don't see it in the enum
			{
				hatchStyle = Documents.Reports.Graphics.HatchStyle.Horizontal;
				return false;
			}

			// since the strings have all the same names as the enums
			// we can just parse them from the strings without having to use a switch statement
			try
			{
				// Enum.Parse throws when the name is not in HatchStyle; the empty catch then
				// leaves hatchStyleObject null so the type test below fails.
				hatchStyleObject = Enum.Parse( typeof( Documents.Reports.Graphics.HatchStyle ), backHatchStyle.ToString( ) );
			}
			catch
			{
				// do nothing.  an invalid name is handled by the type check below
				// we do it this way because parse throws an exception if its not a valid
				// value.
			}

			if ( hatchStyleObject is Documents.Reports.Graphics.HatchStyle ) // we've resolved the string
			{
				hatchStyle = (Documents.Reports.Graphics.HatchStyle)hatchStyleObject;
				// A successful parse is stored so later calls return at the first type test.
				HatchStyleTable[backHatchStyle] = hatchStyle;
				return true;
			}

			// We couldn't convert the string. Must not be one of the names
			HatchStyleTable[backHatchStyle] = nullHatchStyle;
			hatchStyle = Documents.Reports.Graphics.HatchStyle.Horizontal;
			return false;
		}

		#endregion // GetHatchStyle
		#region GetPen

		/// <summary>
		/// Shortcut for a solid pen of the given color.
		/// </summary>
		internal Pen GetPen( System.Drawing.Color color )
		{
			return GetPen( color, UIElementBorderStyle.Solid );
		}

		internal Pen GetPen( System.Drawing.Color color, RowConnectorStyle rowConnectorStyle )
		{
			// Row connector styles are translated to border styles first, so connector and border
			// pens share one PenTable.
			Infragistics.Win.UIElementBorderStyle uiElementBorderStyle = this.GetUIElementBorderStyle( rowConnectorStyle );

			return GetPen( color, uiElementBorderStyle );
		}

		internal Pen GetPen( System.Drawing.Color color, UIElementBorderStyle borderStyle )
		{
			// None returns null before any key is built, so nothing is cached for it and callers
			// receive no pen.
			if ( borderStyle == UIElementBorderStyle.None )
				return null;

			PenInfo penInfo = new PenInfo( color, borderStyle );
			Pen result;
			if ( this.PenTable.TryGetValue( penInfo, out result ) )
			{
				return result;
			}
			result = this.CreatePen( penInfo );
			this.PenTable[penInfo] = result;
			return result;
		}

		#endregion // GetPen
		#region GetSolidBrush

		/// <summary>
		/// Looks up or creates the solid brush for an exact Color value; null results are stored
		/// too.
		/// </summary>
		private SolidColorBrush GetSolidBrush( System.Drawing.Color color )
		{
			SolidColorBrush result;
			if ( this.SolidColorBrushTable.TryGetValue( color, out result ) )
			{
				return result;
			}
			result = this.CreateSolidBrush( color );
			this.SolidColorBrushTable[color] = result;
			return result;
		}

		#endregion // GetSolidBrush
		#region GetStyle


		/// <summary>
		/// Builds the text style for an appearance: the font comes from the font caches, the brush
		/// from the fore color; returns null when that fore color yields no brush.
		/// </summary>
		internal Documents.Reports.Report.Text.Style GetStyle( ref AppearanceData appData, System.Drawing.Font baseFont, bool drawEnabled )
		{
			Font font = this.GetFont( ref appData, baseFont );
			// Passing false selects the fore color, so this brush is always a solid brush or null.
			Brush brush = GetBrush( ref appData, false, drawEnabled );
			if ( brush == null )
			{
				return null;
			}
			// Because font and brush are both cached instances, equal appearances produce an equal
			// key and reuse one Style.
			StyleInfo styleInfo = new StyleInfo( font, brush );
			Documents.Reports.Report.Text.Style result;
			if ( this.StyleTable.TryGetValue( styleInfo, out result ) )
			{
				return result;
			}
			result = this.CreateStyle( styleInfo );
			this.StyleTable[styleInfo] = result;
			return result;
		}

		#endregion // GetStyle
		#region GetTextAlignment

		/// <summary>
		/// Same pattern as GetContentAlignment, but produces the TextAlignment object kept in its
		/// own table.
		/// </summary>
		internal TextAlignment GetTextAlignment( Alignment hAlign, Alignment vAlign )
		{
			AlignmentInfo alignmentInfo = new AlignmentInfo( hAlign, vAlign );
			TextAlignment result;
			if ( this.TextAlignmentTable.TryGetValue( alignmentInfo, out result ) )
			{
				return result;
			}
			result = this.CreateTextAlignment( alignmentInfo );
			this.TextAlignmentTable[alignmentInfo] = result;
			return result;
		}

		/// <summary>
		/// Inset and Raised map to the soft border variants; None maps to None, which makes GetPen
		/// return null, and any value not listed falls back to Dotted.
		/// </summary>
		private UIElementBorderStyle GetUIElementBorderStyle( RowConnectorStyle rowConnectorStyle )
		{
			switch ( rowConnectorStyle )
			{
				case RowConnectorStyle.None:
					return UIElementBorderStyle.None;
				case RowConnectorStyle.Dashed:
					return UIElementBorderStyle.Dashed;
				case RowConnectorStyle.Dotted:
					return UIElementBorderStyle.Dotted;
				case RowConnectorStyle.Inset:
					return UIElementBorderStyle.InsetSoft;
				case RowConnectorStyle.Raised:
					return UIElementBorderStyle.RaisedSoft;
				case RowConnectorStyle.Solid:
					return UIElementBorderStyle.Solid;
			}

			// Default to Dotted.
			return UIElementBorderStyle.Dotted;
		}

		#endregion // GetTextAlignment
		#region MeasureFormattedText

		/// <summary>
		/// Delegates to Utilities.MeasureFormattedText, passing this cache's Section, created on
		/// first use, and returns the size it produces.
		/// </summary>
		internal Size MeasureFormattedText( string text, float cellWidth, System.Drawing.Font baseFont, ref AppearanceData appearance )
		{
			Size size;
			Utilities.MeasureFormattedText( text, cellWidth, baseFont, ref appearance, this.Section, out size );
			return size;
		}

		#endregion // MeasureFormattedText

		#endregion // Get methods
		#region IDisposable Members

		/// <summary>
		/// Releases only the System.Drawing objects this instance owns; the report-object tables
		/// are left as they are.
		/// </summary>
		public void Dispose( )
		{
			if ( this.fontCache != null )
			{
				// Every font still in the list is disposed, then the list is emptied so a later
				// GetCachedFont starts fresh.
				foreach ( System.Drawing.Font font in this.fontCache )
				{
					font.Dispose( );
				}
				this.fontCache.Clear( );
			}

			if ( this.graphicsForStringMeasuring != null )
			{
				// The Graphics is disposed before the bitmap it was created from, and both fields
				// are reset so GraphicsForStringMeasuring would rebuild them if read again.
				this.graphicsForStringMeasuring.Dispose( );
				this.graphicsForStringMeasuring = null;
			}

			if ( this.bitmapForGraphics != null )
			{
				this.bitmapForGraphics.Dispose( );
				this.bitmapForGraphics = null;
			}
		}

		#endregion // IDisposable Members
	}
}
