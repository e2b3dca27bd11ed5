namespace Infragistics.Win.UltraWinGrid.DocumentExport
{
	using System;
    using System.Collections;
    using System.Collections.Generic;
	using System.Drawing;
	using System.ComponentModel;
	using IContainer = System.ComponentModel.IContainer;
	using System.Windows.Forms;
    using System.Windows.Forms.Design;
    using System.Text;
	using System.IO;
    using System.Security;
    using System.Security.Permissions;

	using System.Diagnostics.CodeAnalysis;

    using Infragistics.Shared;
	using Infragistics.Win;
	using Infragistics.Win.UltraWinGrid;
	using Infragistics.Win.FormattedLinkLabel;
    using Infragistics.Win.UltraWinGrid.Design;
    using Infragistics.Documents.Reports.Report;


	using DocumentBand = Infragistics.Documents.Reports.Report.Band.IBand;
	using DocumentCanvas = Infragistics.Documents.Reports.Report.ICanvas;
	using DocumentComponentContainer = Infragistics.Documents.Reports.Report.Component.IComponentContainer;
	using DocumentGrid = Infragistics.Documents.Reports.Report.Grid.IGrid;
	using DocumentGridCell = Infragistics.Documents.Reports.Report.Grid.IGridCell;
	using DocumentGridColumn = Infragistics.Documents.Reports.Report.Grid.IGridColumn;
	using DocumentGridRow = Infragistics.Documents.Reports.Report.Grid.IGridRow;
    using DocumentSite = Infragistics.Documents.Reports.Report.ISite;
    using DocumentTable = Infragistics.Documents.Reports.Report.Table.ITable;
    using DocumentTableCell = Infragistics.Documents.Reports.Report.Table.ITableCell;
    using DocumentTableRow = Infragistics.Documents.Reports.Report.Table.ITableRow;
    using DocumentText = Infragistics.Documents.Reports.Report.Text.IText;
    using DocumentTree = Infragistics.Documents.Reports.Report.Tree.ITree;
    using DocumentNode = Infragistics.Documents.Reports.Report.Tree.INode;
	using DocumentReport = Infragistics.Documents.Reports.Report.Report;
	using DocumentSection = Infragistics.Documents.Reports.Report.Section.ISection;
	using Brush = Infragistics.Documents.Reports.Graphics.Brush;
	using Pen = Infragistics.Documents.Reports.Graphics.Pen;
	using Style = Infragistics.Documents.Reports.Report.Text.Style;
	using Image = System.Drawing.Image;
	/// <summary>
	/// Exports a grid to a report document.
	/// </summary>
	/// <remarks>
	/// <p class="body">The <b>UltraGridDocumentExporter</b> class is used to export an <b>UltraGrid</b> to a report document.</p>
	/// <p class="note">
	/// <b>Note:</b> The easiest way to use this class is to just drop an instance on your form and tie a button Click event to the Export() method. 
	/// You can also handle the events as appropriate. 
	/// See the ExportStarted, ExportEnding and ExportEnded for getting the report.
	/// It is important to dispose of the report when you are done with it if you display it. 
	/// If you simply supply a file name or stream, the document will automatically be cleaned up when the export is finished.
	/// </p>
	/// </remarks>
	[ToolboxBitmap(typeof(UltraGridDocumentExporter), "ToolboxBitmaps.CLR2.UltraGridDocumentExporter.png")]
	[UltraLicense("UltraGridDocumentExporter")]
	[LocalizedDescription("LD_UltraGridDocumentExporter")]
	[LicenseProvider(typeof(UltraLicenseProvider))]
	[DefaultEvent("ExportStarted")]
	#region Design-Time Infrastructure
	[Designer("Infragistics.Win.UltraWinGrid.DocumentExport.Design.UltraGridDocumentExporterDesigner, Fensarix.Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb")]
	[ToolboxItemFilter("System.Windows.Forms", ToolboxItemFilterType.Allow)]
	#endregion // Design-Time Infrastructure
	public class UltraGridDocumentExporter : UltraComponentBase, IUltraLicensedComponent
	{
		#region Member Variables
		private UltraLicense license = null;
		private GridExportCache gridExportCache = null;
        private GraphicsCache graphicsCache = new GraphicsCache();
		private PageSize targetPaperSize = PageSizes.Letter;
		private PageOrientation targetPaperOrientation = PageOrientation.Portrait;
		private PageMargins		margins			= PageMargins.Narrow;
		private bool			useFileBuffer = true;
		private string			fileBuffer;
		private ImageCompressorType imageCompressorType;
		private AutoSize autoSize = AutoSize.SizeColumnsAndRowsToContent;
		private Report report;
		private Paddings interBandSpacingPaddings;
		private Stream currentStream;
		private string currentFileName;
		private Report currentReport;
		internal Nullable<GridExportFileFormat> currentFileFormat;
		private System.Drawing.Color imageTransparentMapColor = System.Drawing.Color.Empty;
		private bool asynch = false;
		#endregion

		/// <summary>
		/// The appearance properties that are relevant to a report.
		/// </summary>
		public const AppearancePropFlags ReportRelevantPropFlags = (AppearancePropFlags)56371321343L;

		/// <summary>
		/// Initializes a new instance of the <see cref="UltraGridDocumentExporter"/> class.
		/// </summary>
		public UltraGridDocumentExporter()
		{
			try
			{
				// A missing license file is ignored, and license then stays null.
				license = LicenseManager.Validate( typeof(UltraGridDocumentExporter), this ) as UltraLicense;
			}
			catch ( System.IO.FileNotFoundException )
			{
			}
		}
		public UltraGridDocumentExporter(IContainer container)
			: this()
		{
			if (container != null)
				container.Add(this);
		}
		/// <summary>
		/// Frees memory taken up by the control
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			// The base class is disposed first, then both caches. The graphics cache disposal also
			// clears the running-export marker.
			base.Dispose(disposing);

            if (disposing)
            {
                this.DisposeGraphicsCache();
                this.DisposeExportCache();
            }
		}
        private GraphicsCache GraphicsCache
        {
            get
            {
                if(this.graphicsCache == null)
                    this.graphicsCache = new GraphicsCache();

                return this.graphicsCache;
            }
        }
		private GridExportCache GridExportCache
		{
			get
			{
				if (gridExportCache == null)
					gridExportCache = new GridExportCache(GridExportCache.CacheType.Document);

				return gridExportCache;
			}
		}
		#region Drawing helper methods
		/// <summary>
		/// Despite the name, the result includes the margins. Orientation swaps the sides first;
		/// for example, a 612x792 portrait page becomes 792x612 in landscape, and with 36 pt
		/// margins on each side the result is 864x684.
		/// </summary>
		internal PageSize GetTargetPaperSizeResolved(UltraGridExporterHelper helper)
		{
			float width;
			float height;
			PageSize pageSize = this.TargetPaperSize;

			if (this.TargetPaperOrientation == PageOrientation.Portrait)
			{
				width = pageSize.Width;
				height = pageSize.Height;
			}
			else
			{
				width = pageSize.Height;
				height = pageSize.Width;
			}

			Infragistics.Documents.Reports.Report.Margins pageMargins = helper.Section.PageMargins;

			width += pageMargins.Left + pageMargins.Right;
			height += pageMargins.Top + pageMargins.Bottom;

			return new PageSize(width, height);
		}
		#endregion

		#region Public Properties

		#region AutoSize	

		/// <summary>
		/// Specifies how the data to the report should be sized in relation to a column's data.
		/// </summary>
		[DefaultValue(AutoSize.SizeColumnsAndRowsToContent)]
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_AutoSize")]
		public AutoSize AutoSize
		{
			get { return this.autoSize; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( this.autoSize == value )
					return;

				Utilities.ValidateEnum("AutoSize", typeof(AutoSize), value);
				this.autoSize = value; 

				this.NotifyPropChange(PropertyIds.AutoSize);
			}
		}
		#endregion

		#region FileBuffer
		/// <summary>
		/// File name to use for the temporary file buffer. If unset, a random name will be generated.
		/// </summary>
		[DefaultValue( null )]
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_FileBuffer")]
		public string FileBuffer
		{
			get { return this.fileBuffer; }
			set 
			{
				// The comparison ignores case, so changing only the case of the path raises no
				// change notification.
				if ( string.Compare(this.fileBuffer, value, true) == 0 )
					return;

				this.fileBuffer = value; 

				this.NotifyPropChange(PropertyIds.FileBuffer); 
			}
		}
		#endregion

		#region ImageCompressorType
		/// <summary>
		/// Specifies the type of compression to use with images.
		/// </summary>
		[DefaultValue( ImageCompressorType.Flate )]
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_ImageCompressorType")]
		public ImageCompressorType ImageCompressorType
		{
			get { return this.imageCompressorType; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( this.imageCompressorType == value )
					return;

				Utilities.ValidateEnum("ImageCompressorType", typeof(ImageCompressorType), value);
				imageCompressorType = value; 

				this.NotifyPropChange(PropertyIds.ImageCompressorType);
			}
		}
		#endregion // ImageCompressorType

		#region ImageTransparentMapColor
		/// <summary>
		/// The transparent map color to use when applying images. 
		/// </summary>
		/// <remarks>
		/// <p class="note">
		/// <b>Note:</b> If this property is not set a default transparent color may be computed and used depending on the image type and compressor. 
		/// This default computation will be noted in the resulting report file as a transparent map color, but will not show up through this property. 
		/// Setting this property explicitly in these cases will prevent the default transparent color computation from taking place and the specified transparent color in this property will be used.
		/// </p>
		/// </remarks>
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_ImageTransparentMapColor")]
		public System.Drawing.Color ImageTransparentMapColor
		{
			get { return this.imageTransparentMapColor; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( this.imageTransparentMapColor == value )
					return;

				// Only fully opaque colors or Color.Empty are accepted as a transparent map color.
				if ( value.A != 0xFF && !value.IsEmpty )
					throw new ArgumentOutOfRangeException("ImageTransparentMapColor", Infragistics.Shared.SR.GetString("LE_ImageTransparentMapColor_OutOfRange"));

				imageTransparentMapColor = value;

				this.NotifyPropChange(PropertyIds.ImageTransparentMapColor);
			}
		}

		/// <summary>
		/// Indicates whether or not the ImageTransparentMapColor property is set to a value other than its default.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		protected bool ShouldSerializeImageTransparentMapColor()
		{
			return System.Drawing.Color.Empty != this.imageTransparentMapColor;
		}

		/// <summary>
		/// Resets the ImageTransparentMapColor property to its default value.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public void ResetImageTransparentMapColor()
		{
			this.ImageTransparentMapColor = System.Drawing.Color.Empty;
		}
		#endregion // ImageTransparentMapColor

		#region Margins
		/// <summary>
		/// Specifies the margins to use on the target paper when exporting.
		/// </summary>
		/// <remarks>
		/// <p class="note">
		/// <b>Note:</b> Use the target paper size to specify the other dimension information.
		/// </p>
		/// </remarks>
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_TargetPaperMargins")]
		public PageMargins Margins
		{
			get { return this.margins; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( object.ReferenceEquals( this.margins, value ) )
					return;

				margins = value;

				this.NotifyPropChange(PropertyIds.Margins);
			}
		}

		/// <summary>
		/// Indicates whether or not the Margins property is set to a value other than its default.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		protected bool ShouldSerializeMargins()
		{
			return this.margins != PageMargins.Narrow;
		}

		/// <summary>
		/// Resets the Margins property to its default value.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public void ResetMargins()
		{
			this.Margins = PageMargins.Narrow;
		}
		#endregion

		#region TargetPaperOrientation
		/// <summary>
		/// Specifies the paper orientation to use when exporting.
		/// </summary>
		[DefaultValue(PageOrientation.Portrait)]
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_TargetPaperOrientation")]
		public PageOrientation TargetPaperOrientation
		{
			get { return this.targetPaperOrientation; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( this.targetPaperOrientation == value )
					return;

				Utilities.ValidateEnum("TargetPaperOrientation", typeof(PageOrientation), value);
				targetPaperOrientation = value; 

				this.NotifyPropChange(PropertyIds.TargetPaperOrientation);
			}
		}
		#endregion

		#region TargetPaperSize
		/// <summary>
		/// Specifies the paper size to use when exporting, without regard for margins and paper orientation.
		/// </summary>
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_TargetPaperSize")]
		public PageSize TargetPaperSize
		{
			get { return this.targetPaperSize; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( object.ReferenceEquals( this.targetPaperSize, value ) )
					return;
				
				targetPaperSize = value; 

				this.NotifyPropChange(PropertyIds.TargetPaperSize);
			}
		}

		/// <summary>
		/// Indicates whether or not the TargetPaperSize property is set to a value other than its default.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		protected bool ShouldSerializeTargetPaperSize()
		{
			return this.targetPaperSize != PageSizes.Letter;
		}

		/// <summary>
		/// Resets the TargetPaperSize property to its default value.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		public void ResetTargetPaperSize()
		{
			this.TargetPaperSize = PageSizes.Letter;
		}
		#endregion
		#region UseFileBuffer
		/// <summary>
		/// Used to determine whether or not the exporter should use a file to buffer data instead of holding it in memory.
		/// </summary>
		[DefaultValue(true)]
		[LocalizedCategory("LC_Behaviour")]
		[LocalizedDescription("LD_UltraGridDocumentExporter_P_UseFileBuffer")]
		public bool UseFileBuffer
		{
			get { return this.useFileBuffer; }
			set 
			{ 
				// We should not do anything if the new value is the same as the old one.
				if ( this.useFileBuffer == value )
					return;

				this.useFileBuffer = value; 

				this.NotifyPropChange(PropertyIds.UseFileBuffer);
			}
		}
		#endregion
		#endregion //Public Properties

		#region Private Properties
		#region AutoSizeColumns
		/// <summary>
		/// Returns whether or not we should auto-size the column extents to the contents
		/// </summary>
		internal bool AutoSizeColumns
		{
			get { return this.AutoSize == AutoSize.SizeColumnsAndRowsToContent || this.AutoSize == AutoSize.SizeColumnsToContent; }
		}
		#endregion
		#region AutoSizeRows
		/// <summary>
		/// Returns whether or not we should auto-size the row extents to the contents
		/// </summary>
		private bool AutoSizeRows
		{
			get { return this.AutoSize == AutoSize.SizeColumnsAndRowsToContent || this.AutoSize == AutoSize.SizeRowsToContent; }
		}
		#endregion

        #region ImageTransparentMapColorResolved

        internal Infragistics.Documents.Reports.Graphics.Color ImageTransparentMapColorResolved
        {
            get
            {
                // A null color tells the image code that no transparent map color was set, so it
                // may compute its own default.
                return this.ShouldSerializeImageTransparentMapColor()
                    ? new Documents.Reports.Graphics.Color(this.ImageTransparentMapColor)
                    : null;
            }
        }

        #endregion //ImageTransparentMapColorResolved

        #region Report (deprecated)
        /// <summary>
        /// Use the event args to access the report.
        /// </summary>
        [Obsolete("This property is obsolete. Get the report through the Event Args of any export event, instead.")]
        [EditorBrowsable( EditorBrowsableState.Never )]
        [DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
        [Browsable( false )]
        public Report Report
        {
            get { return this.report; }
            set { }
        }
        #endregion Report (deprecated)
        #endregion
		#region Private methods

        #region ApplyAppearance

        private void ApplyAppearance(DocumentGridCell reportGridCell, ref AppearanceData appData, UIElementBorderStyle borderStyle, bool drawEnabled)
        {
            this.ApplyAppearanceHelper(new GridCellWrapper(reportGridCell), ref appData, borderStyle, drawEnabled);
        }

        private void ApplyAppearance(DocumentGrid reportGrid, ref AppearanceData appData, UIElementBorderStyle borderStyle, bool drawEnabled)
        {
            this.ApplyAppearanceHelper(new GridWrapper(reportGrid), ref appData, borderStyle, drawEnabled);
        }

        private void ApplyAppearance(DocumentTable reportTable, ref AppearanceData appData, UIElementBorderStyle borderStyle, bool drawEnabled)
        {
            this.ApplyAppearanceHelper(new TableWrapper(reportTable), ref appData, borderStyle, drawEnabled);
        }

        private void ApplyAppearance(DocumentTableCell reportTableCell, ref AppearanceData appData, UIElementBorderStyle borderStyle, bool drawEnabled)
        {
            this.ApplyAppearanceHelper( new TableCellWrapper(reportTableCell), ref appData, borderStyle, drawEnabled );
        }

        private void ApplyAppearance(DocumentBand band, ref AppearanceData appData, UIElementBorderStyle borderStyle, bool drawEnabled)
        {
            this.ApplyAppearanceHelper(new BandWrapper(band), ref appData, borderStyle, drawEnabled);
        }

        private void ApplyAppearanceHelper(BackgroundObjectWrapper backgroundObjectWrapper, ref AppearanceData appData, UIElementBorderStyle borderStyle, bool drawEnabled)
        {
            Brush brush = this.GraphicsCache.GetBrush(ref appData, true, drawEnabled);
            // An image background and a brush are combined into one Background. With no image, a
            // cached brush-only background is used, and with neither, the existing background is
            // left as is.
            IDrawing drawing = (appData.GetImageBackground(drawEnabled) != null)
            	? new ImageBackgroundDrawing(ref appData, this.ImageCompressorType, this.ImageTransparentMapColorResolved, drawEnabled)
            	: null;

            // Try to apply the background brush and drawing to the background owner
            if (drawing != null)
                backgroundObjectWrapper.Background = new Background(brush, drawing);
            else if (brush != null)
                backgroundObjectWrapper.Background = this.GraphicsCache.GetBackground(brush);

            // Try to apply the border pen (only when the border style isn't none).
            bool drawBorders = borderStyle != UIElementBorderStyle.None;

            if (drawBorders)
            {
                // Borders are applied only when the color is visible and the border alpha is not
                // transparent. A None style never sets borders, even if the color is set.
                if (appData.BorderColor.A > 0 && appData.BorderAlpha != Alpha.Transparent)
                {
                    Pen borderPen = this.GraphicsCache.GetPen(appData.BorderColor, borderStyle);

                    if (borderPen != null)
                        backgroundObjectWrapper.Borders = this.GraphicsCache.GetBorders(borderPen);
                }
            }
        }
        #endregion //ApplyAppearance


        #region CalculateIdealPageSize
		private PageSize CalculateIdealPageSize(UltraGridLayout exportLayout, UltraGridExporterHelper helper)
		{
			// The width is taken from the widest visible band, including its origin offset, so
			// nested bands are counted with their indentation.
			int extent = CalculateLargestBandExtent(exportLayout);
			PageSize targetPaperSize = GetTargetPaperSizeResolved(helper);
			// the width of the extent of the entire grid in points
			float gridWidthInPoints = Utilities.PixelsToPoints(extent, true);

			// add the margins to it
			gridWidthInPoints += helper.Section.PageMargins.Left + helper.Section.PageMargins.Right;
			
			// the ideal page size is the greater of the target page size and the gridWidthInPoints... 
			PageSize idealPageSize;

			// If the widest band fits, the target page is used unchanged. Otherwise the page is
			// scaled up with its aspect ratio kept.
			if (gridWidthInPoints <= targetPaperSize.Width)
				idealPageSize = targetPaperSize;
			else
			{
				// the pages need to be larger so we need to compute the new height...
				float multiple = gridWidthInPoints / targetPaperSize.Width;

				idealPageSize = new PageSize(gridWidthInPoints, targetPaperSize.Height * multiple);
			}

			return idealPageSize;
		}
		#endregion

        #region CalculateLargestBandExtent
		private static int CalculateLargestBandExtent(UltraGridLayout exportLayout)
		{
            int largestExtent = 0;

            using (BandEnumerator bands = exportLayout.Bands.GetEnumerator())
            {
                while (bands.MoveNext())
                {
                    UltraGridBand band = bands.Current;

                    if (false == band.HiddenResolved)
                    {
                        // Extent plus origin gives the right edge of the band's pre-row area in
                        // pixels.
                        int bandExtent = band.GetExtent(BandOrigin.PreRowArea) + band.GetOrigin(BandOrigin.PreRowArea);

                        largestExtent = Math.Max(largestExtent, bandExtent);
                    }
                }
            }

			return largestExtent;
		}
		#endregion

        #region CloseFileBuffer

        private void CloseFileBuffer(DocumentReport report)
        {
            if (report.FileBuffer != null)
                report.FileBuffer.Close();
        }
        #endregion //CloseFileBuffer

        #region CreateReportBand
		private DocumentBand CreateReportBand(UltraGridExporterHelper ultraGridExporterHelper, UltraGridLayout exportLayout)
		{
			DocumentBand reportBand = ultraGridExporterHelper.Section.AddBand();

			// Set the band's background color so events setting the back colors will
			// see it. Use the resolved layout background color
			AppearanceData appData = this.GetResolvedLayoutAppearance(exportLayout);

			// Layout back colors are made opaque before being applied to the band.
			appData.BackColor  = Utilities.GetOpaqueColor(appData.BackColor);
			appData.BackColor2 = Utilities.GetOpaqueColor(appData.BackColor2);

			ApplyAppearance(reportBand, ref appData, UIElementBorderStyle.None, true);

            float bandExtent = Utilities.PixelsToPoints(CalculateLargestBandExtent(exportLayout), true);
            // The band width matches the widest band used to size the page, so the content fits
            // the page width computed in CalculateIdealPageSize.
            reportBand.Width = this.GraphicsCache.GetFixedWidth(bandExtent);

			return reportBand;
		}
		#endregion

        #region CreateReportCell
        private DocumentGridCell CreateReportCell(List<DocumentGridRow> reportRows, GridExportCache.DocumentHeaderInfo documentColumnInfo)
		{
			// OriginY indexes the rows created for this grid, so it must be below
			// reportRows.Count.
			DocumentGridCell reportCell = reportRows[documentColumnInfo.OriginY].AddCell();
			reportCell.ColSpan = documentColumnInfo.SpanX;
			reportCell.RowSpan = documentColumnInfo.SpanY;

			// Need to calc the height for the cells that are spanning several rows
			float reportCellHeightInPoints = 0.0f;
			
			// A spanning cell's height is the sum of the fixed heights of the rows it covers. For
			// example, SpanY 2 over rows of 12 and 15 pt gives 27 pt. This assumes every row
			// height is a FixedHeight, which CreateRowsAndColumns sets.
			for( int rowIndex = documentColumnInfo.OriginY; rowIndex < documentColumnInfo.OriginY + documentColumnInfo.SpanY; rowIndex++ )
                reportCellHeightInPoints += ((FixedHeight )reportRows[rowIndex].Height).Value;

            reportCell.Height = this.GraphicsCache.GetFixedHeight(reportCellHeightInPoints);

			return reportCell;
		}
		#endregion

        #region CreateReportGrid
		private DocumentGrid CreateReportGrid(GridExportCache.DocumentBandInfo documentBandInfo, DocumentTable table)
		{
			return CreateReportGrid(documentBandInfo.BandWidth, table);
		}

		private DocumentGrid CreateReportGrid(int bandWidth, DocumentTable table)
		{
			DocumentGrid reportGrid = table.AddRow().AddCell().AddGrid();

            reportGrid.Width = this.GraphicsCache.GetFixedWidth(Utilities.PixelsToPoints(bandWidth, true));
			
			return reportGrid;
		}
		#endregion
        #region CreateReportTree
		private DocumentTree CreateReportTree(UltraGridExporterHelper ultraGridExporterHelper)
		{
			return ultraGridExporterHelper.Band.AddTree();
		}
        private DocumentNode CreateReportNode(DocumentNode parentNode, UltraGridBand band)
        {
            DocumentNode node = parentNode.AddNode();
            UltraGridLayout layout = band.Layout;

            // Tree lines
            Pen lines = this.GraphicsCache.GetPen( layout.RowConnectorColorResolved, layout.RowConnectorStyleResolved );

            if (lines != null)
                node.Lines = new Infragistics.Documents.Reports.Report.Tree.Lines(lines);

            // No spacing between the nodes
            node.Interval = 0;

            return node;
        }
        #endregion
        #region CreateReportTable
        private DocumentTable CreateReportTable(DocumentNode node, UltraGridBand band, RowsCollection rows)
		{
			DocumentTable reportDataTable = node.Caption.AddTable();

			if (this.ShouldIslandShowColumnHeaders(rows))
			{
				ExportHeaderRow(band, reportDataTable);
			}
			else if (this.ShouldIslandShowBandHeader(rows))
			{
				ExportHeaderRow(band, reportDataTable, true);
			}

			return reportDataTable;
		}
        #endregion
        #region CreateRowsAndColumnsForRow
        private List<DocumentGridRow> CreateRowsAndColumnsForRow(GridExportCache.DocumentBandInfo documentBandInfo, UltraGridRow row, DocumentGrid reportRowGrid)
        {
            return this.CreateRowsAndColumnsForRow(documentBandInfo, row, reportRowGrid, 0);
        }
        private List<DocumentGridRow> CreateRowsAndColumnsForRow(GridExportCache.DocumentBandInfo documentBandInfo, UltraGridRow row, DocumentGrid reportRowGrid, int indent)
        {
            return this.CreateRowsAndColumnsForRow(documentBandInfo, row, reportRowGrid, indent, 0);
        }
        private List<DocumentGridRow> CreateRowsAndColumnsForRow(GridExportCache.DocumentBandInfo documentBandInfo, UltraGridRow row, DocumentGrid reportRowGrid, int indent, int leftOfLeftMostSummary)
		{
			int[] rowDims = this.GridExportCache.GetRowDimsForRow(row);
            return CreateRowsAndColumns(documentBandInfo, rowDims, reportRowGrid, row, indent, leftOfLeftMostSummary);
		}
        private List<DocumentGridRow> CreateRowsAndColumnsForHeader(GridExportCache.DocumentBandInfo documentBandInfo, DocumentGrid reportRowGrid)
        {
            int[] rowDims = this.GridExportCache.GetRowDimsForHeader(documentBandInfo.Band);

            return CreateRowsAndColumns(documentBandInfo, rowDims, reportRowGrid, null, documentBandInfo.GroupByConnectorsExtent);
        }
        private List<DocumentGridRow> CreateRowsAndColumns(GridExportCache.DocumentBandInfo documentBandInfo, int[] rowDims, DocumentGrid reportRowGrid)
        {
            return this.CreateRowsAndColumns(documentBandInfo, rowDims, reportRowGrid, null, 0);
        }
        private List<DocumentGridRow> CreateRowsAndColumns(GridExportCache.DocumentBandInfo documentBandInfo, int[] rowDims, DocumentGrid reportRowGrid, UltraGridRow row, int indent)
        {
            return this.CreateRowsAndColumns(documentBandInfo, rowDims, reportRowGrid, row, indent, 0);
        }
        private List<DocumentGridRow> CreateRowsAndColumns(GridExportCache.DocumentBandInfo documentBandInfo, int[] rowDims, DocumentGrid reportRowGrid, UltraGridRow row, int indent, int leftOfLeftMostSummary)
		{
			// rowDims holds boundaries, so N+1 values make N rows. For example, [0, 20, 45] gives
			// rows of 20 and 25 px.
			int count = rowDims.Length - 1;

			List<DocumentGridRow> reportRows = new List<DocumentGridRow>( count );

            for (int i = 0; i < count; i++)
            {
                DocumentGridRow reportRow = reportRowGrid.AddRow();

                float reportRowHeightInPoints = Utilities.PixelsToPoints(rowDims[i + 1] - rowDims[i], false);
                reportRow.Height = this.GraphicsCache.GetFixedHeight(reportRowHeightInPoints);
                reportRows.Add(reportRow);
            }

            int[] colDims = documentBandInfo.ColDims;
			// When an indent is given, the column boundaries are shifted on a copy so the cached
			// band info is not altered.
			if ( null != colDims && indent > 0 )
			{
				colDims = (int[])documentBandInfo.ColDims.Clone( );

				for ( int i = 1; i < colDims.Length; i++ )
				{
					// Boundaries left of the first summary collapse to 0, and the rest move left
					// by that amount and right by the indent. For example, with left 100 and
					// indent 30, boundaries [0, 80, 150, 250] become [0, 0, 80, 180].
					if ( colDims[i] < leftOfLeftMostSummary )
						colDims[i] = 0;
					else
					{
						colDims[i] -= leftOfLeftMostSummary;
						colDims[i] += indent;
					}
				}
			}

			int colCount = null == colDims ? 0 : colDims.Length - 1;

            for (int j = 0; j < colCount; j++)
            {
                DocumentGridColumn reportColumn = reportRowGrid.AddColumn();

                float reportRowWidthInPoints = Utilities.PixelsToPoints(colDims[j + 1] - colDims[j], true);
                reportColumn.Width = this.GraphicsCache.GetFixedWidth(reportRowWidthInPoints);
            }

			// A report grid with rows but no columns gets one column and a placeholder cell in the
			// first row, so the grid still has content to lay out.
			if ( 0 == colCount && null != reportRows && reportRows.Count > 0 )
            {
				reportRowGrid.AddColumn( );
                reportRows[0].AddCell().AddDummy();
            }

            return reportRows;
        }
		#endregion

        #region Dispose methods

        private void DisposeExportCache()
        {
            if (this.gridExportCache != null)
            {
                this.gridExportCache.Dispose();
                this.gridExportCache = null;
            }
        }

        private void DisposeGraphicsCache()
        {
			// Clearing report here ends the in-progress state checked by ExportHelper. Every
			// export path must reach this call before another export can start.
			this.report = null;
            if (this.graphicsCache != null)
            {
                this.graphicsCache.Dispose();
                this.graphicsCache = null;
            }
        }
        #endregion //Dispose methods

		private void DrawVerticalTextHelper(ref DrawStringParameters parameters, ref AppearanceData appData, DocumentCanvas canvas)
        {
			using (Graphics g = canvas.CreateGraphics())
			{
				parameters.Graphics = g;
				DrawUtility.DrawString( ref parameters );
			}
		}

        #region ExportHelper
		private void ExportHelper(UltraGrid grid, DocumentSection section, bool asynch)
		{
			// Verify the grid isn't null
            if (grid == null)
                throw new ArgumentNullException("grid");

			// Verify the section isn't null
            if (section == null)
                throw new ArgumentNullException("section");
			
			// If we are currently in an export, we should not try to start a new one. This will throw off the export helper.
			if ( this.report != null )
				throw new InvalidOperationException( "An export operation is currently in progress. A new export operation cannot begin until the current operation completes." );

			// Create a helper object that can be used with the grid
            UltraGridExporterHelper ultraGridExporterHelper = new UltraGridExporterHelper(this, section);

			// Make sure the section is attached to a report BEFORE the grid export begins.
			this.report = section.Parent;
			// Keep the mode on the instance. BeginExportInternal and EndExportInternal are called
			// back later by the grid and need to know whether the layout was prepared and whether
			// a publish error should be reported as an event instead of thrown.
			this.asynch = asynch;
			
			if ( asynch )
                grid.ExportAsync(ultraGridExporterHelper);
            else
                grid.Export(ultraGridExporterHelper);
		}
		#endregion

        #region BeginExportInternal
        internal void BeginExportInternal(UltraGridExporterHelper ultraGridExporterHelper, UltraGridLayout exportLayout, RowsCollection rows)
        {

            // Reset our widths, heights and such from previous runs
            this.GridExportCache.ClearGridBagLayoutManagerCache();

			// In the asynchronous path the column auto-sizing and border reset are skipped here.
			// The layout is only changed after the start events, in PrepareLayoutAfterBeginExport.
			if ( ! this.asynch )
				this.PrepareLayoutBeforeBeginExport( exportLayout );
			

            // Reset our margins from previous runs
            ultraGridExporterHelper.Section.PageMargins.Left   = this.Margins.Left;
            ultraGridExporterHelper.Section.PageMargins.Top    = this.Margins.Top;
            ultraGridExporterHelper.Section.PageMargins.Right  = this.Margins.Right;
            ultraGridExporterHelper.Section.PageMargins.Bottom = this.Margins.Bottom;


            // ExportStarted is raised before the obsolete BeginExport, and both come before the
            // layout is forced into report form. Handlers therefore see the layout before those
            // overrides are applied.
            this.OnExportStarted(new ExportStartedEventArgs(exportLayout, rows, ultraGridExporterHelper.Section));

            this.OnBeginExport(new BeginExportEventArgs(exportLayout, rows, ultraGridExporterHelper.Section));

			// This must come before BuildReportInfoCache, because the cache measures the layout
			// after view style, row selectors and spacing have been changed.
			this.PrepareLayoutAfterBeginExport( exportLayout );

            // Build the floating point report info cache
            this.GridExportCache.BuildReportInfoCache(exportLayout);

            // Initialize the section
            InitializeSection(ultraGridExporterHelper, exportLayout);
        }
        #endregion

        #region ProcessGridRowInternal
		internal void ProcessGridRowInternal(UltraGridExporterHelper ultraGridExporterHelper, UltraGridRow row, ProcessRowParams processRowParams)
		{
			// This method is called by UltraGridExporterHelper. We've already stepped into a band, so we need to
			// create a new datatable to hold the record information associated with the grid row.

            DocumentTable documentTable;
            DocumentNode newNode;
            bool addNode = true;
			Stack<ExportedGridRowInfo> exportedGridRows = ultraGridExporterHelper.ExportedGridRowInfoStack;
			// The stack holds one entry per nested level currently open. An empty stack means this
			// is the first row of the export.
			ExportedGridRowInfo exportedGridRowInfo = exportedGridRows.Count > 0 ? exportedGridRows.Peek() : null;
			bool indent = false;

			// The stack hasn't been manipulated yet, so we know this is a root-level (top band) entry
			if ( exportedGridRowInfo == null )
			{
				newNode = ultraGridExporterHelper.Tree.Root;
				addNode = true;
				indent = false;
			}
			// The currentNode is the parent band of the current row. Just add a new node and datatable to the parent.
			else if (row.ParentRow == exportedGridRowInfo.Row)
			{
				newNode = exportedGridRowInfo.Node;
				addNode = true;
                indent = true;
			}
			// The current band is either a sibling (meaning we didn't step in or out of a band)
			// or is a 'nephew', meaning that we jumped out of one or more bands to get here.
			// Clean up our stack.
			else
			{
				int numberBandsSteppedOutOf = 0;
				
				// Pop entries off the exportedGridRowInfo stack until we find one that has
				// the same parent row as the current row.
				do
				{
                    numberBandsSteppedOutOf++;
 					// Pop until the entry whose row shares the current row's parent. The popped
 					// count tells how many nested levels were left; a count of 1 means a plain
 					// sibling in the same band.
 					exportedGridRowInfo = exportedGridRows.Pop();
				}
				while (row.ParentRow != exportedGridRowInfo.Row.ParentRow);

				// Compare the rows collections instead of the resulting bands, just in case the RowsCollection was filtered.
				if ( numberBandsSteppedOutOf > 1 || row.ParentCollection != exportedGridRowInfo.Row.ParentCollection )
				{
                    DocumentNode node = exportedGridRowInfo.Node.Parent as DocumentNode;
                    // A node with no parent node cannot be continued, so the row is dropped
                    // without export.
                    if (node == null)
                        return;

					newNode = node;
					addNode = true;
					indent = true;
				}
				else
				{
					newNode = exportedGridRowInfo.Node;
					addNode = false;
					indent = false;
				}
			}

			UltraGridBand ultraGridBand = row.Band;

			if ( addNode )
			{
				// If this isn't the root node set the indentation
				// of this row
                if (newNode != ultraGridExporterHelper.Tree.Root)
                {
                    int indentOffset = GetBandIndentInPixels(ultraGridBand);

                    // Handle group by rows
                    UltraGridRow parentRow = row.ParentRow;

					if (parentRow != null && parentRow.IsGroupByRow)
					{
						// A group-by row under a group-by row is indented by exactly one group-by
						// step. A data row under a group-by row gets the band indent plus that
						// step.
						if (row.IsGroupByRow)
							indentOffset = ultraGridBand.IndentationGroupByRowResolved;
						else
							indentOffset += ultraGridBand.IndentationGroupByRowResolved;

					}

                    newNode.Indent = Utilities.PixelsToPoints(indentOffset, true);
                }

                // Now add the node for the new row
                newNode = CreateReportNode(newNode, ultraGridBand);
				
				// Create a datatable as a child of the node and add column headers
				documentTable = this.CreateReportTable(newNode, ultraGridBand, row.ParentCollection);
			}
			else
			{
				// Retrieve the appropriate datatable from the current entry
				documentTable = exportedGridRowInfo.Table;
			}

			// The new node should get an indent nudging it above the previous node.
			if (indent)
			{
				// The top padding equals the layout's inter-band spacing and is only applied when
				// a new child or nephew node starts, not between siblings.
				newNode.Caption.Paddings = this.interBandSpacingPaddings;
			}

			// Retain this information so the next row can be added after it.
			exportedGridRowInfo = new ExportedGridRowInfo(row, newNode, documentTable);
			exportedGridRows.Push(exportedGridRowInfo);

			// Export each row to an individually sized datatable
            bool skipRow = false;

            // Skip exporting summary rows. They will be exported by the
            // parent export method.
            if (!row.IsSummaryRow)
            {
                DocumentExportInitializeRowEventArgs args = new DocumentExportInitializeRowEventArgs(ultraGridExporterHelper, processRowParams, row);
					
                // If the row is set to hidden don't export it
                if (row.HiddenResolved)
                {
                    args.SkipRow = true;

                    // skip any descendents if the row is hidden
                    args.SkipDescendants = true;
                }

                // Before firing the InitializeRow event, call PerformAutoSize on the row that will autosize the rows in the
                // row collections which affects the printout.
                //
                if (this.AutoSizeRows)
                {
					// Rows are auto-sized before InitializeRow so that handlers see the height
					// that will be exported.
					row.PerformAutoSize();

                    // Resize the rows so that multi-line formatted text in the cells is displayed in full.
                    //
                    if (!row.IsGroupByRow)
                    {
						foreach ( UltraGridColumn column in row.Band.Columns )
						{
							// If the cell editor of the cell is FormattedLinkEditor then we will need to measure the
							// formatted text, otherwise the printout will not be the same as the auto-size height.
							if ( row.Cells[column].EditorResolved is Infragistics.Win.FormattedLinkLabel.FormattedLinkEditor )
							{
								object value = row.GetCellValue( column );
								string text = value != null ? value.ToString( ) : string.Empty;

								if ( Utilities.IsFormattedTextValid( text ) )
								{
									AppearanceData appData = new AppearanceData( );
									row.ResolveCellAppearance( column, ref appData );			

									Documents.Reports.Graphics.Size size = this.GraphicsCache.MeasureFormattedText( text, column.Width, row.Band.Layout.Grid.Font, ref appData );    
									// The measured height is in points and is converted back to
									// pixels. The row only grows, never shrinks. For example, 30
									// pt at 96 dpi is 40 px, which replaces a 20 px row.
									row.Height = Math.Max( (int)Utilities.PointsToPixels( size.Height, false ), row.Height );
								}
							}
						}
                    }
                }
				else
				{
					// Copy the print layout row height to the row.
					UltraGrid grid = row.Band.Layout.Grid as UltraGrid;

					if ( null != grid )
					{
						// Without auto-sizing, the height is taken from the grid's print-layout
						// copy of the row, so the export matches printed output.
						UltraGridRow printRow = grid.GetRowFromPrintRow( row );
						row.Height = printRow.Height;
					}
				}

                this.OnInitializeRow(args);

                // Check for TerminateExport flag and if it's set, stop exporting.
                // 
                if ( args.TerminateExport )
                    return;

                skipRow = args.SkipRow;
                
            }

			if (!skipRow)
			{
                ExportRow(row, documentTable);
            }
			else
			{
				// A skipped row also skips its descendants, so children of a hidden or skipped row
				// are never exported.
				processRowParams.SkipRow = true;
				processRowParams.SkipDescendants = true;
			}
		}
        #endregion
        #region EndExportInternal
		internal void EndExportInternal(UltraGridExporterHelper ultraGridExporterHelper, bool canceled)
		{
            this.OnExportEnding( new ExportEndingEventArgs( canceled ) );
            this.OnEndExport(new EndExportEventArgs(canceled));

            // Report publishing happens here.
            // 
            bool success = true;
            System.Runtime.ExceptionServices.ExceptionDispatchInfo publishError = null;

            if (this.currentFileFormat != null && this.currentReport != null)
            {
                if (this.currentStream != null || this.currentFileName != null)
                {
                    try
                    {
                        // A stream publish error is handled like a file publish error.
                        if (this.currentStream != null)
                            this.report.Publish(this.currentStream, Utilities.GetFileFormat(this.currentFileFormat.Value));
                        else
                            this.report.Publish(this.currentFileName, Utilities.GetFileFormat(this.currentFileFormat.Value));
                    }
                    catch (Exception ex)
                    {
                        // In asynchronous mode there is no caller on the stack to receive the
                        // exception. The error is raised as an event and optionally shown in a
                        // message box, and ExportEnded is then suppressed.
                        if (this.asynch)
                        {
                            var errorEventArgs = new AsynchronousExportErrorEventArgs(this.currentReport, this.currentFileName, ex);

                            this.OnAsynchronousExportError(errorEventArgs);

                            if (errorEventArgs.DisplayErrorMessage)
                            {
                                string dialogTitle = Infragistics.Shared.SR.GetString("AsynchronousExportError_Dialog_Title");
                                StringBuilder errorTextBuilder = new StringBuilder();

                                errorTextBuilder.AppendLine(ex.Message);
                                errorTextBuilder.AppendLine();
                                errorTextBuilder.AppendLine(ex.StackTrace);

                                UltraMessageBox.UltraMessageBoxManager.Show(
                                    this.GridExportCache.Layout.Grid,
                                    errorTextBuilder.ToString(),
                                    dialogTitle,
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Error);
                            }

                            success = false;
                        }
                        else
                        {
                            // In synchronous mode the publish exception is rethrown to the caller
                            // once the export targets and caches below are reset.
                            publishError = System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex);
                        }
                    }
                }
            }

            // Reset the export targets.
            this.currentFileName = null;
            this.currentFileFormat = null;
            this.currentReport = null;
            this.currentStream = null;

            // Close the FileBuffer, if we created one.
            this.CloseFileBuffer(this.report);

            this.DisposeGraphicsCache();
            this.DisposeExportCache();

            // Reset our widths, heights and such from previous runs
            this.GridExportCache.ClearGridBagLayoutManagerCache();

            if (publishError != null)
                publishError.Throw();

            if (success)
            {
                this.OnExportEnded( new ExportEndedEventArgs( canceled ) );
            }
		}
		#endregion
        #region ExportToggleEditorToCell

        private bool ExportToggleEditorToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, ref Alignment textHAlign, ref Alignment textVAlign, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue)
        {
			// Determine if the cell, row or column contain an editor which is a subclass of the ToggleEditorBase.
			if ( !(editor is ToggleEditorBase) )
				return false;

			// If the cell, row or column contain an editor which is a subclass of the ToggleEditorBase get the checkstate
			// of the cell.
			CheckState checkState = this.GetCheckState( gridRow, gridColumn, exportValue );

			return this.ExportToggleEditorToCell( checkState, ref textHAlign, ref textVAlign, reportTextCell, editor, exportValue );
		}

		private bool ExportToggleEditorToCell( HeaderBase header, ref Alignment textHAlign, ref Alignment textVAlign, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue )
		{
			if ( !( editor is ToggleEditorBase ) )
				return false;

			// If the header contains an editor which is a subclass of the ToggleEditorBase get the checkstate
			// of the cell.
			CheckState checkState = this.GetCheckState( header, exportValue );

			return ExportToggleEditorToCell( checkState, ref textHAlign, ref textVAlign, reportTextCell, editor, exportValue );
		}

		private bool ExportToggleEditorToCell( CheckState checkState, ref Alignment textHAlign, ref Alignment textVAlign, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue )
		{
			if ( !( editor is ToggleEditorBase ) )
				return false;

			ToggleEditorBase toggleEditor = (ToggleEditorBase)editor;

			// Set the alignment according to the check alignment
			Utilities.GetAlignment(toggleEditor.CheckAlign, out textHAlign, out textVAlign);
			
			reportTextCell.Alignment = this.GraphicsCache.GetContentAlignment( textHAlign, textVAlign );

            // The check glyph is a fixed 13x13 pixel canvas, converted to points per axis.
            float width = Utilities.PixelsToPoints(13, true);
            float height = Utilities.PixelsToPoints(13, false);

			DocumentCanvas canvas = reportTextCell.AddCanvas();
            canvas.Width = this.GraphicsCache.GetFixedWidth(width);
            canvas.Height = this.GraphicsCache.GetFixedHeight(height);

			// Radio glyphs and check boxes share the same canvas size; only the drawing differs.
			if ( toggleEditor.GlyphType == GlyphType.Radio )
				Utilities.DrawRadioButton(canvas, checkState);
			else
				Utilities.DrawCheckbox(canvas, checkState);

			return true;
		}
        #endregion

        #region ExportControlContainerEditorToCell

        private bool ExportControlContainerEditorToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, ref AppearanceData appData, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue, Size cellSize)
        {
            // Determine if the cell, row or column contain an editor which is a subclass of the ControlContainerEditor.
            if (!(editor is ControlContainerEditor))
                return false;

            Image image = GridExportCache.GetControlContainerEditorImage(cellSize, gridRow, gridColumn, exportValue);

            return this.ExportControlContainerEditorToCell(image, ref appData, reportTextCell, editor, exportValue, cellSize);
        }

        private bool ExportControlContainerEditorToCell(HeaderBase header, ref AppearanceData appData, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue, Size cellSize)
        {
            if (!(editor is ControlContainerEditor))
                return false;

            Image image = GridExportCache.GetControlContainerEditorImage(cellSize, header, exportValue);

            return this.ExportControlContainerEditorToCell(image, ref appData, reportTextCell, editor, exportValue, cellSize);
        }

        private bool ExportControlContainerEditorToCell(Image image, ref AppearanceData appData, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue, Size cellSize)
        {
            if (!(editor is ControlContainerEditor))
                return false;

            ControlContainerEditor controlContainerEditor = (ControlContainerEditor)editor;

            if (image == null)
                return false;

            // Set the alignment according to the image alignment
            Alignment imageHAlign = Utilities.GetAlignment(appData.ImageHAlign);
            Alignment imageVAlign = Utilities.GetAlignment(appData.ImageVAlign);

            this.ExportImageToCell(image, imageHAlign, imageVAlign, reportTextCell);

            return true;
        }
        #endregion


        #region ExportFixedHeadersOnTop

        private void ExportFixedHeadersOnTop(DocumentBand reportBand, UltraGridLayout exportLayout)
        {
            DocumentTree tree = null;
            DocumentNode node = null;

            using (BandEnumerator bands = exportLayout.Bands.GetEnumerator())
            {
                // Iterate all the bands in the layout
                while (bands.MoveNext())
                {
                    UltraGridBand band = bands.Current;

                    // Row-layout bands without labels never get fixed headers.
                    if (false == band.HiddenResolved && 
						false == (band.UseRowLayout & band.RowLayoutLabelStyle == RowLayoutLabelStyle.None)
                        && band.HeaderPlacementResolved == HeaderPlacement.FixedOnTop
                        && band.ColHeadersVisible)
                    {
                        // Create the fixed tree and place in the header
                        if (tree == null)
                        {
                            tree = reportBand.Header.AddTree();
                            // The fixed header tree lives in the band header and repeats on every
                            // page. It is created lazily, so it exists only if at least one band
                            // qualifies.
                            reportBand.Header.Repeat = true;

                            node = tree.Root;

                            node.Indent = 0;
                            node.Interval = 0;
                        }

                        // Add a node for the band
                        node = CreateReportNode(node, band);
                        int bandIndentOffset = GetBandIndentInPixels(band);

                        // If there are group by columns in the band indent them
                        // over just like normal rows
                        int groupByIndent = bandIndentOffset;
                        bool hasGroupByColumns = false;
                        // The header indent adds one group-by step per group-by column, then the
                        // band indent again if there is any. For example, a band indent of 10 and
                        // two group-by columns with a step of 15 give 10 + 30 + 10 = 50 px.
                        foreach (UltraGridColumn groupByColumn in band.SortedColumns)
                        {   
                            if (groupByColumn.IsGroupByColumn)
                            {
                                groupByIndent += band.IndentationGroupByRowResolved;
                                hasGroupByColumns = true;
                            }
                        }

                        // For the offset as well
                        if (hasGroupByColumns)
                            groupByIndent += bandIndentOffset;

                        // set the indentation
                        node.Indent = Utilities.PixelsToPoints(groupByIndent, true);

                        // Fire the HeaderRowExporting event
                        HeaderRowExportingEventArgs args = new HeaderRowExportingEventArgs(band, true, node, null);
                        OnHeaderRowExporting(args);

                        // Check the Cancel flag before exporting
                        if (args.Cancel == false)
                        {
                            // Create one table per fixed band header
                            DocumentTable dataTable = node.Caption.AddTable();
                            // Use a separate method to do the actual header export
                            ExportHeaderRowHelper(band, dataTable);

                            // Fire the HeaderRowExported event
                            OnHeaderRowExported(new HeaderRowExportedEventArgs(band, true, node, null, dataTable));
                        }
                    }
                }
            }
        }
        #endregion

        #region ExportGroupByRow

        private void ExportGroupByRow(UltraGridGroupByRow row, DocumentTable table)
        {
            RowExportingEventArgs args = new RowExportingEventArgs(row, table);

            OnRowExporting(args);

            if (args.Cancel == true)
                return;

            // Get the row's band
            UltraGridBand ultraGridBand = row.Band;

			this.GridExportCache.GetDocumentBandInfo( ultraGridBand, GridExportCache.PlaceholderType.Values );

            // Create a grid to use a table inside the datatable
            // cell.
            DocumentTable groupByDataTable = table.AddRow().AddCell().AddTable();

			AppearanceData appData = new AppearanceData();
			AppearancePropFlags flags = ReportRelevantPropFlags;
			row.ResolveAppearance(ref appData, flags);

			const UIElementBorderStyle borderStyle = UIElementBorderStyle.Solid;
			bool drawEnabled = (row.Activation != Activation.Disabled); 

			UltraGridSummaryRow summaryRow = UltraGridSummaryRow.GetInGroupByRowSummaryContext(row);
			bool wrapSummaries = Utilities.ShouldSummariesBeWrapped(row, summaryRow);

			this.ApplyAppearance(groupByDataTable, ref appData, borderStyle, drawEnabled);

			if (wrapSummaries)
			{
				DocumentText reportText = groupByDataTable.AddRow().AddCell().AddText();
				reportText.Style = this.GraphicsCache.GetStyle( ref appData, row.Band.Layout.Grid.Font, true );
				reportText.AddContent(row.DescriptionWithSummaries);

				// If the summaries are not shown in the description text, export the summary row as well.
				if (false == (GroupBySummaryDisplayStyle.Text == ultraGridBand.GroupBySummaryDisplayStyleResolved
						|| null == summaryRow ) ) 
					this.ExportSummaryRow(summaryRow, groupByDataTable, row);
			}
			else
			{
				// In this branch the group-by text sits in a fixed-width first column equal to the
				// summary offset, with the summaries in the second column.
				int leftOfLeftMostSummary = ultraGridBand.Summaries.GetLeftOfLeftMostSummary( summaryRow );
				bool hasFooterSummaries = summaryRow.ParentCollection.SummaryValues.GetFixedFooterAreaHeight(summaryRow) > 0;

				int groupByIndent = leftOfLeftMostSummary;
				if ( hasFooterSummaries )
				{
					int groupByIndentOfGroupBySummaries = null != row ?
						ultraGridBand.CalcGroupBySummariesIndent( row.ParentCollection ) :
						ultraGridBand.CalcGroupBySummariesIndent( summaryRow.ParentCollection );

					groupByIndent += groupByIndentOfGroupBySummaries;
				}

				float groupByWidth = Utilities.PixelsToPoints( groupByIndent, true );

				DocumentGrid groupByGrid = groupByDataTable.AddRow().AddCell().AddGrid();
				groupByGrid.AddColumn().Width = new FixedWidth(groupByWidth);
				groupByGrid.AddColumn();

				DocumentGridRow grdRow = groupByGrid.AddRow( );
				DocumentText reportText = grdRow.AddCell().AddText();
				reportText.Style = this.GraphicsCache.GetStyle( ref appData, row.Band.Layout.Grid.Font, true );
				reportText.AddContent(row.DescriptionWithSummaries);

				groupByDataTable = grdRow.AddCell().AddTable();
				this.ExportSummaryRow( summaryRow, groupByDataTable, row, leftOfLeftMostSummary );
			}

			this.OnRowExported(new RowExportedEventArgs(row, table, groupByDataTable));
        }
        #endregion 
        
        #region ExportHeaderRow

        private void ExportHeaderRow(UltraGridBand band, DocumentTable table)
        {
            this.ExportHeaderRow(band, table, false);
        }

        private void ExportHeaderRow(UltraGridBand band, DocumentTable table, bool bandHeaderOnly)
        {
            HeaderRowExportingEventArgs args = new HeaderRowExportingEventArgs(band, false, null, table.Header);

            OnHeaderRowExporting(args);

            // Check the Cancel flag before exporting
            if (args.Cancel == true)
                return;

            // Add a row that will automatically export at the top of every page
            table.Header.Repeat = true;
            DocumentTable tableHeader = table.Header.AddCell().AddTable();
            this.ExportHeaderRowHelper(band, tableHeader, bandHeaderOnly);

            // Fire the HeaderRowExported event
            OnHeaderRowExported(new HeaderRowExportedEventArgs(band, false, null, table.Header, tableHeader));
        }

        private void ExportHeaderRowHelper(UltraGridBand band, DocumentTable headerTable)
		{
			this.ExportHeaderRowHelper(band, headerTable, false);
        }

        private void ExportHeaderRowHelper(UltraGridBand band, DocumentTable headerTable, bool bandHeaderOnly)
        {
            // A band-header-only export uses the value layout, so the header width matches the
            // data rows.
            GridExportCache.DocumentBandInfo documentBandInfo = bandHeaderOnly
                ? this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.Values)
                : this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.ColumnHeaders);

            headerTable.Width = this.GraphicsCache.GetFixedWidth(Utilities.PixelsToPoints(documentBandInfo.BandWidth, true));

            if (band.HeaderVisible)
            {
                DocumentTableRow reportRow = headerTable.AddRow();
                DocumentTableCell reportCell = reportRow.AddCell();

                HeaderCellExportingEventArgs args = new HeaderCellExportingEventArgs(band.Header, HeaderTypes.BandHeader, null, null, reportCell);
                OnHeaderCellExporting(args);

                // Check the Cancel flag before exporting
                if (args.Cancel == false)
                {
                    // Apply cell formatting and fonts
                    AppearanceData appData = new AppearanceData();
                    AppearancePropFlags flags = ReportRelevantPropFlags;

                    band.Header.ResolveAppearance(ref appData, flags);

                    UIElementBorderStyle borderStyle = UIElementBorderStyle.Solid;

                    this.ApplyAppearance(reportCell, ref appData, borderStyle, true);

                    int headerHeight = band.Header.Height;
                    float headerHeightInPoints = Utilities.PixelsToPoints(headerHeight, false);

                    reportRow.Height = this.GraphicsCache.GetFixedHeight(headerHeightInPoints);
                    reportCell.Height = reportRow.Height;

                    UltraGridBase grid = band.Layout.Grid;
					Font baseFont = grid.Font;
					ImageList imageList = grid.ImageList;
					Image image = appData.GetImage(imageList);

					Size headerSize = new Size( documentBandInfo.BandWidth, headerHeight );
					ExportImageAndTextToCell( new TableCellWrapper( reportCell ), ref appData, image, baseFont, 
						band.Header, band.Header.Caption, headerSize, band.Header.TextOrientationResolved );

                    OnHeaderCellExported(new HeaderCellExportedEventArgs(band.Header, HeaderTypes.BandHeader, null, null, reportCell));
                }
            }

			if (bandHeaderOnly)
			{
				return;
			}

            // Group headers are exported only for non-row-layout bands that have groups. Each
            // cell's width is the group width, and the row height is the last group's height.
            if (band.GroupHeadersVisible && documentBandInfo.HasGroups && band.UseRowLayout == false)
            {
                DocumentTableRow reportRow = headerTable.AddRow();
                foreach (UltraGridGroup group in documentBandInfo.GroupList)
                {
                    DocumentTableCell reportCell = reportRow.AddCell();

                    int groupWidthInPixels = group.Width;
                    float groupWidthInPoints = Utilities.PixelsToPoints(groupWidthInPixels, true);

                    reportCell.Width = this.GraphicsCache.GetFixedWidth(groupWidthInPoints);

                    HeaderCellExportingEventArgs args = new HeaderCellExportingEventArgs(group.Header, HeaderTypes.GroupHeader, null, reportCell, null);
                    OnHeaderCellExporting(args);

                    // Check the Cancel flag before exporting
                    if (args.Cancel == true)
                        continue;

                    // Apply cell formatting and fonts
                    AppearanceData appData = new AppearanceData();
                    AppearancePropFlags flags = ReportRelevantPropFlags;

                    group.Header.ResolveAppearance(ref appData, flags);

                    UIElementBorderStyle borderStyle = UIElementBorderStyle.Solid;

                    this.ApplyAppearance(reportCell, ref appData, borderStyle, true);

                    int groupHeight = group.Header.Height;
                    float groupHeightPoints = Utilities.PixelsToPoints(groupHeight, false);

                    reportRow.Height = this.GraphicsCache.GetFixedHeight(groupHeightPoints);
                    reportCell.Height = reportRow.Height;
                    
                    UltraGridBase grid = group.Band.Layout.Grid;
                    Font baseFont = grid.Font;
                    ImageList imageList = grid.ImageList;
                    Image image = appData.GetImage(imageList);

					Size groupHeaderSize = new Size( groupWidthInPixels, groupHeight );
                    ExportImageAndTextToCell(new TableCellWrapper(reportCell), ref appData, image, baseFont, group.Header, group.Header.Caption, groupHeaderSize, group.Header.TextOrientationResolved);

                    OnHeaderCellExported(new HeaderCellExportedEventArgs(group.Header, HeaderTypes.GroupHeader, null, reportCell, null));
                }
            }

            // Create the grid into which the datatable's cell will contain
            DocumentGrid reportHeaderGrid = CreateReportGrid(documentBandInfo, headerTable);

            // Apply the row appearance, if necessary
            {
				AppearanceData appData = new AppearanceData();
				AppearancePropFlags flags = ReportRelevantPropFlags;

				band.Header.ResolveAppearance(ref appData, flags);

                UIElementBorderStyle borderStyle = band.BorderStyleHeaderResolved;

                this.ApplyAppearance(reportHeaderGrid, ref appData, borderStyle, true);
            }

            ExportHeaderRowHelper(band, reportHeaderGrid);
        }

        private void ExportHeaderRowHelper(UltraGridBand band, DocumentGrid reportRowGrid)
        {
            GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.ColumnHeaders);

            List<DocumentGridRow> reportRows = this.CreateRowsAndColumnsForHeader(documentBandInfo, reportRowGrid);

            foreach (GridExportCache.DocumentHeaderInfo documentColumnInfo in documentBandInfo)
            {
                switch (documentColumnInfo.DocumentHeaderInfoType)
                {
                    case GridExportCache.DocumentHeaderInfoType.Header:
                        HeaderBase columnHeader = documentColumnInfo.Header;

                        // Export the header cell
                        ExportHeaderCell(columnHeader, reportRows, documentBandInfo, documentColumnInfo);
                        break;

                    case GridExportCache.DocumentHeaderInfoType.Blank:

                        // Create a cell in the right position
                        this.CreateReportCell(reportRows, documentColumnInfo);
                        break;

                    case GridExportCache.DocumentHeaderInfoType.Cell:
                    case GridExportCache.DocumentHeaderInfoType.Summary:
                        break;
                }
            }
        }

        #endregion

        #region ExportImageAndTextToCell

        private void ExportImageAndTextToCell(DocumentGridCell reportCell, ref AppearanceData appData, Image image, Font baseFont, UltraGridRow gridRow, UltraGridColumn gridColumn, object exportValue, Size cellSize)
        {
            this.ExportImageAndTextToCell(new GridCellWrapper(reportCell), ref appData, image, baseFont, gridRow, gridColumn, exportValue, cellSize);
        }

        private void ExportImageAndTextToCell(DocumentTableCell reportCell, ref AppearanceData appData, Image image, Font baseFont, UltraGridRow gridRow, UltraGridColumn gridColumn, object exportValue, Size cellSize)
        {
            this.ExportImageAndTextToCell(new TableCellWrapper(reportCell), ref appData, image, baseFont, gridRow, gridColumn, exportValue, cellSize);
        }

        private void ExportImageAndTextToCell(CellWrapper reportCell, ref AppearanceData appData, Image image, Font baseFont, UltraGridRow gridRow, UltraGridColumn gridColumn, object exportValue, Size cellSize)
        {
            this.ExportImageAndTextToCell( reportCell, ref appData, image, baseFont, gridRow, gridColumn, exportValue, cellSize, null );
        }

        private void ExportImageAndTextToCell(CellWrapper reportCell, ref AppearanceData appData, Image image, Font baseFont, UltraGridRow gridRow, UltraGridColumn gridColumn, object exportValue, Size cellSize,
			// We need to export in Vertical or VerticalFarEast mode.
            TextOrientationInfo textOrientation)
        {
            // Determine if this is a text cell (or not) and if it's an image (or not).
            string text = exportValue != null ? exportValue.ToString() : null;
            bool isText = text != null && text.Length > 0;
            bool isImage = image != null;

			// If the exported value is null or string.Empty, we still need to export if the grid will be displaying something such as
			// the column's null text, the value of the off-screen dropdown checkbox renderer, or the chosen value of a dropdown editor.
			if ( string.IsNullOrEmpty( text ) && null != gridColumn )
				if ( !string.IsNullOrEmpty( gridColumn.NullTextResolved ) )
					isText = true;

			if (isText == false)
            {
                EmbeddableEditorBase editor = Utilities.GetCellEditor(gridRow, gridColumn);

                // These editors draw their own content in the text cell, so the cell must be
                // routed through ExportTextToCell even without text.
                if ( editor is CheckEditor || editor is EmbeddableImageRenderer || editor is ControlContainerEditor ) 
                    isText = true;
            }

            // Initialize defaults
            Alignment textHAlign = Alignment.Left;
            Alignment textVAlign = Alignment.Middle;
            Alignment imageHAlign = Alignment.Left;
            Alignment imageVAlign = Alignment.Middle;

            // Initialize these variables as not to trip up the compiler
            CellWrapper textCell = null;
            CellWrapper imageCell = null;

            // Images are scaled only when both cell sides are known. An empty size, as passed for
            // summaries and auto-preview, leaves the image at its natural size.
            if (isImage && cellSize.Width != 0 && cellSize.Height != 0)
            {
				image = Utilities.GetScaledImage(image, cellSize, true, false);
			}

			if ( isText && isImage )
            {
                textHAlign = Utilities.GetAlignment(appData.TextHAlign);
                textVAlign = Utilities.GetAlignment(appData.TextVAlign);
                imageHAlign = Utilities.GetAlignment(appData.ImageHAlign);
                imageVAlign = Utilities.GetAlignment(appData.ImageVAlign);

                TextPlacement textPlacement = GetTextPlacement(ref appData);
	
                bool isHorizontalGrid = textPlacement == TextPlacement.LeftImageAndRightText || textPlacement == TextPlacement.RightImageAndLeftText;

                // Create a grid to use a table inside the datatable cell
                DocumentGrid reportCellGrid = reportCell.AddGrid();
                // The inner grid fills the cell width. The image column or row is given a fixed
                // size, and the text gets the rest.
                reportCellGrid.Width = Documents.Reports.Report.MaxWidth.Instance;

                Documents.Reports.Report.FixedHeight reportCellHeightInPoints = reportCell.GetHeight() as Documents.Reports.Report.FixedHeight;
                if( null != reportCellHeightInPoints)
                    reportCellGrid.Height = reportCellHeightInPoints;

                if (isHorizontalGrid)
                {
                    float imageWidth = Utilities.PixelsToPoints(image.Width, true);

                    // Create the two columns
                    DocumentGridColumn reportCellGridCol1 = reportCellGrid.AddColumn();
                    DocumentGridColumn reportCellGridCol2 = reportCellGrid.AddColumn();

					// Create the one row and associate it with the reportCellGrid.
					DocumentGridRow reportCellGridRow1 = reportCellGrid.AddRow();
					reportCellGridRow1.Height = Documents.Reports.Report.MaxHeight.Instance;
					
                    // Set the column widths
                    if (textPlacement == TextPlacement.LeftImageAndRightText)
                    {
                        reportCellGridCol1.Width = this.GraphicsCache.GetFixedWidth(imageWidth);

						// Create the cells
						imageCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						textCell = new GridCellWrapper(reportCellGridRow1.AddCell());
                    }
                    else
                    {
                        reportCellGridCol2.Width = this.GraphicsCache.GetFixedWidth(imageWidth);

						// Create the cells
						textCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						imageCell = new GridCellWrapper(reportCellGridRow1.AddCell());
                    }
                }
                else
                {
                    float imageHeight = Utilities.PixelsToPoints(image.Height, false);

                    // Create the two rows
                    DocumentGridColumn reportCellGridCol1 = reportCellGrid.AddColumn();
                    DocumentGridRow reportCellGridRow1 = reportCellGrid.AddRow();
                    DocumentGridRow reportCellGridRow2 = reportCellGrid.AddRow();

                    if (textPlacement == TextPlacement.TopImageAndBottomText)
                    {
						reportCellGridRow1.Height = this.GraphicsCache.GetFixedHeight(imageHeight);

						if (null != reportCellHeightInPoints)
						{
						    // The text row gets whatever the image row leaves of the cell height.
						    // For example, a 30 pt cell with an 18 pt image leaves 12 pt.
						    float textRowHeight = reportCellHeightInPoints.Value - imageHeight;
                            reportCellGridRow2.Height = this.GraphicsCache.GetFixedHeight(textRowHeight);
						}

						// Create the cells
						imageCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						textCell = new GridCellWrapper(reportCellGridRow2.AddCell());
                    }
                    else
                    {
                        // Row 2 is the image, so its height depends on the image
						reportCellGridRow2.Height = this.GraphicsCache.GetFixedHeight(imageHeight);

						if (null != reportCellHeightInPoints)
						{
						    float textRowHeight = reportCellHeightInPoints.Value - imageHeight;
                            reportCellGridRow1.Height = this.GraphicsCache.GetFixedHeight(textRowHeight);
						}

						// Create the cells
						textCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						imageCell = new GridCellWrapper(reportCellGridRow2.AddCell());
                    }
                }
            }
			else if ( isText )
			{
				textHAlign = Utilities.GetAlignment( appData.TextHAlign );
				textVAlign = Utilities.GetAlignment( appData.TextVAlign );
				textCell = reportCell;
			}
			else if ( isImage )
			{
				imageHAlign = Utilities.GetAlignment( appData.ImageHAlign );
				imageVAlign = Utilities.GetAlignment( appData.ImageVAlign );
				imageCell = reportCell;
			}
			// If there are no contents, something has to go in the cell
			else
			{
				// A cell with neither text nor image gets a single space so it is still rendered.
				reportCell.AddText().AddContent(" ");
			}

			this.ExportTextToCell( ref appData, baseFont, gridRow, gridColumn, ref textHAlign, ref textVAlign, textCell, exportValue, cellSize, textOrientation );
			// These calls are made unconditionally. Each returns at once when its target cell is
			// null, which happens when the cell holds only text or only an image.
			ExportImageToCell( image, imageHAlign, imageVAlign, imageCell );
        }

		private void ExportImageAndTextToCell(CellWrapper reportCell, ref AppearanceData appData, Image image, Font baseFont, HeaderBase header, string exportText, Size cellSize, TextOrientationInfo textOrientation)
		{
			// Determine if this is a text cell (or not) and if it's an image (or not).
			bool isText = exportText != null && exportText.Length > 0;
			bool isImage = image != null;

			// If the exported value is null or string.Empty, we still need to export if the column's editor might 
			// be displaying something such as the chosen value of a dropdown editor.
			if ( false == isText )
			{
				EmbeddableEditorBase editor = header.EditorResolved;

				if ( editor is CheckEditor || editor is EmbeddableImageRenderer || editor is ControlContainerEditor ) 
					isText = true;
			}

			// Initialize defaults
			Alignment textHAlign = Alignment.Left;
			Alignment textVAlign = Alignment.Middle;
			Alignment imageHAlign = Alignment.Left;
			Alignment imageVAlign = Alignment.Middle;

			// Initialize these variables as not to trip up the compiler
			CellWrapper textCell = null;
			CellWrapper imageCell = null;

			if (isImage && cellSize.Width != 0 && cellSize.Height != 0)
			{
				image = Utilities.GetScaledImage(image, cellSize, true, false);
			}

			if ( isText && isImage )
			{
				textHAlign = Utilities.GetAlignment(appData.TextHAlign);
				textVAlign = Utilities.GetAlignment(appData.TextVAlign);
				imageHAlign = Utilities.GetAlignment(appData.ImageHAlign);
				imageVAlign = Utilities.GetAlignment(appData.ImageVAlign);

				TextPlacement textPlacement = GetTextPlacement(ref appData);
	
				bool isHorizontalGrid = textPlacement == TextPlacement.LeftImageAndRightText || textPlacement == TextPlacement.RightImageAndLeftText;

				// Create a grid to use a table inside the datatable cell
				DocumentGrid reportCellGrid = reportCell.AddGrid();
				reportCellGrid.Width = Documents.Reports.Report.MaxWidth.Instance;

				Documents.Reports.Report.FixedHeight reportCellHeightInPoints = reportCell.GetHeight() as Documents.Reports.Report.FixedHeight;
				if( null != reportCellHeightInPoints)
					reportCellGrid.Height = reportCellHeightInPoints;

				if (isHorizontalGrid)
				{
					float imageWidth = Utilities.PixelsToPoints(image.Width, true);

					// Create the two columns
					DocumentGridColumn reportCellGridCol1 = reportCellGrid.AddColumn();
					DocumentGridColumn reportCellGridCol2 = reportCellGrid.AddColumn();

					// Create the one row and associate it with the reportCellGrid.
					DocumentGridRow reportCellGridRow1 = reportCellGrid.AddRow();
					reportCellGridRow1.Height = Documents.Reports.Report.MaxHeight.Instance;

					// Set the column widths
					if (textPlacement == TextPlacement.LeftImageAndRightText)
					{
						reportCellGridCol1.Width = this.GraphicsCache.GetFixedWidth(imageWidth);

						// Create the cells
						imageCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						textCell = new GridCellWrapper(reportCellGridRow1.AddCell());
					}
					else
					{
						reportCellGridCol2.Width = this.GraphicsCache.GetFixedWidth(imageWidth);

						// Create the cells
						textCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						imageCell = new GridCellWrapper(reportCellGridRow1.AddCell());
					}
				}
				else
				{
					float imageHeight = Utilities.PixelsToPoints(image.Height, false);

					// Create the two rows
					reportCellGrid.AddColumn();
					DocumentGridRow reportCellGridRow1 = reportCellGrid.AddRow();
					DocumentGridRow reportCellGridRow2 = reportCellGrid.AddRow();

					if (textPlacement == TextPlacement.TopImageAndBottomText)
					{
						reportCellGridRow1.Height = this.GraphicsCache.GetFixedHeight(imageHeight);

						if (null != reportCellHeightInPoints)
						{
							float textRowHeight = reportCellHeightInPoints.Value - imageHeight;
							reportCellGridRow2.Height = this.GraphicsCache.GetFixedHeight(textRowHeight);
						}

						// Create the cells
						imageCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						textCell = new GridCellWrapper(reportCellGridRow2.AddCell());
					}
					else
					{
						// Row 2 is the image, so its height depends on the image
						reportCellGridRow2.Height = this.GraphicsCache.GetFixedHeight(imageHeight);

						if (null != reportCellHeightInPoints)
						{
							float textRowHeight = reportCellHeightInPoints.Value - imageHeight;
							reportCellGridRow1.Height = this.GraphicsCache.GetFixedHeight(textRowHeight);
						}
						// Create the cells
						textCell = new GridCellWrapper(reportCellGridRow1.AddCell());
						imageCell = new GridCellWrapper(reportCellGridRow2.AddCell());
					}
				}
			}
			else if ( isText )
			{
				textHAlign = Utilities.GetAlignment( appData.TextHAlign );
				textVAlign = Utilities.GetAlignment( appData.TextVAlign );
				textCell = reportCell;
			}
			else if ( isImage )
			{
				imageHAlign = Utilities.GetAlignment( appData.ImageHAlign );
				imageVAlign = Utilities.GetAlignment( appData.ImageVAlign );
				imageCell = reportCell;
			}
			// If there are no contents, something has to go in the cell
			else
			{
				reportCell.AddText().AddContent(" ");
			}

			this.ExportTextToCell( ref appData, baseFont, header, ref textHAlign, ref textVAlign, textCell, exportText, cellSize, textOrientation );
			ExportImageToCell( image, imageHAlign, imageVAlign, imageCell );
		}

        private void ExportImageToCell(Image image, Alignment imageHAlign, Alignment imageVAlign, CellWrapper reportImageCell)
        {
            // If there is no cell for the image, there is nothing to export.
            if (reportImageCell == null)
                return;

            reportImageCell.Alignment = this.GraphicsCache.GetContentAlignment( imageHAlign, imageVAlign );

			Documents.Reports.Graphics.Color transparentColor = this.ImageTransparentMapColorResolved;

			Documents.Reports.Graphics.Image reportImage = new Documents.Reports.Graphics.Image(image, transparentColor);
            reportImage.Preferences.Compressor = Utilities.GetImageCompressor(this.ImageCompressorType);

			// Attach the image to the report's file buffer, if there is one
			if (null != report.FileBuffer)
				reportImage.Attach(report.FileBuffer);

			// Now add the image to the report
            Documents.Reports.Report.IImage addedImage = reportImageCell.AddImage(reportImage);

			// The transparent color is set both on the image and on the added element.
			if ( null != transparentColor )
				addedImage.SetTransparentColor( transparentColor.ToHex( ) );
        }
        #endregion

        #region ExportImageRendererToCell

        private bool ExportImageRendererToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, ref AppearanceData appData, CellWrapper reportTextCell, EmbeddableEditorBase editor, object exportValue, Size cellSize)
        {
            // Determine if the cell, row or column contain an editor which is a subclass of the EmbeddableImageRenderer.
            if (!(editor is EmbeddableImageRenderer))
                return false;

            EmbeddableImageRenderer imageRenderer = (EmbeddableImageRenderer)editor;
            Image image = GridExportCache.GetImageRendererImage(gridRow, gridColumn, exportValue);

            if (image != null)
            {
				if (imageRenderer.ScaleImage != ScaleImage.Never)
				{
                    if (cellSize.Width != 0 && cellSize.Height != 0)
					{
						bool maintainAspectRatio = imageRenderer.MaintainAspectRatio;
						bool fillEntireCell = imageRenderer.ScaleImage == ScaleImage.Always;
						image = Utilities.GetScaledImage(image, cellSize, maintainAspectRatio, fillEntireCell);
					}
				}

                // Set the alignment according to the image alignment
                Alignment imageHAlign = Utilities.GetAlignment(appData.ImageHAlign);
                Alignment imageVAlign = Utilities.GetAlignment(appData.ImageVAlign);

                this.ExportImageToCell(image, imageHAlign, imageVAlign, reportTextCell);
            }

            return true;
        }

        #endregion

        #region ExportFormattedTextToCell
        private bool ExportFormattedTextToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, CellWrapper reportTextCell, EmbeddableEditorBase editor, Font baseFont, ref AppearanceData appearanceData, object exportValue)
        {
            if (!(editor is FormattedLinkEditor))
                return false;
            
			Size cellSize = new Size( gridColumn.CellSizeResolved.Width, gridColumn.CellSizeResolved.Height );

            return this.ExportFormattedTextToCell( reportTextCell, editor, baseFont, ref appearanceData, exportValue, cellSize );
        }

        private bool ExportFormattedTextToCell(HeaderBase header, CellWrapper reportTextCell, EmbeddableEditorBase editor, Font baseFont, ref AppearanceData appearanceData, object exportValue)
        {
			if ( false == ( editor is FormattedLinkEditor ) )
				return false;

			Size headerSize = Utilities.GetHeaderSize( header );

			return this.ExportFormattedTextToCell( reportTextCell, editor, baseFont, ref appearanceData, exportValue, headerSize );
        }
		
		private bool ExportFormattedTextToCell(CellWrapper reportTextCell, EmbeddableEditorBase editor, Font baseFont, ref AppearanceData appearanceData, object exportValue, Size cellSizeInPixels)
        {
			if ( !( editor is FormattedLinkEditor ) )
				return false;

            DocumentTableCell table_reportCell   = reportTextCell.WrappedObject as DocumentTableCell;
            DocumentGridCell  grid_reportCell    = reportTextCell.WrappedObject as DocumentGridCell;

            if (grid_reportCell == null && table_reportCell == null)
                return false;

            string text = exportValue != null ? exportValue.ToString() : null;

            if (false == Utilities.IsFormattedTextValid( text ))
                return false;

            if (grid_reportCell != null)
                Utilities.BuildFormattedText( text, cellSizeInPixels, baseFont, ref appearanceData, ref grid_reportCell );
            else
                Utilities.BuildFormattedText( text, cellSizeInPixels, baseFont, ref appearanceData, ref table_reportCell );

            return true;
        }
        #endregion

        #region ExportFreeFormSummaryCell

        /// <summary>
        /// These rows currently don't support annotation options
        /// </summary>
        /// <param name="borderStyle"></param>
        /// <param name="baseFont"></param>
        /// <param name="imageList"></param>
        /// <param name="summaryValue"></param>
        /// <param name="freeFormSummaryRow"></param>
        /// <param name="summaryRow"></param>
        /// <param name="groupByRow"></param>
        private void ExportFreeFormSummaryCell(UIElementBorderStyle borderStyle, Font baseFont, ImageList imageList, SummaryValue summaryValue, DocumentGridRow freeFormSummaryRow, UltraGridSummaryRow summaryRow, UltraGridGroupByRow groupByRow)
        {
            DocumentGridCell reportCellFooter = freeFormSummaryRow.AddCell();

            if (summaryValue != null)
            {
                // Apply cell formatting and fonts
                AppearanceData appData = new AppearanceData();
				AppearancePropFlags flags = ReportRelevantPropFlags;

				summaryValue.ResolveAppearance( summaryRow, ref appData, ref flags );

				if ( null != groupByRow && flags != AppearancePropFlags.None )
					groupByRow.ResolveAppearance( ref appData, flags );

                ApplyAppearance(reportCellFooter, ref appData, borderStyle, true);

                // Try to add the regular text
                string cellText = summaryValue.SummaryText;
				Image image = appData.GetImage( imageList );

                reportCellFooter.Height = freeFormSummaryRow.Height;
                ExportImageAndTextToCell(new GridCellWrapper(reportCellFooter), ref appData, image, baseFont, null, null, cellText, System.Drawing.Size.Empty);
            }
        }
        #endregion

        #region ExportHeaderCell

        private void ExportHeaderCell(HeaderBase gridColumnHeader, List<DocumentGridRow> reportRows, GridExportCache.DocumentBandInfo documentBandInfo, GridExportCache.DocumentHeaderInfo documentColumnInfo)
        {
            DocumentGridCell reportCell = this.CreateReportCell(reportRows, documentColumnInfo);

            // Fire the CellExporting event
            HeaderCellExportingEventArgs args = new HeaderCellExportingEventArgs(gridColumnHeader, HeaderTypes.ColumnHeader, reportCell, null, null);

            OnHeaderCellExporting(args);

            // Check the Cancel flag before exporting
            if (args.Cancel == true)
                return;

            // Apply cell formatting and fonts
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;

            gridColumnHeader.ResolveAppearance(ref appData, flags);

            UIElementBorderStyle borderStyle = gridColumnHeader.Band.BorderStyleHeaderResolved;
            
			this.ApplyAppearance( reportCell, ref appData, borderStyle, true );

            UltraGridBase grid = gridColumnHeader.Band.Layout.Grid;
            Font baseFont = grid.Font;
            ImageList imageList = grid.ImageList;
            Image image = appData.GetImage(imageList);

			Size headerSize;
            int width = documentBandInfo.GetColumnWidth(documentColumnInfo);
            Documents.Reports.Report.FixedHeight headerHeightInPoints = reportCell.Height as Documents.Reports.Report.FixedHeight;
            if (headerHeightInPoints != null)
            {
                // The fixed height is converted back to whole pixels, so the image scaling size
                // matches the grid units.
                int headerHeightInPixels = (int)Math.Round( Utilities.PointsToPixels(headerHeightInPoints.Value, false) );
				headerSize = new Size( width, headerHeightInPixels );
            }
			else
            {
				headerSize = System.Drawing.Size.Empty;
			}

			ExportImageAndTextToCell( new GridCellWrapper( reportCell ), ref appData, image, baseFont, 
				gridColumnHeader, gridColumnHeader.Caption, headerSize, gridColumnHeader.TextOrientationResolved );

			OnHeaderCellExported( new HeaderCellExportedEventArgs( gridColumnHeader, HeaderTypes.ColumnHeader, reportCell, null, null ) );
        }

        #endregion //ExportHeaderCell

        #region ExportNormalCell

        private void ExportNormalCell(UltraGridRow gridRow, UltraGridColumn gridColumn, List<DocumentGridRow> reportRows, GridExportCache.DocumentHeaderInfo documentColumnInfo)
        {
            DocumentGridCell reportCell = CreateReportCell(reportRows, documentColumnInfo);

            // Fire the CellExporting event
            CellExportingEventArgs args = new CellExportingEventArgs(gridRow, gridColumn, reportCell);

            OnCellExporting(args);

            // Check the Cancel flag before exporting
            if (args.Cancel == true)
                return;

            // Apply cell formatting and fonts
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;

            gridRow.ResolveCellAppearance(gridColumn, ref appData, flags);

            UIElementBorderStyle borderStyle = gridRow.BorderStyleCellResolved;
            bool drawEnabled = (gridRow.GetCellActivationResolved(gridColumn) != Activation.Disabled);

            this.ApplyAppearance(reportCell, ref appData, borderStyle, drawEnabled);

            // Try the regular text
            object exportValue = GetCellExportValue(gridRow, gridColumn, args);

            UltraGridBase grid = gridRow.Band.Layout.Grid;
            Font baseFont = grid.Font;
            ImageList imageList = grid.ImageList;
            Image image = appData.GetImage(imageList);

			Size cellSize;

            int width = this.GridExportCache.GetDocumentBandInfo(gridColumn.Band, GridExportCache.PlaceholderType.Values).GetColumnWidth(documentColumnInfo);
            Documents.Reports.Report.FixedHeight cellHeightInPoints = reportCell.Height as Documents.Reports.Report.FixedHeight;
            
			if (cellHeightInPoints != null)
            {
                int cellHeightInPixels = (int)Math.Round( Utilities.PointsToPixels(cellHeightInPoints.Value, false) );
				cellSize = new System.Drawing.Size( width, cellHeightInPixels );
            }
            else
            {
				cellSize = System.Drawing.Size.Empty;
			}

			this.ExportImageAndTextToCell(reportCell, ref appData, image, baseFont, gridRow, gridColumn, exportValue, cellSize);

            OnCellExported(new CellExportedEventArgs(gridRow, gridColumn, reportCell));
        }
        #endregion

        #region ExportNormalRow

        private void ExportNormalRow(UltraGridRow row, DocumentTable table)
        {
            RowExportingEventArgs args = new RowExportingEventArgs(row, table);

            OnRowExporting(args);

            if (args.Cancel == true)
                return;

			GridExportCache.PlaceholderType placeholderType = row.IsSummaryRow ? GridExportCache.PlaceholderType.Summaries : GridExportCache.PlaceholderType.Values;

            // Get the row's band
            UltraGridBand ultraGridBand = row.Band;

            // Create a table to use a row inside the datatable
            DocumentTable detailRowDataTable = table.AddRow().AddCell().AddTable();
			// KeepSolid keeps the row table from being split across pages.
			detailRowDataTable.KeepSolid = true;

            // The spacing rows are added before and after the grid, inside the same kept-together
            // table.
            this.RowSpacingHelper(row, detailRowDataTable, true);

			GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo( ultraGridBand, placeholderType );

            // Create the grid into which the datatable's cell will contain
            DocumentGrid reportRowGrid = CreateReportGrid(documentBandInfo, detailRowDataTable);

            {
				AppearanceData appData = new AppearanceData();
				AppearancePropFlags flags = ReportRelevantPropFlags;

				row.ResolveAppearance( ref appData, flags );

                UIElementBorderStyle borderStyle = row.BorderStyleCellResolved;
                bool drawEnabled = (row.Activation != Activation.Disabled);

                this.ApplyAppearance(reportRowGrid, ref appData, borderStyle, drawEnabled);
            }

            List<DocumentGridRow> reportRows = CreateRowsAndColumnsForRow(documentBandInfo, row, reportRowGrid);

            foreach (GridExportCache.DocumentHeaderInfo documentColumnInfo in documentBandInfo)
            {
                UltraGridColumn gridColumn = documentColumnInfo.Column;

                switch (documentColumnInfo.DocumentHeaderInfoType)
                {
                    case GridExportCache.DocumentHeaderInfoType.Cell:

                        ExportNormalCell(row, gridColumn, reportRows, documentColumnInfo);
                        break;

                    case GridExportCache.DocumentHeaderInfoType.Header:
                        HeaderBase columnHeader = documentColumnInfo.Header;

                        ExportHeaderCell(columnHeader, reportRows, documentBandInfo, documentColumnInfo);
                        break;

                    case GridExportCache.DocumentHeaderInfoType.Blank:

                        this.CreateReportCell(reportRows, documentColumnInfo);
                        break;

                    case GridExportCache.DocumentHeaderInfoType.Summary:

                        ExportSummaryCell(row as UltraGridSummaryRow, gridColumn, reportRows, documentColumnInfo);
                        break;
                }
            }

            // Add a row with appropriate cells for the auto-preview item
            if (ultraGridBand.AutoPreviewEnabled && null != ultraGridBand.AutoPreviewField)
            {
                DocumentTableRow apRow = detailRowDataTable.AddRow();
                DocumentTableCell reportCell = apRow.AddCell();

                float apHeightInPoints = Utilities.PixelsToPoints(row.AutoPreviewHeight, false);

                apRow.Height = this.GraphicsCache.GetFixedHeight(apHeightInPoints);
                reportCell.Height = apRow.Height;

                AppearanceData apAppData = new AppearanceData();
				AppearancePropFlags apFlags = ReportRelevantPropFlags;

				row.ResolveAppearance( ref apAppData, apFlags, true );

                UIElementBorderStyle borderStyle = row.BorderStyleCellResolved;

                this.ApplyAppearance(reportCell, ref apAppData, borderStyle, true);

                Font baseFont = ultraGridBand.Layout.Grid.Font;
                Image apImage = null;

                // Add the report text
                ExportImageAndTextToCell(new TableCellWrapper(reportCell), ref apAppData, apImage, baseFont, null, null, row.Description, System.Drawing.Size.Empty);
            }

            RowSpacingHelper(row, detailRowDataTable, false);

            OnRowExported(new RowExportedEventArgs(row, table, detailRowDataTable));
        }

        #endregion

        #region ExportSummaryRow

        private void ExportSummaryRow(UltraGridSummaryRow summaryRow, DocumentTable table)
        {
            ExportSummaryRow(summaryRow, table, null);
        }

        private void ExportSummaryRow(UltraGridSummaryRow summaryRow, DocumentTable table, UltraGridGroupByRow groupByRow)
        {
            this.ExportSummaryRow(summaryRow, table, groupByRow, 0);
        }

        private void ExportSummaryRow(UltraGridSummaryRow summaryRow, DocumentTable table, UltraGridGroupByRow groupByRow, int leftOfLeftMostSummary)
        {
            SummaryRowExportingEventArgs args = new SummaryRowExportingEventArgs(summaryRow, table);

            OnSummaryRowExporting(args);

            if (args.Cancel == true)
                return;

			AppearanceData appData;
			AppearancePropFlags flags;
			UIElementBorderStyle borderStyle;
			Image image;

			UltraGridBand ultraGridBand = summaryRow.Band;
			UltraGridBase grid = ultraGridBand.Layout.Grid;
			Font baseFont = grid.Font;
			ImageList imageList = grid.ImageList;

			RowsCollection rowColl = summaryRow.ParentCollection;
			GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo(summaryRow);
			SummaryValuesCollection summaryValues = rowColl.SummaryValues;

			int captionAreaHeight = summaryValues.GetCaptionAreaHeight(summaryRow);
			bool hasCaptionAreaSummaries = ( captionAreaHeight > 0 );
			bool hasFooterSummaries = summaryValues.GetFixedFooterAreaHeight(summaryRow) > 0;
			bool hasFreeFormSummaries = summaryValues.GetFreeFormFooterAreaHeight(summaryRow) > 0;

			// Create the cell to contain the cells that will have the summaries
			DocumentTable footerDataTable = table.AddRow().AddCell().AddTable();

			// Group-by summaries are indented by the indent of the group-by row's collection when
			// present, otherwise by the summary row's own collection.
			int groupByIndentation = null != groupByRow ? ultraGridBand.CalcGroupBySummariesIndent( groupByRow.ParentCollection ) : ultraGridBand.CalcGroupBySummariesIndent( rowColl );
	
			// The footer is widened by that indent so summaries line up under indented rows.
			int bandWidth = documentBandInfo.BandWidth + groupByIndentation;
			FixedWidth bandWidthInPoints = this.GraphicsCache.GetFixedWidth( Utilities.PixelsToPoints( bandWidth, true ) );

			footerDataTable.Width = bandWidthInPoints;

			float summaryRowHeight = Utilities.PixelsToPoints( summaryRow.Height, false );
			footerDataTable.Height = this.GraphicsCache.GetFixedHeight( summaryRowHeight );

			// Apply the summary footer's appearance
			appData = new AppearanceData();
			flags = ReportRelevantPropFlags;

			summaryValues.ResolveSummaryFooterAppearance( summaryRow, ref appData, ref flags );

			borderStyle = summaryRow.BorderStyleCellResolved;

			this.ApplyAppearance( footerDataTable, ref appData, borderStyle, true );

			// Now add a nested cell to contain the summary value we will use for the caption (if there is one)
			DocumentTableCell tableCellSummaryCaption = null;

			if ( hasCaptionAreaSummaries )
			{
				// Add a row to contain the cell with the caption in it
				DocumentTableRow tableRowCaption = footerDataTable.AddRow();

				float captionHeight = Utilities.PixelsToPoints( captionAreaHeight, false );
				tableRowCaption.Height = this.GraphicsCache.GetFixedHeight( captionHeight );

				tableCellSummaryCaption = tableRowCaption.AddCell();

				appData = new AppearanceData();
				flags = ReportRelevantPropFlags;

				summaryValues.ResolveSummaryFooterCaptionAppearance( ref appData, ref flags );

			    this.ApplyAppearance( tableCellSummaryCaption, ref appData, ultraGridBand.BorderStyleSummaryValueResolved, true );

			    string exportValue		= summaryValues.SummaryFooterCaptionResolved;
			    image					= appData.GetImage( imageList );

			    Size cellSize = new System.Drawing.Size( documentBandInfo.BandWidth, captionAreaHeight );
			    this.ExportImageAndTextToCell( new TableCellWrapper( tableCellSummaryCaption ), ref appData, image, baseFont, null, null, exportValue, cellSize );
			}

            // If there are any summaries in the footer area of this summary row, create a row for them
            if (hasFooterSummaries)
            {
                DocumentGrid reportFooterGrid = CreateReportGrid(bandWidth, footerDataTable);
				reportFooterGrid.Height = this.GraphicsCache.GetFixedHeight( Utilities.PixelsToPoints( summaryValues.GetFixedFooterAreaHeight( summaryRow ), false ) );

				int footerLeftOfLeftMostSummary = leftOfLeftMostSummary;
				// The footer's left offset only gains the group-by indent when an offset was
				// given. Zero means no shift.
				if ( footerLeftOfLeftMostSummary > 0 )
					footerLeftOfLeftMostSummary += groupByIndentation;

				List<DocumentGridRow> summaryRows = this.CreateRowsAndColumnsForRow( documentBandInfo, 
					summaryRow, reportFooterGrid, groupByIndentation, footerLeftOfLeftMostSummary );

                foreach (GridExportCache.DocumentHeaderInfo documentColumnInfo in documentBandInfo)
                {
                    UltraGridColumn gridColumn = documentColumnInfo.Column;

                    switch (documentColumnInfo.DocumentHeaderInfoType)
                    {
                        case GridExportCache.DocumentHeaderInfoType.Header:
                            HeaderBase columnHeader = documentColumnInfo.Header;

                            ExportHeaderCell(columnHeader, summaryRows, documentBandInfo, documentColumnInfo);
                            break;

                        case GridExportCache.DocumentHeaderInfoType.Blank:

                            this.CreateReportCell(summaryRows, documentColumnInfo);
                            break;

                        case GridExportCache.DocumentHeaderInfoType.Summary:
                            
                            this.ExportSummaryCell(summaryRow, gridColumn, summaryRows, documentColumnInfo, groupByRow);
                            break;

                        case GridExportCache.DocumentHeaderInfoType.Cell:
                            break;
                    }
                }
            }

            // If there are any summaries that are positioned in the free-form area
            // add another grid to show them
            if (hasFreeFormSummaries)
            {
                // Add another row to the summary cell and force it to use the entire width
                DocumentGrid reportFreeFormGrid = footerDataTable.AddRow().AddCell().AddGrid();
                reportFreeFormGrid.Width = footerDataTable.Width;

                // The grid has four columns: a buffer column for the indentation to the left of the summaries,
                // followed by one column each for the left, center and right free-form summaries.
                float oneThirdOfTheWayAcross = Utilities.PixelsToPoints( ( bandWidth - groupByIndentation ) / 3, true );
                float rowConnectorExtent = Utilities.PixelsToPoints( groupByIndentation, true );
                float leftOfLeftMostSummaryInPoints = leftOfLeftMostSummary > 0 ? Utilities.PixelsToPoints( leftOfLeftMostSummary - groupByIndentation, true ) : 0f;

                float bufferColumnWidth = Math.Max( rowConnectorExtent - leftOfLeftMostSummary, 0f );
                float leftColumnWidth = bufferColumnWidth > 0f ? oneThirdOfTheWayAcross : Math.Max( oneThirdOfTheWayAcross - leftOfLeftMostSummaryInPoints, 0f );
                float centerColumnWidth = leftColumnWidth > 0f ? oneThirdOfTheWayAcross : Math.Max( oneThirdOfTheWayAcross * 2f - leftOfLeftMostSummaryInPoints, 0f );
                float rightColumnWidth = centerColumnWidth > 0f ? oneThirdOfTheWayAcross : oneThirdOfTheWayAcross * 3f - leftOfLeftMostSummaryInPoints;

                reportFreeFormGrid.AddColumn().Width = this.GraphicsCache.GetFixedWidth( bufferColumnWidth );
                reportFreeFormGrid.AddColumn().Width = this.GraphicsCache.GetFixedWidth( leftColumnWidth );
                reportFreeFormGrid.AddColumn().Width = this.GraphicsCache.GetFixedWidth( centerColumnWidth );
                reportFreeFormGrid.AddColumn().Width = this.GraphicsCache.GetFixedWidth( rightColumnWidth );

                int freeFormSummaryLineIndex = 0;

                SummaryValue freeFormFooterSummaryValueLeft   = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Left,   null, freeFormSummaryLineIndex, summaryRow);
                SummaryValue freeFormFooterSummaryValueMiddle = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Center, null, freeFormSummaryLineIndex, summaryRow);
                SummaryValue freeFormFooterSummaryValueRight  = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Right,  null, freeFormSummaryLineIndex, summaryRow);

                // Lines are read until a line has no left, center or right summary. Missing
                // positions on a line still get an empty cell.
                while (freeFormFooterSummaryValueLeft != null || freeFormFooterSummaryValueMiddle != null || freeFormFooterSummaryValueRight != null)
                {
                    // Add a gridrow for each freeformsummary line being exported
                    DocumentGridRow freeFormSummaryRow   = reportFreeFormGrid.AddRow();

                    float freeFormSummaryLineHeight = Utilities.PixelsToPoints(summaryValues.GetFreeFormSummaryLineHeight(freeFormSummaryLineIndex, summaryRow), false);
                    freeFormSummaryRow.Height = this.GraphicsCache.GetFixedHeight(freeFormSummaryLineHeight); 

                    // Add a cell to act as the buffer area to the left of the summary columns
                    freeFormSummaryRow.AddCell();

                    // Add cell for each of the three possible free-form summaries on the line
                    this.ExportFreeFormSummaryCell(borderStyle, baseFont, imageList, freeFormFooterSummaryValueLeft  , freeFormSummaryRow, summaryRow, groupByRow);
                    this.ExportFreeFormSummaryCell(borderStyle, baseFont, imageList, freeFormFooterSummaryValueMiddle, freeFormSummaryRow, summaryRow, groupByRow);
                    this.ExportFreeFormSummaryCell(borderStyle, baseFont, imageList, freeFormFooterSummaryValueRight , freeFormSummaryRow, summaryRow, groupByRow);

                    // Update to get the 'next line' of free-form summaries
                    freeFormSummaryLineIndex++;

                    freeFormFooterSummaryValueLeft   = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Left  , null, freeFormSummaryLineIndex, summaryRow);
                    freeFormFooterSummaryValueMiddle = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Center, null, freeFormSummaryLineIndex, summaryRow);
                    freeFormFooterSummaryValueRight  = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Right , null, freeFormSummaryLineIndex, summaryRow);
                }
            }

            // Fire the SummaryRowExported event
            OnSummaryRowExported(new SummaryRowExportedEventArgs(summaryRow, table, footerDataTable, tableCellSummaryCaption));
        }

        #endregion

        #region ExportRow

        private void ExportRow(UltraGridRow row, DocumentTable table)
        {
            if (row.IsSummaryRow)
            {
                ExportSummaryRow((UltraGridSummaryRow)row, table);
            }
            else if (row.IsGroupByRow)
            {
                ExportGroupByRow((UltraGridGroupByRow)row, table);
            }
            else
            {
                ExportNormalRow(row, table);
            }
        }

        #endregion //ExportRow

        #region ExportSummaryCell

        private void ExportSummaryCell(UltraGridSummaryRow summaryRow, UltraGridColumn gridColumn, List<DocumentGridRow> reportRows, GridExportCache.DocumentHeaderInfo documentColumnInfo)
        { this.ExportSummaryCell(summaryRow, gridColumn, reportRows, documentColumnInfo, null); }
        
        private void ExportSummaryCell(UltraGridSummaryRow summaryRow, UltraGridColumn gridColumn, List<DocumentGridRow> reportRows, GridExportCache.DocumentHeaderInfo documentColumnInfo, UltraGridGroupByRow groupByRow)
        {
            DocumentGridCell reportCell = this.CreateReportCell(reportRows, documentColumnInfo);

            if (summaryRow == null) 
                return;			

            DocumentGrid reportSummaryGrid = null;

            SummaryValue summaryValue;
            SummaryValuesCollection summaryValuesCollection = summaryRow.ParentCollection.SummaryValues;
			int summaryIndex = 0;

			// Summaries stacked in one column are read by index until none remain, with each one
			// getting its own inner row.
			do
            {
                summaryValue = summaryValuesCollection.GetSummaryValueFromPosition(SummaryPosition.UseSummaryPositionColumn, gridColumn, summaryIndex, summaryRow);

                if (summaryValue != null)
                {
                    if (reportSummaryGrid == null)
                    {
                        reportSummaryGrid = reportCell.AddGrid();
                        // The inner grid takes the height of the row that holds the cell.
                        reportSummaryGrid.Height = reportCell.Parent.Height;

                        // Add a column after the row has been added
                        reportSummaryGrid.AddColumn();
                    }

                    // Add cells for all summaries that occupy the Inset position
                    float summaryHeight;

                    DocumentGridCell summaryCell = reportSummaryGrid.AddRow().AddCell();
                    SummaryCellExportingEventArgs args = new SummaryCellExportingEventArgs(summaryValue, summaryIndex, summaryCell);
                    OnSummaryCellExporting(args);

                    // Check the Cancel flag before exporting
                    if (args.Cancel == true)
                        return;

                    // Apply cell formatting and fonts
                    AppearanceData appData = new AppearanceData();
					AppearancePropFlags appFlags = ReportRelevantPropFlags;

					summaryValue.ResolveAppearance( summaryRow, ref appData, ref appFlags );

					if ( null != groupByRow && appFlags != AppearancePropFlags.None )
						groupByRow.ResolveAppearance( ref appData, appFlags );

                    UIElementBorderStyle borderStyle = summaryRow.Band.BorderStyleSummaryValueResolved;

                    this.ApplyAppearance(summaryCell, ref appData, borderStyle, true);

                    // Try to add the regular text
                    UltraGridBand band = summaryRow.Band;
                    UltraGridBase grid = band.Layout.Grid;
                    string cellText = summaryValue.SummaryText;
                    Image image = null;

                    // For row layouts, we use the summary height that's computed in the layout (via IGridDesignInfo.GetSummaryHeight)
                    // 
                    int summaryHeightInPixels;
                    // Row layouts take the summary height from the grid's design info, and other
                    // layouts use the fixed line height.
                    if (band.UseRowLayout)
                        summaryHeightInPixels = ((IGridDesignInfo)(summaryRow.Band.Layout.Grid)).GetSummaryHeight(documentColumnInfo.LayoutItem, summaryIndex);
                    else
                        summaryHeightInPixels = summaryValuesCollection.GetFixedSummaryLineHeight(summaryIndex, summaryRow);

                    summaryHeight = Utilities.PixelsToPoints(summaryHeightInPixels, false);
                    summaryCell.Height = this.GraphicsCache.GetFixedHeight(summaryHeight);

                    ExportImageAndTextToCell(summaryCell, ref appData, image, grid.Font, summaryRow, gridColumn, cellText, System.Drawing.Size.Empty);

                    OnSummaryCellExported(new SummaryCellExportedEventArgs(summaryValue, summaryIndex, summaryCell));

                    summaryIndex++;
                }
            }
            while (summaryValue != null);
        }
        #endregion //ExportSummaryCell

        #region ExportTextToCell

        private void ExportTextToCell(ref AppearanceData appData, Font baseFont, UltraGridRow gridRow, UltraGridColumn gridColumn, ref Alignment textHAlign, ref Alignment textVAlign, CellWrapper reportTextCell, object exportValue, Size cellSize, TextOrientationInfo textOrientation)
        {
			if ( null == reportTextCell )
				return;

			// Get the row's editor
			EmbeddableEditorBase editor = Utilities.GetCellEditor( gridRow, gridColumn );

			// The editor specific exports are in their own methods so the code
			// can be reused when exporting headers.
			if ( this.ExportToggleEditorToCell( gridRow, gridColumn, ref textHAlign, ref textVAlign, reportTextCell, editor, exportValue ) )
				return;

			if ( this.ExportImageRendererToCell( gridRow, gridColumn, ref appData, reportTextCell, editor, exportValue, cellSize ) )
				return;

			if ( this.ExportFormattedTextToCell( gridRow, gridColumn, reportTextCell, editor, baseFont, ref appData, exportValue ) )
				return;

			if ( this.ExportControlContainerEditorToCell( gridRow, gridColumn, ref appData, reportTextCell, editor, exportValue, cellSize ) )
				return;

            // Try to add the regular text
            string exportedStr;

            if (editor != null)
            {
                exportedStr = gridColumn.GetCellText(gridRow, exportValue);
            }
            else
            {
                // This path is reached only without an editor. A null exportValue here would raise
                // an exception, and it depends on callers having a value or null text.
                exportedStr = exportValue.ToString();
            }

			// This flag is really the enabled state passed to GetStyle. Summary rows and cells
			// without a row are always drawn enabled.
			bool designMode = gridRow != null ? gridRow.GetCellActivationResolved( gridColumn ) != Activation.Disabled : true;
            //
			if (gridRow is UltraGridSummaryRow)
				designMode = true;


            Style style = this.GraphicsCache.GetStyle( ref appData, baseFont, designMode );
            DocumentText reportText;

			// Support items with vertical text
			if ( textOrientation != null && false == textOrientation.Equals( TextOrientationInfo.Horizontal ) )
			{
				using ( SolidBrush brushFontColor = Utilities.GetFontColorBrush(
					ref appData,
					designMode,
					style ) )
				{
					StringFormat sf = StringFormat.GenericDefault;
					sf.Alignment		= Utilities.AlignmentToStringAlignment( textHAlign );
					sf.LineAlignment	= Utilities.AlignmentToStringAlignment( textVAlign );

					DrawStringParameters parameters		= new DrawStringParameters(
						null,
						exportedStr,
						style.Font.ToNative(),
						brushFontColor,
						new RectangleF( PointF.Empty, Utilities.PixelsToPoints( (SizeF)cellSize ) ),
						sf,
						GdiDrawStringFlags.IsForWeb,
						textOrientation );
                    // Vertical flow text is drawn as graphics onto a canvas, not as report text,
                    // so no style, alignment or content is applied after this return.
                    if (textOrientation.FlowDirection == TextFlowDirection.Vertical)
                    {
						DocumentCanvas canvas   = reportTextCell.AddCanvas();
                        DrawVerticalTextHelper(ref parameters, ref appData, canvas);

                        return;
                    }

					// Rotated text is measured with the shared measuring graphics, then placed
					// through a site at the first rotated corner, with the measured size fixed on
					// the text.
					parameters.Graphics				= this.GraphicsCache.GraphicsForStringMeasuring;

					SizeF boundingBoxNoRotation;
					SizeF boundingBox;
					RectangleF rectNoRotation;
					SizeF newTextSize;
					PointF[] rotatedCorners;
					
					// May have to adjust parameter.Rectangle to make it perfectly align with where we will draw on
					// the canvas object
					Infragistics.Win.DrawUtility.GetRotatedTextInfo( ref parameters,
						out boundingBoxNoRotation, out boundingBox, out rectNoRotation,
						out newTextSize, out rotatedCorners );

                    DocumentSite reportSite = reportTextCell.AddSite();

					// Text info expects degrees as if orientation were to rotate clockwise, however
					// API requires as if rotating counter-clockwise, hence 360 - X.
					int documentsDegrees   = 360 - textOrientation.Degrees;
				
					reportText = reportSite.AddText( rotatedCorners[ 0 ].X, rotatedCorners[ 0 ].Y, documentsDegrees );
					reportText.Height = new Documents.Reports.Report.FixedHeight( newTextSize.Height );
					reportText.Width  = new Documents.Reports.Report.FixedWidth(  newTextSize.Width  );
				}
            }
            else
            {
                reportText = reportTextCell.AddText();
                reportText.Height = reportTextCell.GetHeight();
            }

            if (null != style)
            {
                reportText.Style = style;
                reportText.Alignment = this.GraphicsCache.GetTextAlignment(textHAlign, textVAlign);
            }
            else
                exportedStr = " ";

			reportText.AddContent(exportedStr);
        }

        private void ExportTextToCell(ref AppearanceData appData, Font baseFont, HeaderBase header, ref Alignment textHAlign, ref Alignment textVAlign, CellWrapper reportTextCell, string exportText, Size cellSize, TextOrientationInfo textOrientation)
        {
			if ( null == reportTextCell )
				return;

			// Get the header's editor
			EmbeddableEditorBase editor = header.EditorResolved;

			if ( this.ExportToggleEditorToCell( header, ref textHAlign, ref textVAlign, reportTextCell, editor, exportText ) )
				return;

			if ( this.ExportFormattedTextToCell( header, reportTextCell, editor, baseFont, ref appData, exportText ) )
				return;

			if ( this.ExportControlContainerEditorToCell( header, ref appData, reportTextCell, editor, exportText, cellSize ) )
				return;

			// Try to add the regular text
			bool designMode = header.Enabled;

			Style style = this.GraphicsCache.GetStyle(ref appData, baseFont, designMode);
			DocumentText reportText;

			// Support items with vertical text
			if ( textOrientation != null && false == textOrientation.Equals( TextOrientationInfo.Horizontal ) )
			{
				using ( SolidBrush brushFontColor = Utilities.GetFontColorBrush(
					ref appData,
					designMode,
					style ) )
				{
					StringFormat sf = StringFormat.GenericDefault;
					sf.Alignment = Utilities.AlignmentToStringAlignment( textHAlign );
					sf.LineAlignment = Utilities.AlignmentToStringAlignment( textVAlign );

					DrawStringParameters parameters = new DrawStringParameters(
						null,
						exportText,
						style.Font.ToNative(),
						brushFontColor,
						new RectangleF( PointF.Empty, Utilities.PixelsToPoints( (SizeF)cellSize ) ),
						sf,
						GdiDrawStringFlags.IsForWeb,
						textOrientation );
					
					if ( textOrientation.FlowDirection == TextFlowDirection.Vertical )
					{
						DocumentCanvas canvas = reportTextCell.AddCanvas( );
						DrawVerticalTextHelper( ref parameters, ref appData, canvas );

						return;
					}

					parameters.Graphics = this.GraphicsCache.GraphicsForStringMeasuring;

					SizeF boundingBoxNoRotation;
					SizeF boundingBox;
					RectangleF rectNoRotation;
					SizeF newTextSize;
					PointF[] rotatedCorners;

					// May have to adjust parameter.Rectangle to make it perfectly align with where we will draw on
					// the canvas object
					Infragistics.Win.DrawUtility.GetRotatedTextInfo( ref parameters,
						out boundingBoxNoRotation, out boundingBox, out rectNoRotation,
						out newTextSize, out rotatedCorners );

					DocumentSite reportSite = reportTextCell.AddSite( );

					// Text info expects degrees as if orientation were to rotate clockwise, however
					// API requires as if rotating counter-clockwise, hence 360 - X.
					int documentsDegrees = 360 - textOrientation.Degrees;

					reportText = reportSite.AddText( rotatedCorners[ 0 ].X, rotatedCorners[ 0 ].Y, documentsDegrees );
					reportText.Height = new Documents.Reports.Report.FixedHeight( newTextSize.Height );
					reportText.Width = new Documents.Reports.Report.FixedWidth( newTextSize.Width );
				}
			}
			else
			{
				reportText = reportTextCell.AddText();
				reportText.Height = reportTextCell.GetHeight();
			}

            if ( null != style )
            {
                reportText.Style = style;
                reportText.Alignment = this.GraphicsCache.GetTextAlignment( textHAlign, textVAlign );
            }
            else
                exportText = " ";

            reportText.AddContent(exportText);
        }
        #endregion //ExportTextToCell

        #region GetBandIndentInPixels
        private int GetBandIndentInPixels(UltraGridBand band)
        {
            // The band indent is the pre-row area width minus the row selector width, in pixels.
            return band.GetExtent(BandOrigin.PreRowArea) - band.GetExtent(BandOrigin.RowSelector);
        }

        private float GetBandIndentInPoints(UltraGridBand band)
        {
            return Utilities.PixelsToPoints(this.GetBandIndentInPixels(band), true);
        }
        #endregion

        #region GetCellExportValue

        private object GetCellExportValue(UltraGridRow gridRow, UltraGridColumn gridColumn, CellExportingEventArgs args)
        {
            object exportValue;

            // Try to add the regular text
            if (args.IsExportValueSet == false)
            {
                // Summary rows export the text of their first summary in the column, or null when
                // there is none.
                if ( false == gridRow.IsSummaryRow )
                {
                    exportValue = gridRow.GetCellValue( gridColumn );
                }
                else
                {
                    // Get the value for the first summary index.
                    SummaryValue summaryValue = gridRow.ParentCollection.SummaryValues.GetSummaryValueFromPosition( SummaryPosition.UseSummaryPositionColumn, gridColumn, 0 );

                    if ( summaryValue != null )
                        exportValue = summaryValue.SummaryText;
                    else
                        exportValue = null;
                }
            }
            else
                exportValue = args.ExportValue;

            return exportValue;
        }
        #endregion //GetCellExportValue

		#region GetCheckState

		private CheckState GetCheckState( UltraGridRow gridRow, UltraGridColumn gridColumn, object exportValue )
		{
			ToggleEditorBase toggleEditor = gridRow.GetEditorResolved( gridColumn ) as ToggleEditorBase;

			// If we are not dealing with a ToggleEditorBase editor, set the check state to indeterminate.
			if ( toggleEditor == null )
				return CheckState.Indeterminate;

			EmbeddableEditorOwnerBase owner;
			object ownerContext;

			GridExportCache.GetOwnerInfo( gridRow, gridColumn, out owner, out ownerContext );

			CheckState checkState = toggleEditor.GetOwnerCheckState( exportValue, owner, ownerContext );

			return checkState;
		}

		private CheckState GetCheckState( HeaderBase header, object exportValue )
		{
			ToggleEditorBase toggleEditor = header.EditorResolved as ToggleEditorBase;

			// If we are not dealing with a ToggleEditorBase editor, set the check state to indeterminate.
			if ( toggleEditor == null )
				return CheckState.Indeterminate;

			EmbeddableEditorOwnerBase owner;
			object ownerContext;

			GridExportCache.GetOwnerInfo( header, out owner, out ownerContext );

			CheckState checkState = toggleEditor.GetOwnerCheckState( exportValue, owner, ownerContext );

			return checkState;
		}
		#endregion //GetCheckState

		#region GetFileBufferFileName
		private string GetFileBufferFileName()
		{
			if (!this.UseFileBuffer )
				return null;

			// An explicit file name is returned as is, even when no such file exists yet.
			if ( this.FileBuffer != null && this.FileBuffer.Length > 0 )
				return this.FileBuffer;

			// Path.GetTempFileName may throw IO exception when the user doesn't have access to temp (like when 
			// you configure a component pool to run under the network service account.)
			string fileBufferName;
			
			try
			{
				// Assert an EnvironmentPermission so the temp path can be read.
				EnvironmentPermission envPerm = new EnvironmentPermission(PermissionState.Unrestricted);
				// The permission is asserted only where asserting is allowed. Otherwise
				// GetTempFileName may throw SecurityException, which falls back to memory
				// buffering.
				if ( Infragistics.Win.Utilities.CanAssert ) 
					envPerm.Assert();

				fileBufferName = Path.GetTempFileName();
			}
			catch (IOException)
			{
				// This will revert to a regular memory buffer
				fileBufferName = null;
			}
			catch (SecurityException)
			{
				// If we don't have permission then use the memory buffer
				fileBufferName = null;
			}

			return fileBufferName;
		}
		#endregion

        #region GetMaxHierarchyLevel

        // Used to compute the layout and relationship between grids
        private int GetMaxHierarchyLevel(UltraGridLayout layout)
        {
            int maxHierarchySize = 0;

            // Iterate all the bands
            using (BandEnumerator bands = layout.Bands.GetEnumerator())
            {
                while (bands.MoveNext())
                {
                    UltraGridBand band = bands.Current;

                    // The max extent of any given band is the sum of its column count, plus one for its header.
                    // The cumulative value of represents the greatest size of all possible chains of bands.
                    maxHierarchySize += 1 + band.Columns.Count;
                }
            }

            return maxHierarchySize;
        }
        #endregion //GetMaxHierarchyLevel

		#region GetResolvedLayoutAppearance

		private AppearanceData GetResolvedLayoutAppearance(UltraGridLayout exportLayout)
		{
			AppearanceData appData = new AppearanceData();

			AppearancePropFlags flags = ReportRelevantPropFlags;

			exportLayout.ResolveLayoutAppearance(ref appData, ref flags, false);

			return appData;
		}

		#endregion

		#region GetTextPlacement

		private TextPlacement GetTextPlacement(ref AppearanceData appData)
		{
			// Default alignments resolve to left/middle for the image and left/top for the text.
			// With both defaults, the text sits left of nothing, so the image goes to the left.
			HAlign imageHAlign = appData.ImageHAlign != HAlign.Default ? appData.ImageHAlign : HAlign.Left;
			VAlign imageVAlign = appData.ImageVAlign != VAlign.Default ? appData.ImageVAlign : VAlign.Middle;
			HAlign textHAlign = appData.TextHAlign != HAlign.Default ? appData.TextHAlign : HAlign.Left;
			VAlign textVAlign = appData.TextVAlign != VAlign.Default ? appData.TextVAlign : VAlign.Top;

			// The image is split to the left only when text is right-aligned and the image is
			// left-aligned. Any other right alignment stacks the two vertically, and the
			// top-to-bottom order follows the vertical alignments.
			if ( imageHAlign == HAlign.Left && textHAlign == HAlign.Right )
				return TextPlacement.LeftImageAndRightText;
			else if ( imageHAlign == HAlign.Right || textHAlign == HAlign.Right )
			{
				if ( textVAlign < imageVAlign )
					return TextPlacement.BottomImageAndTopText;
				else
					return TextPlacement.TopImageAndBottomText;
			}
			else if ( textHAlign == imageHAlign )
			{
				// The same horizontal alignment places the two side by side. Center puts the image
				// to the right and left puts it to the left; right was already handled above.
				if ( textHAlign == HAlign.Center )
					return TextPlacement.RightImageAndLeftText;
				else
					return TextPlacement.LeftImageAndRightText;
			}
			else if ( textHAlign < imageHAlign )
				return TextPlacement.RightImageAndLeftText;
			else
				return TextPlacement.LeftImageAndRightText;
		}

		#endregion

        #region InitializeExportLayoutInternal
        /// <summary>
        /// Internally used to preinitialized the export layout
        /// </summary>
        /// <param name="exportLayout"></param>
        internal void InitializeExportLayoutInternal(UltraGridLayout exportLayout)
        {
            // Make sure no BorderStyles are set to Thick. Thick row borders look bad
            // They actually draw outside the rect and cause border cutoff at the page edges
            exportLayout.Override.ResetBorderStyleCell();
            // Cell and row borders are reset to their defaults, which also removes Thick borders
            // that would be cut at page edges.
            exportLayout.Override.ResetBorderStyleRow();
        }
        #endregion //InitializeExportLayoutInternal
		
		#region InitializeFileBuffer

		/// <summary>
		/// Initializes the file buffer for the report
		/// </summary>
		/// <param name="report"></param>
		private void InitializeFileBuffer( DocumentReport report )
		{
			string fileBuffer = this.GetFileBufferFileName();
			
			// A null buffer is set explicitly so the report does not dispose a buffer it did not
			// get from here.
			if (fileBuffer != null && fileBuffer.Length > 0)
				report.FileBuffer = new Infragistics.Documents.Reports.Utils.FileBuffer(fileBuffer);
			else
				// If we didn't create one reset the FileBuffer explicitly to null
				// This will keep the Report object from disposing the buffer explicitly
				// by default.
				report.FileBuffer = null;
		}
		#endregion

		#region InitializeSection

		/// <summary>
		/// Initializes the section's header.
		/// </summary>
		private void InitializeSection(UltraGridExporterHelper ultraGridExporterHelper, UltraGridLayout exportLayout)
		{
			// Calculate the ideal paper size and set on the section
			ultraGridExporterHelper.Section.PageSize = this.CalculateIdealPageSize(exportLayout, ultraGridExporterHelper);

            // Initialize the root band
            ultraGridExporterHelper.Band = CreateReportBand(ultraGridExporterHelper, exportLayout);

            // Export fixed headers, if any.
            this.ExportFixedHeadersOnTop(ultraGridExporterHelper.Band, exportLayout);

            // Initialize the tree of banded datatables. This is how data is shown in report documents.
            ultraGridExporterHelper.Tree = CreateReportTree(ultraGridExporterHelper);

            // Get the root node -- This represents the first band in the data layout
            DocumentNode treeNode = ultraGridExporterHelper.Tree.Root;

            treeNode.Indent = 0;
            treeNode.Interval = 0;

            // Add a padding to accommodate the inter band spacing
            this.interBandSpacingPaddings = 
				new Paddings( 0, 0, Utilities.PixelsToPoints( exportLayout.InterBandSpacing, false ), 0 );
        }

		#endregion //InitializeSection

		#region PrepareLayoutBeforeBeginExport

		/// <summary>
		/// Prepares the layout before BeginExport event is fired at the user.
		/// </summary>
		/// <param name="exportLayout"></param>
		private void PrepareLayoutBeforeBeginExport( UltraGridLayout exportLayout )
		{

			this.InitializeExportLayoutInternal(exportLayout);

            // Auto-size the columns to their cell contents.
            if (this.AutoSizeColumns == true)
            {
                using (BandEnumerator rowBands = exportLayout.Bands.GetEnumerator())
                {
                    while (rowBands.MoveNext())
                    {
                        UltraGridBand ultraGridBand = rowBands.Current;
                        // Only bands whose own Hidden flag is set are skipped here, unlike the
                        // resolved hidden state used elsewhere.
                        if (ultraGridBand.Hidden != false)
                            continue;
                        using (ColumnEnumerator cols = ultraGridBand.Columns.GetEnumerator())
                        {
                            while (cols.MoveNext())
                            {
                                UltraGridColumn ultraGridColumn = cols.Current;

                                // Don't autosize chaptered or multi-line columns
                                if (false == ultraGridColumn.IsChaptered && ultraGridColumn.CellMultiLineResolved != DefaultableBoolean.True)
                                    ultraGridColumn.PerformAutoResize(PerformAutoSizeType.VisibleRows);
                            }
                        }
                    }
                }
            }
		}

		#endregion

		#region PrepareLayoutAfterBeginExport

		private void PrepareLayoutAfterBeginExport( UltraGridLayout exportLayout )
		{
            // Horizontal band view is changed to vertical, because nested bands are exported as an
            // indented tree.
            if (exportLayout.ViewStyleBand == ViewStyleBand.Horizontal) 
                exportLayout.ViewStyleBand = ViewStyleBand.Vertical;
			
			exportLayout.AutoFitStyle = AutoFitStyle.None;
            exportLayout.Override.AllowRowFiltering = DefaultableBoolean.False;
            exportLayout.Override.ExpansionIndicator = ShowExpansionIndicator.Never;
            exportLayout.Override.RowSelectors = DefaultableBoolean.False;

            exportLayout.Override.ResetCellSpacing();

            BandEnumerator bands = exportLayout.Bands.GetEnumerator();

            using (bands)
            {
                while (bands.MoveNext())
                {
                    UltraGridBand band = bands.Current;
					// Cards are not supported
					band.CardView = false;
					band.Override.AllowRowFiltering = DefaultableBoolean.False;
					band.Override.ExpansionIndicator = ShowExpansionIndicator.Never;
	
					bool useRowLayout = band.UseRowLayout;

					using (ColumnEnumerator columns = band.Columns.GetEnumerator())
					{
                        while (columns.MoveNext())
						{
							UltraGridColumn column = columns.Current;

							column.Header.ExclusiveColScrollRegion = null;

							if (useRowLayout)
							{
								// Reset the spacings too.
								column.RowLayoutColumnInfo.LabelInsets.Reset();
								column.RowLayoutColumnInfo.CellInsets.Reset();
							}
						}
					}

					// Free row sizing lets the row auto-sizing in ProcessGridRowInternal change
					// individual rows.
					if ( this.AutoSizeRows )
						band.Override.RowSizing = RowSizing.AutoFree;

					band.Override.RowSelectors = DefaultableBoolean.False;

                    // Remove blank space on the right of report page caused by the cell spacing.
                    band.Override.ResetCellSpacing();
				}
			}

			// Child elements are rebuilt at once, so later extent and width queries reflect these
			// overrides.
			exportLayout.UIElement.VerifyChildElements(true);
		}

		#endregion

		#region ShouldIslandShowColumnHeaders

		private bool ShouldIslandShowColumnHeaders(RowsCollection rows)
		{
			// Rows collection can be group by rows. For those we don't need to do
			// this check.
			//
			if ( rows.IsGroupByRows )
				return false;

			UltraGridBand band = rows.Band;

			bool hasVisibleGroupsOrColumnHeadersOnTop =
				this.GridExportCache.HasVisibleGroupsOrColumnHeadersOnTop(band);

			if (false == hasVisibleGroupsOrColumnHeadersOnTop)
				return false;

			UltraGridLayout layout = band.Layout;

            if (band.HeaderPlacementResolved == HeaderPlacement.FixedOnTop)
            {
                return false;
            }

			if (band.UseRowLayout && band.RowLayoutLabelStyle == RowLayoutLabelStyle.None)
				return false;

			// With headers once per island, they are added only to the first island that lacks
			// them. Other placements add headers to every island.
			return band.HeaderPlacementResolved != HeaderPlacement.OncePerRowIsland || !this.GridExportCache.DoesIslandHaveHeader(rows);
		}

		private bool ShouldIslandShowBandHeader(RowsCollection rows)
		{
			// Rows collection can be group by rows. For those we don't need to do
			// this check.
			//
			if ( rows.IsGroupByRows )
				return false;

			UltraGridBand band = rows.Band;

			bool hasVisibleGroupsOrColumnHeadersOnTop = band.HeaderVisible;

			if (false == hasVisibleGroupsOrColumnHeadersOnTop)
				return false;

			UltraGridLayout layout = band.Layout;

            if (band.HeaderPlacementResolved == HeaderPlacement.FixedOnTop)
            {
                return false;
            }

			return band.HeaderPlacementResolved != HeaderPlacement.OncePerRowIsland || !this.GridExportCache.DoesIslandHaveHeader(rows);
		}
		#endregion //ShouldIslandShowColumnHeaders

		#region RowSpacingHelper

		private void RowSpacingHelper( UltraGridRow row, DocumentTable normalRowTable, bool before )
		{
			if ( row != null )
			{
				int spacingHeight = before ? row.RowSpacingBeforeResolved : row.RowSpacingAfterResolved;

				// Zero or negative spacing adds no row. Positive spacing adds a space-filled row
				// of that height.
				if ( spacingHeight > 0 )
				{
					DocumentTableRow rowTableRow = normalRowTable.AddRow();
					DocumentTableCell rowTableCell = rowTableRow.AddCell();

					float rowSpacingHeightInPoints = Utilities.PixelsToPoints( spacingHeight, false );

					rowTableRow.Height = this.GraphicsCache.GetFixedHeight( rowSpacingHeightInPoints );
					rowTableCell.Height = rowTableRow.Height;

					rowTableCell.AddText().AddContent( " " );
				}
			}
		}
		#endregion //RowSpacingHelper

		#endregion

		#region Public methods

        #region Export(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)

        /// <summary>
        /// Exports an UltraGrid into a report document and then immediately saves it to a file.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="fileName">The file into which to save the report.</param>
        /// <param name="fileFormat">Specifies the format of the report file.</param>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        public void Export(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)
        {
            if (fileName == null)
                throw new ArgumentNullException("fileName");

            DocumentReport report = new DocumentReport();

            // The file buffer is created before the export, so images can attach to it during the
            // export.
            this.InitializeFileBuffer(report);

            this.currentReport     = report;
            this.currentFileName   = fileName;
            this.currentFileFormat = fileFormat;

            // Publishing to the file happens in EndExportInternal, which is reached from this call
            // through the grid's export.
            this.Export(grid, report);
        }
        #endregion //Export(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)

        #region Export(UltraGrid grid, Stream stream, GridExportFileFormat fileFormat)

        /// <summary>
        /// Exports an UltraGrid into a report document and then immediately saves it to a stream.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="stream">The stream to which to write the report.</param>
        /// <param name="fileFormat">Specifies the format of the report file.</param>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">The output format of the report is specified by the <b>fileFormat</b> parameter. 
        /// When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.
        /// </p>
        /// </remarks>
        public void Export(UltraGrid grid, Stream stream, GridExportFileFormat fileFormat)
        {
            if (stream == null)
                throw new ArgumentNullException("stream");

            DocumentReport report = new DocumentReport();

            this.InitializeFileBuffer(report);

            this.currentReport     = report;
            this.currentStream     = stream;
            this.currentFileFormat = fileFormat;

            this.Export(grid, report);
        }
        #endregion //Export(UltraGrid grid, Stream stream, GridExportFileFormat fileFormat)

        #region Export(UltraGrid grid)

        /// <summary>
        /// Exports an UltraGrid into a report document and adds the report to a new Section.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <returns>A reference to the section that contains the exported values.</returns>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        /// <seealso cref="Export(Infragistics.Win.UltraWinGrid.UltraGrid,Infragistics.Documents.Reports.Report.Section.ISection)"/>
        public DocumentSection Export(UltraGrid grid)
        {
            DocumentReport report = new DocumentReport();

            return this.Export(grid, report);
        }

        /// <summary>
        /// Exports an UltraGrid into a report document and adds the report to a new Section.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="report">The report to which to add a new <see cref="DocumentSection"/></param>
        /// <returns>A reference to the section that contains the exported values.</returns>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        /// <seealso cref="Export(Infragistics.Win.UltraWinGrid.UltraGrid,Infragistics.Documents.Reports.Report.Section.ISection)"/>
        public DocumentSection Export( UltraGrid grid, DocumentReport report )
        {
            if( null == report )
                throw new ArgumentNullException("report");

            DocumentSection section = report.AddSection();

            this.Export(grid, section);

            return section;
        }
        #endregion //Export(UltraGrid grid)

        #region Export(UltraGrid grid, ISection section)
		/// <summary>
		/// Exports an UltraGrid into the specified section of a report document.
		/// </summary>
		/// <param name="grid">The grid to export.</param>
		/// <param name="section">The section to which to write the report.</param>
		/// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
		/// <seealso cref="Export(Infragistics.Win.UltraWinGrid.UltraGrid)"/>
		public void Export(UltraGrid grid, DocumentSection section)
		{
			// ExportHelper sets report before the grid export, which lets ExportImageToCell reach the
			// report's file buffer. The caches are disposed after the grid export returns, which also
			// clears report.
			this.ExportHelper(grid, section, false);

            // Clean up
			this.DisposeGraphicsCache();
            this.DisposeExportCache();
		}
        #endregion //Export(UltraGrid grid, ISection section)

        #region ExportAsync(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)

        /// <summary>
        /// Exports an UltraGrid asynchronously into a report document and then immediately saves it to a file.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="fileName">The file into which to save the report.</param>
        /// <param name="fileFormat">Specifies the format of the report file.</param>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        public void ExportAsync(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)
        {
            if (fileName == null)
                throw new ArgumentNullException("fileName");

            DocumentReport report = new DocumentReport();

            this.InitializeFileBuffer(report);

            this.currentFileFormat = fileFormat;
            this.currentReport     = report;
            this.currentFileName   = fileName;

            // Targets are stored before the export starts, because publishing happens later in
            // EndExportInternal.
            this.ExportAsync(grid, report);
        }

        #endregion //ExportAsync(UltraGrid grid, string fileName, GridExportFileFormat fileFormat)

        #region ExportAsync(UltraGrid grid, Stream stream, GridExportFileFormat fileFormat)

        /// <summary>
        /// Exports an UltraGrid asynchronously into a report document and then immediately saves it to a stream.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="stream">The stream to which to write the report.</param>
        /// <param name="fileFormat">Specifies the format of the report file.</param>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        public void ExportAsync(UltraGrid grid, Stream stream, GridExportFileFormat fileFormat)
        {
            if (stream == null)
                throw new ArgumentNullException("stream");

            DocumentReport report = new DocumentReport();

            this.InitializeFileBuffer(report);

            this.currentFileFormat = fileFormat;
            this.currentReport     = report;
            this.currentStream     = stream;

            this.ExportAsync(grid, report);
        }
        #endregion //ExportAsync(UltraGrid grid, Stream stream, GridExportFileFormat fileFormat)

        #region ExportAsync(UltraGrid grid, Infragistics.Documents.Reports.Report.Report report)

        /// <summary>
        /// Exports an UltraGrid asynchronously into a report document and adds the report to a new Section.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="report">The report to which to add a new <see cref="DocumentSection"/></param>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        /// <seealso cref="Export(Infragistics.Win.UltraWinGrid.UltraGrid,Infragistics.Documents.Reports.Report.Section.ISection)"/>
        public void ExportAsync( UltraGrid grid, DocumentReport report )
        {
			if( null == report )
				throw new ArgumentNullException("report");

			DocumentSection section = report.AddSection();

			this.ExportAsync(grid, section);
        }
        #endregion //ExportAsync(UltraGrid grid, Infragistics.Documents.Reports.Report.Report report)

        #region ExportAsync(UltraGrid grid, Infragistics.Documents.Reports.Report.Section.ISection section)

        /// <summary>
        /// Exports an UltraGrid asynchronously into the specified section of a report document.
        /// </summary>
        /// <param name="grid">The grid to export.</param>
        /// <param name="section">The section to which to write the report.</param>
        /// <remarks>
        /// <p class="body">This method is used to create a report document whose columns mimic those of the <b>UltraGrid</b> passed in. You may
        /// call this method to do your entire export operation in one step (as opposed to using the other, more complex, Export methods).</p>
        /// <p class="body">When exporting a grid with hidden columns, White spaces are left in the exported areas. 
        /// This results in the exported table explicitly covering the whole page width.</p>
        /// </remarks>
        /// <seealso cref="Export(Infragistics.Win.UltraWinGrid.UltraGrid,Infragistics.Documents.Reports.Report.Section.ISection)"/>
        public void ExportAsync(UltraGrid grid, DocumentSection section)
        {
            ExportHelper( grid, section, true );
        }
        #endregion //ExportAsync(UltraGrid grid, Infragistics.Documents.Reports.Report.Section.ISection section)

        #endregion //Public methods

		#region Events

        #region BeginExport

        /// <summary>
        /// This is called when the grid starts to export
        /// </summary>
        /// <remarks>
        /// <p class="body">The <b>BeginExport</b> event is fired after the <b>ExportStarted</b> event.</p>
        /// </remarks>
        [Obsolete("The 'BeginExport' method is obsolete. The 'ExportStarted' event should be used instead.", false)]
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_BeginExport")]
        public event EventHandler<BeginExportEventArgs> BeginExport;
        #endregion

        #region InitializeRow

        /// <summary>
        /// Occurs when a row export is about to occur.
        /// </summary>
        /// <remarks>
        /// <p class="body">The <b>InitializeRow</b> event can be used to skip the row or its descendants, or to terminate the export.</p>
        /// </remarks>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_InitializeRow")]        
        public event EventHandler<DocumentExportInitializeRowEventArgs> InitializeRow;
        #endregion

        #region EndExport

        /// <summary>
        /// This is called when the grid has stopped exporting
        /// </summary>
        /// <remarks>
        /// <p class="body">If the grid has printed all rows, the canceled parameter is set to False; otherwise, it is set to True.</p>
        /// </remarks>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_EndExport")]
        [Obsolete("The 'EndExport' method is obsolete. The 'ExportEnding' or 'ExportEnded' event should be used instead. See the comments for those events for more information on which to use.", false)]
        public event EventHandler<EndExportEventArgs> EndExport;
        #endregion

        #region HeaderRowExporting

        /// <summary>
        /// Occurs when the item's header is about to be exported.
        /// </summary>
        /// <remarks>
        /// <p class="Note"><b>Note:</b> The HeaderRowExporting is cancelable and canceling it will cause the item's header to not be exported.</p>
        /// </remarks>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_HeaderRowExporting")]
        public event EventHandler<HeaderRowExportingEventArgs> HeaderRowExporting;
        #endregion // HeaderRowExporting

        #region RowExporting

        /// <summary>
        /// Occurs when a row is about to be exported.
        /// </summary>
        /// <remarks>
        /// <p class="Note"><b>Note:</b> The RowExporting is cancelable and canceling it will cause the row to not be exported.</p>
        /// </remarks>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_RowExporting")]
        public event EventHandler<RowExportingEventArgs> RowExporting;
        #endregion // RowExporting

        #region SummaryRowExporting

        /// <summary>
        /// Occurs when a summary row is about to be exported.
        /// </summary>
        /// <remarks>
        /// <p class="Note"><b>Note:</b> The SummaryRowExporting is cancelable and canceling it will cause the summary row to not be exported.</p>
        /// </remarks>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_SummaryRowExporting")]
        public event EventHandler<SummaryRowExportingEventArgs> SummaryRowExporting;
        #endregion // SummaryRowExporting

        #region HeaderRowExported

        /// <summary>
        /// Occurs when the item's header has been exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_HeaderRowExported")]
        public event EventHandler<HeaderRowExportedEventArgs> HeaderRowExported;
        #endregion // HeaderRowExported

        #region RowExported

        /// <summary>
        /// Occurs when the row is exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_RowExported")]
        public event EventHandler<RowExportedEventArgs> RowExported;
        #endregion // RowExported

        #region SummaryRowExported

        /// <summary>
        /// Occurs when the summary row is exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_SummaryRowExported")]
        public event EventHandler<SummaryRowExportedEventArgs> SummaryRowExported;
        #endregion // SummaryRowExported 

        #region CellExporting

        /// <summary>
        /// Occurs when a cell is about to be exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_CellExporting")]
        public event EventHandler<CellExportingEventArgs> CellExporting;
        #endregion CellExporting

        #region HeaderCellExporting

        /// <summary>
        /// Occurs when a header cell is about to be exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_HeaderCellExporting")]
        public event EventHandler<HeaderCellExportingEventArgs> HeaderCellExporting;
        #endregion // HeaderCellExporting 

        #region SummaryCellExporting

        /// <summary>
        /// Occurs when a summary cell is about to be exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_SummaryCellExporting")]
        public event EventHandler<SummaryCellExportingEventArgs> SummaryCellExporting;
        #endregion // SummaryCellExporting

        #region CellExported

        /// <summary>
        /// Occurs when a cell is already exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_CellExported")]
        public event EventHandler<CellExportedEventArgs> CellExported;
        #endregion CellExported

        #region HeaderCellExported

        /// <summary>
        /// Occurs when a header cell is already exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_HeaderCellExported")]
        public event EventHandler<HeaderCellExportedEventArgs> HeaderCellExported;
        #endregion // HeaderCellExported

        #region SummaryCellExported

        /// <summary>
        /// Occurs when the summary cell is already exported.
        /// </summary>
        [LocalizedDescription("LDR_UltraGridDocumentExporter_E_SummaryCellExported")]
        public event EventHandler<SummaryCellExportedEventArgs> SummaryCellExported;
        #endregion // SummaryCellExported
     
		#region ExportStarted

		/// <summary>
		/// Occurs when this export operation is started.
		/// </summary>
		/// <remarks>
		/// <p class="body">This event is fired before the <b>BeginExport</b> event and serves as the primary place for doing setup operations prior to exporting the grid.</p>
		/// </remarks>
		[LocalizedDescriptionAttribute("LDR_UltraGridDocumentExporter_E_ExportStarted")]
		public event EventHandler<ExportStartedEventArgs> ExportStarted;
		#endregion // ExportStarted

		#region ExportEnding

		/// <summary>
		/// Occurs when the export operation is about to end.
		/// </summary>
		/// <remarks>
		/// <p class="body">This event is fired prior to publishing the report and raising the <b>ExportEnded</b> event.</p>
		/// <p class="body">If your goal is to get the report after it has been published to a file or stream, then you can handle this event and subscribe the ReportPublished
		/// event of the report in the <see cref="ExportEndingEventArgs.Report"/>.</p>
		/// </remarks>
		[LocalizedDescriptionAttribute("LDR_UltraGridDocumentExporter_E_ExportEnding")]
		public event EventHandler<ExportEndingEventArgs> ExportEnding;
		#endregion // ExportEnding

		#region ExportEnded

		/// <summary>
		/// Occurs after the report has been generated and published.
		/// </summary>
		/// <remarks>
		/// <p class="body">
		/// This event is fired after publishing the report. At that point, the report object may already have been disposed. Therefore if your goal is to get
		/// the generated report and do something other than just save it to a file or stream, then you need to subscribe to the ExportEnding event and get it from the <see cref="ExportEndingEventArgs.Report"/>.
		/// </p>
		/// <p class="note">
		/// <b>Note:</b> This event is fired after the <see cref="ExportEnding"/> event is fired and after the report has been saved and disposed. Therefore you do not
		/// have access to the report from this event.
		/// </p>
		/// </remarks>
		[LocalizedDescriptionAttribute("LDR_UltraGridDocumentExporter_E_ExportEnded")]
		public event EventHandler<ExportEndedEventArgs> ExportEnded;
		#endregion // ExportEnded

		#region AsynchronousExportError

		/// <summary>
        /// Occurs when an error occurs while doing an asynchronous export.
		/// </summary>
		[LocalizedDescriptionAttribute("LDR_UltraGridDocumentExporter_E_AsynchronousExportError")]
		public event EventHandler<AsynchronousExportErrorEventArgs> AsynchronousExportError;
		#endregion // AsynchronousExportError
		#region BeginExport

        [Obsolete( "The 'BeginExport' method is obsolete. The 'ExportStarted' event should be used instead.", false )]
        protected virtual void OnBeginExport(BeginExportEventArgs e)
        {
            if (null != BeginExport)
                BeginExport(this, e);
        }

        protected virtual void OnInitializeRow(DocumentExportInitializeRowEventArgs e)
        {
            if (null != InitializeRow)
                InitializeRow(this, e);
        }
        #endregion

        #region EndExport

        [Obsolete("The 'EndExport' method is obsolete. The 'ExportEnding' or 'ExportEnded' event should be used instead. See the comments for those events for more information on which to use.", false)]
        protected virtual void OnEndExport(EndExportEventArgs e)
        {
            if (null != EndExport)
                EndExport(this, e);
        }
        #endregion

        #region HeaderRowExporting

        /// <summary>
        /// Raises the <see cref="HeaderRowExporting"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnHeaderRowExporting(HeaderRowExportingEventArgs e)
        {
            if (null != HeaderRowExporting)
                HeaderRowExporting(this, e);
        }
        #endregion // HeaderRowExporting

        #region RowExporting

        /// <summary>
        /// Raises the <see cref="RowExporting"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnRowExporting(RowExportingEventArgs e)
        {
            if (null != RowExporting)
                RowExporting(this, e);
        }
        #endregion // RowExporting

        #region SummaryRowExporting

        /// <summary>
        /// Raises the <see cref="SummaryRowExporting"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnSummaryRowExporting(SummaryRowExportingEventArgs e)
        {
            if (null != SummaryRowExporting)
                SummaryRowExporting(this, e);
        }
        #endregion // SummaryRowExporting

        #region HeaderRowExported

        /// <summary>
        /// Raises the <see cref="HeaderRowExported"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnHeaderRowExported(HeaderRowExportedEventArgs e)
        {
            if (null != HeaderRowExported)
                HeaderRowExported(this, e);
        }
        #endregion // HeaderRowExported

        #region RowExported

        /// <summary>
        /// Raises the <see cref="RowExported"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnRowExported(RowExportedEventArgs e)
        {
            if (null != RowExported)
                RowExported(this, e);
        }
        #endregion // RowExported

        #region SummaryRowExported

        /// <summary>
        /// Raises the <see cref="SummaryRowExported"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnSummaryRowExported(SummaryRowExportedEventArgs e)
        {
            if (null != SummaryRowExported)
                SummaryRowExported(this, e);
        }
        #endregion // SummaryRowExported

        #region CellExporting

        /// <summary>
        /// Raises the <see cref="CellExporting"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnCellExporting(CellExportingEventArgs e)
        {
            if (null != this.CellExporting)
                this.CellExporting(this, e);
        }
        #endregion // CellExporting

        #region HeaderCellExporting

        /// <summary>
        /// Raises the <see cref="HeaderCellExporting"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnHeaderCellExporting(HeaderCellExportingEventArgs e)
        {
            if (null != HeaderCellExporting)
                HeaderCellExporting(this, e);
        }
        #endregion // HeaderCellExporting

        #region SummaryCellExporting

        /// <summary>
        /// Raises the <see cref="SummaryCellExporting"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnSummaryCellExporting(SummaryCellExportingEventArgs e)
        {
            if (null != SummaryCellExporting)
                SummaryCellExporting(this, e);
        }
        #endregion // SummaryCellExporting

        #region CellExported

        /// <summary>
        /// Raises the <see cref="CellExported"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnCellExported(CellExportedEventArgs e)
        {
            if (null != this.CellExported)
                this.CellExported(this, e);
        }
        #endregion // CellExported

        #region HeaderCellExported

        /// <summary>
        /// Raises the <see cref="HeaderCellExported"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnHeaderCellExported(HeaderCellExportedEventArgs e)
        {
            if (null != HeaderCellExported)
                HeaderCellExported(this, e);
        }
        #endregion // HeaderCellExported

        #region SummaryCellExported

        /// <summary>
        /// Raises the <see cref="SummaryCellExported"/> event.
        /// </summary>
        /// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
        protected virtual void OnSummaryCellExported(SummaryCellExportedEventArgs e)
        {
            if (null != SummaryCellExported)
                SummaryCellExported(this, e);
        }
		#endregion // SummaryCellExported

		#region ExportStarted

		/// <summary>
		/// Raises the <see cref="ExportStarted"/> event.
		/// </summary>
		/// <param name="e">Event parameters.</param>
		[SuppressMessage( "Microsoft.Design", "CA1030:UseEventsWhereAppropriate" )]
		protected virtual void OnExportStarted( ExportStartedEventArgs e )
		{
			if ( null != ExportStarted )
				ExportStarted( this, e );
		}
		#endregion // OnExportStarted

		#region ExportEnding

		/// <summary>
		/// Raises the <see cref="ExportEnding"/> event.
		/// </summary>
		/// <param name="e">Event parameters.</param>
        [SuppressMessage( "Microsoft.Design", "CA1030:UseEventsWhereAppropriate" )]
		protected virtual void OnExportEnding( ExportEndingEventArgs e )
		{
			if ( null != ExportEnding ) 
				ExportEnding( this, e );
		}
		#endregion // ExportEnding

		#region ExportEnded

		/// <summary>
		/// Raises the <see cref="ExportEnded"/> event.
		/// </summary>
		/// <param name="e">Event parameters.</param>
        [SuppressMessage( "Microsoft.Design", "CA1030:UseEventsWhereAppropriate" )]
		protected virtual void OnExportEnded( ExportEndedEventArgs e )
		{
			if ( null != ExportEnded )
				ExportEnded( this, e );
		}
		#endregion // ExportEnded
		#region AsynchronousExportError
		/// <summary>
		/// Called when an error occurs while doing an asynchronous export.
		/// </summary>
		/// <param name="e">Event parameters.</param>
        [SuppressMessage("Microsoft.Design", "CA1030:UseEventsWhereAppropriate")]
		protected virtual void OnAsynchronousExportError( AsynchronousExportErrorEventArgs e )
		{
			if ( null != this.AsynchronousExportError )
				this.AsynchronousExportError( this, e );
		}
		#endregion // AsynchronousExportError

		#endregion Events

        #region IUltraLicensedComponent Members

        Shared.UltraLicense IUltraLicensedComponent.License
        {
            get { return this.license; }
        }

        #endregion

		#region About
		/// <summary>
		/// Retrieves information about the current assembly.
		/// </summary>
		[LocalizedDescription( "LD_MenuItemInfo_P_About" )]
		[LocalizedCategory( "LC_Design" )]
		[EditorBrowsable( EditorBrowsableState.Never )]
		[DesignerSerializationVisibility( DesignerSerializationVisibility.Hidden )]
		[DesignOnly( true )]
		[ParenthesizePropertyName( true )]
		[MergableProperty( false )]
		[Editor( typeof( AboutDialogEditor ), typeof( System.Drawing.Design.UITypeEditor ) )]
		public object About
		{
			get { return null; }
		}
		#endregion //About
	}
}
