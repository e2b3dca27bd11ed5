using System ;
using System.ComponentModel ;
using System.Windows.Forms ;
using System.Drawing ;
using System.Collections.Generic ;
using System.IO ;
using Infragistics.Win.UltraWinGrid ;
using Infragistics.Win ;
using Infragistics.Documents.Word ;
using Infragistics.Win.UltraWinFormattedText.WordWriter ;
using Infragistics.Documents ;
using Infragistics.Shared ;

namespace Infragistics.Win.UltraWinGrid.WordWriter
{
	using Padding = Infragistics.Documents.Word.Padding;

	/// <summary>
	/// Grid exporter that exports an UltraGrid to a Microsoft Office Word document.
	/// </summary>
	[ToolboxBitmap( typeof( UltraGridWordWriter ), "ToolboxBitmaps.CLR3.UltraGridWordWriter30.png" )]
	[LicenseProvider( typeof( UltraLicenseProvider ) )]
	[LocalizedDescription( "LD_UltraGridWordWriter" )]
	[UltraLicense( "UltraGridWordWriter" )]
	[DefaultEvent("ExportStarted")]
	[Designer("Infragistics.Shared.UltraComponentDesigner, Fensarix.Win.v20.2.Design, Version=20.2.20202.14, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb")]
	[ToolboxItemFilter("System.Windows.Forms", ToolboxItemFilterType.Allow)]
	public partial class UltraGridWordWriter : UltraComponentBase, IUltraLicensedComponent
	{
        #region Private Members

        private UltraLicense license;
        private GraphicsCache graphicsCache;
        private GridExportCache gridExportCache;
        private WordDocumentWriter wordDocumentWriter;
        private int currentDepth;
        private int lastPreCellAreaDepth;

        private int groupByColumnCount;
        private int totalLogicalColumnCount;

        private WordTableSettings wordTableSettings;
        private AutoSize autoSize = AutoSize.SizeColumnsToContent;
        private CheckBoxExportStyle checkBoxExportStyle;
        private const float MaxPageWidthInches = 22.0f;
        private bool asynch;
 
        #endregion //Private Members

        #region Constructor/Dispose

        /// <summary>
		/// Initializes a new instance of <see cref="UltraGridWordWriter"/>.
		/// </summary>
		public UltraGridWordWriter()
		{
			// A missing license file is ignored, so license stays null and the component is still
			// created.
			try
			{
				this.license = LicenseManager.Validate(typeof(UltraGridWordWriter), this) as UltraLicense;
			}
			catch ( FileNotFoundException ) { }
		}

		/// <summary>
		/// Initializes a new instance of <see cref="UltraGridWordWriter"/>.
		/// </summary>
		/// <param name="container">Component container</param>
		public UltraGridWordWriter( System.ComponentModel.IContainer container ) : this()
		{
			if ( null != container ) 
				container.Add( this );
		}

        /// <summary>
        /// Releases the unmanaged resources used and optionally releases the managed resources.
        /// </summary>
        /// <param name="disposing">true to release both managed and unmanaged resources; false to release only unmanaged resources.</param>
        protected override void Dispose(bool disposing)
        {
            // The caches are disposed after the base class, and the settings handler is removed
            // first, so later settings changes no longer notify this component.
            base.Dispose(disposing);

            if (disposing)
            {
                if (this.wordTableSettings != null)
                {
                    this.wordTableSettings.SubObjectPropChanged -= new SubObjectPropChangeEventHandler(OnSubObjectPropChanged);
                }

                this.DisposeGraphicsCache();
                this.DisposeExportCache();
            }
        }

        #endregion //Constructor/Dispose

        #region Public Properties

        #region GraphicsCache

        private GraphicsCache GraphicsCache
        {
            get
            {
                return this.graphicsCache;
            }
        }

        #endregion //GraphicsCache

        #region GridExportCache

        private GridExportCache GridExportCache
        {
            get
            {
                // Created when first used. Dispose clears it, and the next access creates a new
                // one.
                if (this.gridExportCache == null)
                    this.gridExportCache = new GridExportCache(GridExportCache.CacheType.Document);
                return this.gridExportCache;
            }
        }

        #endregion //GridExportCache

        #region AutoSize

        /// <summary>
        /// Gets or sets a value determining how the width of columns or height of rows should be adjusted in the exported document.
        /// </summary>
        /// <remarks>
        /// <p class="body">
        /// The <see cref="AutoSize"/> property determines how the width of columns or height of rows should be adjusted in the exported document.  Set to <b>SizeColumnsToContent</b>
        /// to adjust column widths to their contents.  Set to <b>SizeRowsToContent</b> to adjust row heights to their contents.
        /// </p>
        /// </remarks>
        [DefaultValue(AutoSize.SizeColumnsToContent)]
        [LocalizedDescription("LD_UltraGridWordWriter_P_AutoSize")]
        [LocalizedCategory("LC_Behaviour")]
        public AutoSize AutoSize
        {
            get { return this.autoSize; }
            set
            {
                // Setting the current value again returns without validation or change
                // notification.
                if (this.autoSize == value)
                    return;

                Utilities.ValidateEnum("AutoSize", typeof(AutoSize), value);
                this.autoSize = value;
                this.NotifyPropChange(PropertyIds.AutoSize);
            }
        }

        #endregion //AutoSize
        
        #region CheckBoxExportStyle

        /// <summary>
        /// Indicates whether to export a check box as an image or emulated using fonts.
        /// </summary>
        [DefaultValue(CheckBoxExportStyle.Image)]
        [LocalizedDescription("LD_UltraGridWordWriter_P_CheckBoxExportStyle")]
        [LocalizedCategory("LC_Behaviour")]
        public CheckBoxExportStyle CheckBoxExportStyle
        {
            get { return this.checkBoxExportStyle; }
            set
            {
                // Validated before the equality check, unlike AutoSize.
                Utilities.ValidateEnum(typeof(CheckBoxExportStyle), value);
                if (this.checkBoxExportStyle == value)
                    return;

                this.checkBoxExportStyle = value;
                this.NotifyPropChange(PropertyIds.CheckBoxExportStyle);
            }
        }

        #endregion //CheckBoxExportStyle

        #region WordTableSettings

        /// <summary>
        /// Gets an instance of an object that specifies settings that apply to the Word document table.
        /// </summary>
        [LocalizedDescription("LD_UltraGridWordWriter_P_WordTableSettings")]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
        [LocalizedCategory("LC_Behaviour")]
        public WordTableSettings WordTableSettings
        {
            get
            {
                // Created and subscribed on first access. Dispose unsubscribes only when this was
                // created, so reading HasWordTableSettings does not create it.
                if (this.wordTableSettings == null)
                {
                    this.wordTableSettings = new WordTableSettings();
                    this.wordTableSettings.SubObjectPropChanged += new SubObjectPropChangeEventHandler(OnSubObjectPropChanged);
                }
                return this.wordTableSettings;
            }
        }

        internal bool HasWordTableSettings
        {
            get { return this.wordTableSettings != null; }
        }

        internal bool ShouldSerializeWordTableSettings()
        {
            return this.HasWordTableSettings && this.wordTableSettings.ShouldSerialize();
        }

        #endregion //WordTableSettings

        #endregion //Public Properties

        #region Internal Properties

        /// <summary>
        /// True only for SizeColumnsToContent, which turns on column auto-sizing before a
        /// synchronous export.
        /// </summary>
        internal bool AutoSizeColumns
        {
            get          
            {
                return (this.AutoSize == AutoSize.SizeColumnsToContent);
            }
        }

        private bool AutoSizeRows
        {
            // Always false, so row auto-sizing paths never run and row heights come from the
            // grid's print rows.
            get
            {
                return false;
            }
        }

        #endregion //Internal Properties

        #region SubObject Notification

        protected SubObjectPropChangeEventHandler SubObjectPropChangeHandler
        {
            get
            {
                if (this.subObjectPropChangeHandler == null)
                {
                    this.subObjectPropChangeHandler = 
                          new SubObjectPropChangeEventHandler(this.OnSubObjectPropChanged);
                }
                return this.subObjectPropChangeHandler;
            }
        }

        private SubObjectPropChangeEventHandler subObjectPropChangeHandler;

        #endregion

        #region AppearancePropFlags used for reports

        /// <summary>
        /// Report relevant appearance flags
        /// </summary>
        public const AppearancePropFlags ReportRelevantPropFlags = (AppearancePropFlags)51606460927L;

        #endregion //AppearancePropFlags used for reports

        #region Event Handlers

        /// <summary>
		/// Occurs when the export process has started.
		/// </summary>
        /// <seealso cref="ExportStartedEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_ExportStarted")]
        public event EventHandler<ExportStartedEventArgs> ExportStarted;

        /// <summary>
        /// Occurs when a row is first initialized, allowing suppression of that row or its descendants from exporting.
        /// </summary>
        /// <remarks>
        /// <p class="body">
        /// Note that the wizard for <see cref="Infragistics.Win.UltraWinGrid.WordWriter.UltraGridWordWriter"/> does not employ the 
        /// <see cref="UltraGridWordWriter.InitializeRow"/> event.
        /// This is because the layout of the grid at design time does not necessarily match that at run time, especially when 
        /// grid settings such as <see cref="UltraGridOverride.ViewStyleBand"/> and data are bound at run time.
        /// </p>
        /// </remarks>
        /// <seealso cref="WordWriterInitializeRowEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_InitializeRow")]
        public event EventHandler<WordWriterInitializeRowEventArgs> InitializeRow;

		/// <summary>
		/// Occurs when the export process has ended.
		/// </summary>
		/// <seealso cref="ExportEndingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_ExportEnding")]
        public event EventHandler<ExportEndingEventArgs> ExportEnding;

        /// <summary>
        /// Occurs when the entire export was completed.
        /// </summary>
        /// <seealso cref="ExportEndedEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_ExportEnded")]
        public event EventHandler<ExportEndedEventArgs> ExportEnded;

        /// <summary>
        /// Occurs when a column header row is about to be exported.
        /// </summary>
        /// <seealso cref="HeaderRowExportingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_HeaderRowExporting")]
        public event EventHandler<HeaderRowExportingEventArgs> HeaderRowExporting;

        /// <summary>
        /// Occurs when a row is about to be exported.
        /// </summary>
        /// <seealso cref="RowExportingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_RowExporting")]
        public event EventHandler<RowExportingEventArgs> RowExporting;

        /// <summary>
        /// Occurs when a summary row is about to be exported.
        /// </summary>
        /// <seealso cref="SummaryRowExportingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_SummaryRowExporting")]
        public event EventHandler<SummaryRowExportingEventArgs> SummaryRowExporting;

        /// <summary>
        /// Occurs when a cell is about to be exported.
        /// </summary>
        /// <seealso cref="CellExportingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_CellExporting")]
        public event EventHandler<CellExportingEventArgs> CellExporting;

        /// <summary>
        /// Occurs when a header cell is about to be exported.
        /// </summary>
        /// <seealso cref="HeaderCellExportingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_HeaderCellExporting")]
        public event EventHandler<HeaderCellExportingEventArgs> HeaderCellExporting;

        /// <summary>
        /// Occurs when a summary cell is about to be exported.
        /// </summary>
        /// <seealso cref="SummaryCellExportingEventArgs"/>
        [LocalizedDescription("LDR_UltraGridWordWriter_E_SummaryCellExporting")]
        public event EventHandler<SummaryCellExportingEventArgs> SummaryCellExporting;

        #region OnEventHandler Methods

        /// <summary>
		/// Raises the ExportStarted event.
		/// </summary>
		/// <param name="e">The parameters for the ExportStarted event.</param>
		protected virtual void OnExportStarted(ExportStartedEventArgs e)
		{
            if (this.ExportStarted != null)
                this.ExportStarted(this, e);
		}

        /// <summary>
        /// Raises the InitializeRow event.
        /// </summary>
        /// <param name="e">The parameters for the InitializeRow event.</param>
        /// <seealso cref="UltraGridWordWriter.InitializeRow"/>
        protected virtual void OnInitializeRow(WordWriterInitializeRowEventArgs e)
        {
            if (this.InitializeRow != null)
                this.InitializeRow(this, e);
        }

        /// <summary>
		/// Raises the ExportEnding event.
		/// </summary>
		/// <param name="e">The parameters for the ExportEnding event.</param>
		protected virtual void OnExportEnding(ExportEndingEventArgs e)
		{
            if (this.ExportEnding != null)
                this.ExportEnding(this, e);
		}

        /// <summary>
		/// Raises the ExportEnded event.
		/// </summary>
		/// <param name="e">The parameters for the ExportEnded event.</param>
		protected virtual void OnExportEnded(ExportEndedEventArgs e)
		{
            if (this.ExportEnded != null)
                this.ExportEnded(this, e);
		}

        /// <summary>
        /// Raises the HeaderRowExporting event.
        /// </summary>
        /// <param name="e">The parameters for the HeaderRowExporting event.</param>
        protected virtual void OnHeaderRowExporting(HeaderRowExportingEventArgs e)
        {
            if (this.HeaderRowExporting != null)
                this.HeaderRowExporting(this, e);
        }

        /// <summary>
        /// Raises the RowExporting event.
        /// </summary>
        /// <param name="e">The parameters for the RowExporting event.</param>
        protected virtual void OnRowExporting(RowExportingEventArgs e)
        {
            if (this.RowExporting != null)
                this.RowExporting(this, e);
        }

        /// <summary>
        /// Raises the SummaryRowExporting event.
        /// </summary>
        /// <param name="e">The parameters for the SummaryRowExporting event.</param>
        protected virtual void OnSummaryRowExporting(SummaryRowExportingEventArgs e)
        {
            if (this.SummaryRowExporting != null)
                this.SummaryRowExporting(this, e);
        }

        /// <summary>
        /// Raises the CellExporting event.
        /// </summary>
        /// <param name="e">The parameters for the CellExporting event.</param>
        protected virtual void OnCellExporting(CellExportingEventArgs e)
        {
            if (this.CellExporting != null)
                this.CellExporting(this, e);
        }

        /// <summary>
        /// Raises the HeaderCellExporting event.
        /// </summary>
        /// <param name="e">The parameters for the HeaderCellExporting event.</param>
        protected virtual void OnHeaderCellExporting(HeaderCellExportingEventArgs e)
        {
            if (this.HeaderCellExporting != null)
                this.HeaderCellExporting(this, e);
        }

        /// <summary>
		/// Raises the SummaryCellExporting event.
		/// </summary>
		/// <param name="e">The parameters for the SummaryCellExporting event.</param>
		protected virtual void OnSummaryCellExporting(SummaryCellExportingEventArgs e)
		{
            if (this.SummaryCellExporting != null)
                this.SummaryCellExporting(this, e);
		}

        #endregion // OnEventHandler Methods

		#endregion //Event Handlers

        #region Methods

        #region Private Methods

        /// <summary>
        /// Hidden bands are ignored. With no visible bands the result is 0. The extent includes the
        /// band's origin, so it measures to the band's right edge.
        /// </summary>
        private static int CalculateLargestBandExtent(UltraGridLayout exportLayout)
        {
            int retValue = 0;

            foreach (UltraGridBand band in exportLayout.Bands)
            {
                if (band.HiddenResolved == true)
                    continue;

                int bandExtent = band.GetExtent(BandOrigin.PreRowArea) + band.GetOrigin(BandOrigin.PreRowArea);
                retValue = Math.Max(retValue, bandExtent);
            }
            return retValue;
        }

        /// <summary>
        /// Decides how a header or cell that spans logical rows is written into table row rowIndex,
        /// and returns null when the item does not touch that row, so callers skip it. The first
        /// row of a multi-row item restarts a vertical merge. A single-row item gets None. Each
        /// later row gets Continue, and documentHeaderInfoType is switched by ref to Blank, so the
        /// caller writes an empty placeholder that the merge covers. Example: OriginY 1, SpanY 3
        /// gives null for row 0, Restart for row 1, Continue plus Blank for rows 2 and 3, and null
        /// again from row 4 on.
        /// </summary>
        private TableCellVerticalMerge? CalculateTableCellVerticalMerge( GridExportCache.DocumentHeaderInfo documentHeaderInfo, int rowIndex, 
            ref GridExportCache.DocumentHeaderInfoType documentHeaderInfoType )
        {
            TableCellVerticalMerge newVerticalMerge = TableCellVerticalMerge.None;

            int documentRowIndexEnd = documentHeaderInfo.OriginY + documentHeaderInfo.SpanY;
            // documentRowIndexEnd is exclusive: OriginY 2 with SpanY 2 covers rows 2 and 3 only.
            if ((documentHeaderInfo.OriginY <= rowIndex) && (documentRowIndexEnd > rowIndex))
            {
                if (documentHeaderInfo.OriginY == rowIndex)
                {
                    if (1 < documentHeaderInfo.SpanY)
                        newVerticalMerge = TableCellVerticalMerge.Restart;
                }
                else if (documentRowIndexEnd > rowIndex)
                {
                    // Extra cells must be left behind in each successive row until the spanned cell 
                    // has been completed.  This is because Word only lets you span columns, not rows.
                    documentHeaderInfoType = GridExportCache.DocumentHeaderInfoType.Blank;
                    newVerticalMerge = TableCellVerticalMerge.Continue;
                }
            }
            else
            {
                return null;
            }

            return newVerticalMerge;
        }

        /// <summary>
        /// Starts the single document table that every later row writes into, and returns false
        /// when band 0 has no column dimensions for either values or headers; nothing else is
        /// written then. ColDims holds column boundaries, so N+1 boundaries give N widths. Example:
        /// boundaries 0, 50, 130 pixels give widths of 50 and 80 pixels, converted to writer units.
        /// The boundaries are converted before the subtraction.
        /// </summary>
        private bool CreateReportTable(UltraGridExporterHelper ultraGridExporterHelper, UltraGridBand band)
        {
            // Get the column dimensions
            GridExportCache.DocumentBandInfo documentBandInfoForValues = 
                this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.Values);

            if (documentBandInfoForValues == null || 
                documentBandInfoForValues.ColDims == null || 
                documentBandInfoForValues.ColDims.Length == 0)
            {
                GridExportCache.DocumentBandInfo documentBandInfoForHeaders =
                this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.ColumnHeaders);

                if (documentBandInfoForHeaders == null ||
                    documentBandInfoForHeaders.ColDims == null ||
                    documentBandInfoForHeaders.ColDims.Length == 0)
                {
                    return false;
                }

                // Falls back to the header layout when the value layout has no columns, for
                // example when the band has no data cells to measure.
                documentBandInfoForValues = documentBandInfoForHeaders;
            }           

            // Original dimensions in screen coords
            List<int> originalWidths = new List<int>(documentBandInfoForValues.ColDims);

            List<float> dims = new List<float>(originalWidths.Count);

            // Convert to native word unit
            for (int i = 0; i < originalWidths.Count; ++i)
                dims.Add(this.PixelsToWordUnits(originalWidths[i], true));

            #region Use the following code if you need to set the column widths 

            // Convert the column widths from screen space to cell space 
            int columnCount = dims.Count - 1;
            List<float> columnWidths = new List<float>(columnCount);
            for (int i = 0; i < columnCount; i++)
                columnWidths.Add(dims[i + 1] - dims[i]);

            // Modify the column widths to include the width of the group by indentation columns
            // by moving the first one to be first in the list and adjusting its width.
            int firstColumnAdjustment = band.IndentationGroupByRowResolved;
            this.groupByColumnCount = documentBandInfoForValues.GroupByColumnCount;
            // Each group-by indentation column is inserted at the front with the same width, so
            // the table has groupByColumnCount extra leading columns. Example: 2 group-by columns
            // and 5 data columns give 7 table columns.
            for (int i = 0; i < this.groupByColumnCount; i++)
                columnWidths.Insert(0, this.PixelsToWordUnits(firstColumnAdjustment, true));

            #endregion //Use the following code if you need to set the column widths

            // Add a table
            TableBorderStyle commonTableBorderStyle = Utilities.GetTableBorderStyle(band.BorderStyleCellResolved);
            TableProperties tableProperties = this.CreateTableProperties(commonTableBorderStyle, TableBorderSides.All);
            this.WordTableSettings.InitializeTableProperties(tableProperties);
            // Captured before VerifyColumnWidthSizes runs. Scaling changes only the widths, never
            // the count, and the logical column count helpers read this field.
            this.totalLogicalColumnCount = columnWidths.Count;
            this.VerifyColumnWidthSizes(columnWidths);
            this.wordDocumentWriter.StartTable(columnWidths, tableProperties);

            return true;
        }

        private void CreateGraphicsCache(WordDocumentWriter wordDocumentWriter, UltraGrid grid)
        {
            this.DisposeGraphicsCache();
            this.graphicsCache = new GraphicsCache(wordDocumentWriter, grid);
        }

        /// <summary>
        /// Vertical alignment is set only when the appearance sets a text alignment, so otherwise
        /// the cell keeps the writer's default.
        /// </summary>
        private TableCellProperties CreateTableCellProperties(int columnSpan,
                                                     TableCellVerticalMerge? tableCellVerticalMerge,
                                                     AppearanceData? appData,
                                                     TableBorderStyle? tableBorderStyle,
                                                     TableBorderSides? tableBorderSides,
                                                     Padding? margins )
        {
            TableCellVerticalAlignment? verticalAlignment;
            if (appData.HasValue && appData.Value.TextVAlign != VAlign.Default)
                verticalAlignment = Utilities.GetTableCellVerticalAlignment(appData.Value.TextVAlign);
            else
                verticalAlignment = null;

            return this.CreateTableCellProperties(columnSpan, tableCellVerticalMerge, appData,
                tableBorderStyle, tableBorderSides, margins, verticalAlignment);
        }

        private TableCellProperties CreateTableCellProperties(int columnSpan,
                                                      TableCellVerticalMerge? tableCellVerticalMerge,
                                                      AppearanceData? appData,
                                                      TableBorderStyle? tableBorderStyle,
                                                      TableBorderSides? tableBorderSides,
                                                      Padding? margins, 
                                                      TableCellVerticalAlignment? verticalAlignment)
        {
            TableCellProperties tableCellProperties = 
                this.wordDocumentWriter.CreateTableCellProperties();

            // Only an explicitly set back color is copied, so unset colors do not override the
            // table's shading.
            if (appData != null)
            {
                Infragistics.Win.AppearanceData appearance = appData.Value;
                if (appearance.HasPropertyBeenSet(AppearancePropFlags.BackColor))
                {
                    Color bgColor = appearance.BackColor;
                    tableCellProperties.BackColor = bgColor;
                }
            }

            if (verticalAlignment != null)
                tableCellProperties.VerticalAlignment = verticalAlignment.Value;

            // A span of 1 is the writer's default, so it is not written.
            if (columnSpan > 1)
                tableCellProperties.ColumnSpan = columnSpan;

            if (tableCellVerticalMerge != null)
                tableCellProperties.VerticalMerge = tableCellVerticalMerge.Value;

            if (tableBorderStyle != null)
                tableCellProperties.BorderProperties.Style = tableBorderStyle.Value;

            if (tableBorderSides != null)
                tableCellProperties.BorderProperties.Sides = tableBorderSides;

            if (margins != null)
                tableCellProperties.Margins = margins;

            return tableCellProperties;
        }

        /// <summary>
        /// Both alignments come from the appearance's text alignment, and no margins are set.
        /// </summary>
        private WordTableCellSettings CreateWordTableCellSettings(int columnSpan, ref AppearanceData appData,
            TableCellVerticalMerge tableCellVerticalMerge, TableBorderStyle tableBorderStyle)
        {
            TableCellVerticalAlignment verticalAlignment = Utilities.GetTableCellVerticalAlignment(appData.TextVAlign);
            ParagraphAlignment paragraphAlignment = Utilities.GetParagraphAlignment(appData.TextHAlign);

            return this.CreateWordTableCellSettings(columnSpan, ref appData,
                tableCellVerticalMerge, tableBorderStyle, verticalAlignment, paragraphAlignment, null);
        }

        private WordTableCellSettings CreateWordTableCellSettings(int columnSpan, ref AppearanceData appData,
            TableCellVerticalMerge tableCellVerticalMerge, TableBorderStyle tableBorderStyle, 
            TableCellVerticalAlignment verticalAlignment, ParagraphAlignment paragraphAlignment, 
            Padding? padding )
        {
            TableCellProperties tableCellProperties =
                this.CreateTableCellProperties(columnSpan, tableCellVerticalMerge, appData,
                    tableBorderStyle, null, null, verticalAlignment );

			// Always assigns the padding, so a null padding clears any margins set before.
			tableCellProperties.Margins = padding;

            // Get the font beforehand to take advantage of the cache
            this.GraphicsCache.GetFont(ref appData);

            // Get the ParagraphProperties.
            ParagraphProperties paragraphProperties =
                Utilities.GetParagraphProperties(this.wordDocumentWriter, ref appData, paragraphAlignment);

            return new WordTableCellSettings(tableCellProperties, ref appData, this.GraphicsCache, paragraphProperties);
        }

        private TableProperties CreateTableProperties(TableBorderStyle? tableBorderStyle, 
                                                      TableBorderSides? tableBorderSides)
        {
            TableProperties tableProperties = this.wordDocumentWriter.CreateTableProperties();

            if (tableBorderSides != null)
                tableProperties.BorderProperties.Sides = tableBorderSides;

            if (tableBorderStyle != null)
                tableProperties.BorderProperties.Style = tableBorderStyle;

            return tableProperties;
        }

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
            if (this.graphicsCache != null)
            {
                this.graphicsCache.Dispose();
                this.graphicsCache = null;
            }
        }

        private void EndTableCell()
        {           
            this.wordDocumentWriter.EndTableCell();
        }

        private void EndTableRow()
        {
            this.wordDocumentWriter.EndTableRow();
        }

        private void ExportHelper(UltraGrid grid, WordDocumentWriter wordDocumentWriter, bool wordDocumentWriterWasCreatedByExporter, bool asynch )
        {
            if (grid == null)
                throw new ArgumentNullException("grid");

            if (wordDocumentWriter == null)
                throw new ArgumentNullException("wordDocumentWriter");

            // A non-null writer means an export is still running, because the field is cleared
            // only in EndExportInternal. This also blocks a second ExportAsync while the first is
            // pending.
            if (this.wordDocumentWriter != null)
				throw new InvalidOperationException("An export operation is currently in progress. A new export operation cannot begin until the current operation completes.");

            this.wordDocumentWriter = wordDocumentWriter;

            UltraGridExporterHelper ultraGridExporterHelper = new UltraGridExporterHelper(this, wordDocumentWriterWasCreatedByExporter);
            this.CreateGraphicsCache(this.wordDocumentWriter, grid);

            // Stored for BeginExportInternal, which runs later from the grid's export callbacks.
            this.asynch = asynch;

            if (asynch)            
                grid.ExportAsync(ultraGridExporterHelper);            
            else
                grid.Export(ultraGridExporterHelper);
        }

        internal void BeginExportInternal(UltraGridExporterHelper ultraGridExporterHelper,
                                UltraGridLayout exportLayout,
                                RowsCollection rows)
        {
            GridExportCache gridExportCache = this.GridExportCache;
            gridExportCache.ClearGridBagLayoutManagerCache();

            // Column auto-sizing runs only for synchronous exports; asynchronous exports keep the
            // current column widths.
            if (!this.asynch)
                this.PrepareLayoutBeforeExportStarted(exportLayout);

            this.VerifyDocumentOpen(ultraGridExporterHelper);

            // Fire ExportStarted event
            this.OnExportStarted(new ExportStartedEventArgs(exportLayout, rows, wordDocumentWriter));

            // Must prepare the layout after we fire the export so that the user has
            // a chance to set up the bands in the layout. 
            this.PrepareLayoutAfterExportStarted(exportLayout);

            #region Build the report info dictionary
            // Must follow PrepareLayoutAfterExportStarted, because hiding child bands, turning off
            // card view and switching the view style all change the dimensions stored in this
            // cache.
            gridExportCache.BuildReportInfoCache(exportLayout);
            #endregion //Build the report info dictionary

            // Reset before InitializeWordDocument, because the fixed-on-top header rows read
            // currentDepth to decide how many pre-cells to write.
            this.currentDepth = 0;
            this.InitializeWordDocument(ultraGridExporterHelper, exportLayout);
        }

        /// <summary>
        /// Called once per grid row in export order. The exported-row stack tells whether this row
        /// is a sibling of the previous one (same island, no new header), its child (one level
        /// deeper), or something else (depth recomputed from its ancestors). Column headers are
        /// written only when a new island starts and the band's header rules allow it.
        /// </summary>
        internal void ProcessGridRowInternal( UltraGridExporterHelper ultraGridExporterHelper, UltraGridRow row, ProcessRowParams processRowParams )
        {
            // Start of row occurred
            // Must be careful with the nested nature of the UltraGridRow
            // Need to add in any group headers and column headers.
            UltraGridBand band = row.Band;

            // Determine if we need to write envelope to sheet (beware of nested envelope)
            bool newIsland = true;

            Stack<ExportedGridRowInfo> exportedGridRowInfoStack = ultraGridExporterHelper.ExportedGridRowInfoStack;
            ExportedGridRowInfo exportedGridRowInfo = (0 >= exportedGridRowInfoStack.Count) ? null : exportedGridRowInfoStack.Peek();
                
            // Keep track of depth
            if (null == exportedGridRowInfo)
            {
                // The first exported row always starts at depth 0 and opens a new island.
                this.currentDepth = 0;
                newIsland = true;
            }
            else if (row.ParentRow == exportedGridRowInfo.Row.ParentRow)
            {
                newIsland = false;
            }
            else if (row.ParentRow == exportedGridRowInfo.Row)
            {
                // newIsland stays true here, so the first child row under a parent can bring its
                // own header row.
                this.currentDepth++;
            }
            else
            {
                // Count how many parents are above myself
                int depth = Utilities.GetRowDepth(row);
                this.currentDepth = depth;
            }

            // Need to export header only if the row island is new
            if (newIsland && this.ShouldIslandShowColumnHeaders(row.ParentCollection))
                this.ExportHeaderRow(ultraGridExporterHelper, band);

            // Keep the last envelope header my stack
            exportedGridRowInfo = new ExportedGridRowInfo(row);
            // Pushed before the InitializeRow handler can skip the row, so later siblings still
            // compare against it and do not repeat the header.
            exportedGridRowInfoStack.Push(exportedGridRowInfo);

            #region INITIALIZE ROW

            bool skipRow = false;

            // Initialize row event applies to normal rows but not summary rows
            if (!row.IsSummaryRow)
            {
                WordWriterInitializeRowEventArgs initializeRowArgs = new WordWriterInitializeRowEventArgs(ultraGridExporterHelper, processRowParams, row);

                // If the row is hidden then the row should not be exported.
                if (row.HiddenResolved)
                {
                    // Hidden rows start out skipped together with their descendants. The handler
                    // runs afterwards and can change SkipRow, because SkipRow is read back after
                    // the event.
                    initializeRowArgs.SkipRow = true;
                    initializeRowArgs.SkipDescendants = true;
                }

                // Resize cells based on its content
                if (this.AutoSizeRows)
                {
                    row.PerformAutoSize();
                }
                else
                {
                    UltraGrid grid = row.Band.Layout.Grid as UltraGrid;

                    if (null != grid)
                    {
                        UltraGridRow printRow = grid.GetRowFromPrintRow(row);
                        // AutoSizeRows is always false, so this branch always runs. It copies the
                        // height the grid computed for its print row, so exported heights match
                        // what the grid shows.
                        row.Height = printRow.Height;
                    }
                }

                // Fire InitializeRow event
                this.OnInitializeRow(initializeRowArgs);

                // Stops processing this row immediately. The row is already on the stack and
                // nothing is written for it.
                if (initializeRowArgs.TerminateExport)
                    return;

                skipRow = initializeRowArgs.SkipRow;
            }

            #endregion //INITIALIZE ROW


            // SKIP ROW 
            if (!skipRow)
                this.ExportRow(row);
            else
            {
                // A skipped row always skips its descendants as well, whatever SkipDescendants
                // held on the event args.
                processRowParams.SkipRow = true;
                processRowParams.SkipDescendants = true;
            }
        }

        /// <summary>
        /// Called when the export finishes or is cancelled. An open cell means a table is still
        /// open, so the table is closed before ExportEnding; handlers of that event then never find
        /// a half-written cell or row. The document is ended, flushed, closed and disposed only
        /// when this component created the writer. A caller's writer is left open for the caller to
        /// keep using.
        /// </summary>
        internal void EndExportInternal(UltraGridExporterHelper ultraGridExporterHelper, bool cancelled )
        {
            // Close the table if it has not been closed yet.
            // Exports can be cancelled while the table is still open.
            // Once the export has been completed, the table is automatically
            // closed.
            // Regardless it is still necessary to close the row as well so
            // just end the existing cell/row before we fire the export 
            // ending event so that the code in the event does not have to worry
            // about cells or rows.
            if (WriterState.CellWriteActive == (this.wordDocumentWriter.WriterState & WriterState.CellWriteActive))
                this.wordDocumentWriter.EndTable();

            // Fire ExportEnding event
            this.OnExportEnding(new ExportEndingEventArgs(cancelled, this.wordDocumentWriter));

            // End the document
            if (ultraGridExporterHelper.WordDocumentWriterWasCreatedByExporter)
            {
                // A cancelled export skips EndDocument, but the writer is still flushed and
                // closed.
                if (!cancelled)
                    this.wordDocumentWriter.EndDocument();

                this.wordDocumentWriter.Flush();
                this.wordDocumentWriter.Close();
                this.wordDocumentWriter.Dispose();
            }

            // Clearing the writer ends the export, so ExportHelper accepts a new export after
            // this. ExportEnded fires only after that, so its handlers can start another export.
            this.wordDocumentWriter = null;
            this.GridExportCache.ClearGridBagLayoutManagerCache();

            // Fire ExportEnded event
            this.OnExportEnded(new ExportEndedEventArgs(cancelled));
        }

        /// <summary>
        /// A blank cell still needs an empty paragraph so it has content.
        /// </summary>
        private void ExportBlankTableCell(int columnSpan, TableCellVerticalMerge tableCellVerticalMerge)
        {
            this.ExportBlankTableCell(columnSpan, tableCellVerticalMerge, null);
        }

        private void ExportBlankTableCell(int columnSpan, TableCellVerticalMerge tableCellVerticalMerge, AppearanceData? appData)
        {
            this.ExportBlankTableCell(columnSpan, tableCellVerticalMerge, appData, null, null);
        }

        private void ExportBlankTableCell(int columnSpan, TableCellVerticalMerge tableCellVerticalMerge, 
            AppearanceData? appData, TableBorderStyle? tableBorderStyle, TableBorderSides? tableBorderSides)
        {
            this.StartTableCell(columnSpan, tableCellVerticalMerge, appData, tableBorderStyle, tableBorderSides, null);
            this.wordDocumentWriter.StartParagraph();
            this.wordDocumentWriter.EndParagraph();
            this.EndTableCell();
        }

        private bool ExportToggleEditorToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is ToggleEditorBase))
                return false;

            CheckState checkState = this.GetCheckState(gridRow, gridColumn, exportValue);

            return this.ExportToggleEditorToCell(checkState, editor, exportValue, wordTableCellSettings);
        }

        private bool ExportToggleEditorToCell(HeaderBase header, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is ToggleEditorBase))
                return false;

            CheckState checkState = this.GetCheckState(header, exportValue);

            return this.ExportToggleEditorToCell(checkState, editor, exportValue, wordTableCellSettings);
        }

        /// <summary>
        /// Radio-button glyphs and check-box glyphs use different cached bitmaps for the same check
        /// state.
        /// </summary>
        private bool ExportToggleEditorToCell(CheckState checkState, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is ToggleEditorBase))
                return false;

            // Get the toggle editor bitmap
            Bitmap toggleEditorBitmap;
            if ((editor as ToggleEditorBase).GlyphType == GlyphType.RadioButton)
                toggleEditorBitmap = this.GraphicsCache.GetRadioButtonBitmap(checkState);
            else
                toggleEditorBitmap = this.GraphicsCache.GetCheckBoxBitmap(checkState);

            // Obtain information needed to add a cell
            AppearanceData appData = wordTableCellSettings.AppData;
            TableCellVerticalMerge tableCellVerticalMerge = wordTableCellSettings.TableCellProperties.VerticalMerge;
            int columnSpan = wordTableCellSettings.TableCellProperties.ColumnSpan;
            TableBorderStyle? tableBorderStyle = wordTableCellSettings.TableCellProperties.BorderProperties.Style;

            this.ExportTableCell(toggleEditorBitmap, wordTableCellSettings);
            
            return true;
        }

        /// <summary>
        /// The control is rendered at the cell size converted to writer units and rounded up. It
        /// returns false, so plain text is written instead, when the editor has no rendering
        /// control or no image comes back.
        /// </summary>
        private bool ExportControlContainerEditorToCell(UltraGridRow gridRow, GridExportCache.DocumentHeaderInfo documentHeaderInfo, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is ControlContainerEditor))
                return false;

            UltraGridColumn gridColumn = documentHeaderInfo.Column;
            Size cellSize = gridRow.GetCellSizeResolved(gridColumn);
            Image image = GridExportCache.GetControlContainerEditorImage(Size.Ceiling(this.PixelsToWordUnits(cellSize)), gridRow, gridColumn, exportValue);

            return this.ExportControlContainerEditorToCell(image, editor, exportValue, wordTableCellSettings);
        }

        private bool ExportControlContainerEditorToCell(HeaderBase header, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is ControlContainerEditor))
                return false;

            Size headerSize = Utilities.GetHeaderSize(header);
            Image image = GridExportCache.GetControlContainerEditorImage(Size.Ceiling(this.PixelsToWordUnits(headerSize)), header, exportValue);

            return this.ExportControlContainerEditorToCell(image, editor, exportValue, wordTableCellSettings);
        }

        /// <summary>
        /// Both nulls are checked so callers can pass whatever the image helpers return.
        /// </summary>
        private bool ExportControlContainerEditorToCell(Image image, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is ControlContainerEditor))
                return false;

            if (((ControlContainerEditor)editor).RenderingControl == null)
                return false;

            if (image == null)
                return false;

            // Export the image
            this.ExportTableCell(image, wordTableCellSettings);

            return true;
        }

        /// <summary>
        /// Writes the header rows of every visible band whose headers are fixed on top, once,
        /// before any data rows. Depth is raised by one for each group-by column of the band, so
        /// the header has as many pre-cells as the grouped rows below it, and it is restored in
        /// finally.
        /// </summary>
        private void ExportFixedHeadersOnTop( UltraGridExporterHelper ultraGridExporterHelper, UltraGridLayout exportLayout )
        {
            foreach (UltraGridBand band in exportLayout.Bands)
            {
                if (!band.HiddenResolved &&
                    !(band.UseRowLayout && band.RowLayoutLabelStyle == RowLayoutLabelStyle.WithCellData) &&
                    band.HeaderPlacementResolved == HeaderPlacement.FixedOnTop &&
                    band.ColHeadersVisible)
                {
                    // For each passe, update what the actual depth will be since we are about to start only column headers here...
                    int oldDepth = this.currentDepth;

                    try
                    {
                        foreach (UltraGridColumn column in band.SortedColumns)
                        {
                            if (column.IsGroupByColumn)
                                this.currentDepth++;
                        }

                        this.ExportHeaderRow(ultraGridExporterHelper, band);
                    }
                    finally
                    {
                        this.currentDepth = oldDepth;
                    }

                }
            }
        }

        /// <summary>
        /// A new formatted-text writer writes its runs into the paragraph already opened here, so
        /// the cell keeps the paragraph properties from its settings.
        /// </summary>
        private void ExportFormattedTextTableCell(string formattedText, WordTableCellSettings wordTableCellSettings)
        {
            this.StartTableCell(wordTableCellSettings.TableCellProperties);
            this.wordDocumentWriter.StartParagraph(wordTableCellSettings.ParagraphProperties);
            UltraFormattedTextWordWriter formattedTextWordWriter = new UltraFormattedTextWordWriter();
            formattedTextWordWriter.Export(formattedText, this.wordDocumentWriter);
            this.wordDocumentWriter.EndParagraph();
            this.EndTableCell();
        }

        private bool ExportFormattedTextToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is Infragistics.Win.FormattedLinkLabel.FormattedLinkEditor))
                return false;

            Size cellSize = gridRow.GetCellSizeResolved(gridColumn);
            return this.ExportFormattedTextToCell(cellSize, editor, exportValue, wordTableCellSettings);
        }

        private bool ExportFormattedTextToCell(HeaderBase header, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is Infragistics.Win.FormattedLinkLabel.FormattedLinkEditor))
                return false;

            Size headerSize = Utilities.GetHeaderSize(header);
            return this.ExportFormattedTextToCell(headerSize, editor, exportValue, wordTableCellSettings);
        }

        /// <summary>
        /// A null export value passes null text to the formatted-text writer.
        /// </summary>
        private bool ExportFormattedTextToCell(Size cellSizeInPixels, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is Infragistics.Win.FormattedLinkLabel.FormattedLinkEditor))
                return false;

            // Cast editor
            Infragistics.Win.FormattedLinkLabel.FormattedLinkEditor formattedLinkEditor = (Infragistics.Win.FormattedLinkLabel.FormattedLinkEditor)editor;

            // Get export value
            string formattedText = null != exportValue ? exportValue.ToString() : null;

            // Obtain information needed to add a cell
            AppearanceData appData = wordTableCellSettings.AppData;
            TableCellVerticalMerge tableCellVerticalMerge = wordTableCellSettings.TableCellProperties.VerticalMerge;
            int columnSpan = wordTableCellSettings.TableCellProperties.ColumnSpan;
            TableBorderStyle? tableBorderStyle = wordTableCellSettings.TableCellProperties.BorderProperties.Style;

            // Export the formatted text into a Table Cell
            this.ExportFormattedTextTableCell(formattedText, wordTableCellSettings);

            return true;
        }

        #region ExportGroupByRow

        /// <summary>
        /// Writes a group-by row as one table row whose single content cell spans everything right
        /// of the indentation. The span is the band's logical column count, including group-by
        /// indentation columns, minus currentDepth, because StartTableRow has already written
        /// currentDepth blank pre-cells. Example: 7 logical columns at depth 1 give one blank cell
        /// plus a cell spanning 6.
        /// </summary>
        private void ExportGroupByRow(UltraGridGroupByRow row)
        {
            #region INITIALIZE ROW

            RowExportingEventArgs rowExportingArgs = new RowExportingEventArgs(row);

            // Fire RowExporting event
            this.OnRowExporting(rowExportingArgs);

            // Export Canceled
            if (rowExportingArgs.Cancel)
                return;

            #endregion //INITIALIZE ROW

            UltraGridBand band = row.Band;
            UltraGrid grid = band.Layout.Grid as UltraGrid;

            GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.Values);

            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;
            row.ResolveAppearance(ref appData, flags);

            // Since the entire row is emulating a cell then use the border of the header
            // object so we get the same effect as we
            // would if we were exporting the header as a groupby summary object
            TableBorderStyle tableBorderStyle = Utilities.GetTableBorderStyle(UIElementBorderStyle.Solid);

            Activation ultraGridRowActivationType = row.Activation;

            UltraGridSummaryRow summaryRow = UltraGridSummaryRow.GetInGroupByRowSummaryContext(row);

            // Get the height of row in point unit
            float rowHeight = Utilities.PixelsToPoints(row.Height, false);

            this.StartTableRow(false, rowHeight, band);

            int columnSpan = this.GetLogicalColumnCount(band, true) - this.currentDepth;
            WordTableCellSettings wordTableCellSettings = this.CreateWordTableCellSettings(columnSpan, ref appData, 
                TableCellVerticalMerge.None, tableBorderStyle);
                      
            // The description already contains the group-by value and any summaries shown as text.
            this.ExportTableCell(row.DescriptionWithSummaries, wordTableCellSettings);

            this.EndTableRow();

            // If the summaries are shown as text in the description, don't process summary rows
            if (GroupBySummaryDisplayStyle.Text == band.GroupBySummaryDisplayStyleResolved ||
                null == summaryRow)
                return;

            // The group-by row is passed in so the summary cells resolve their background against
            // it and take one extra level of indentation.
            this.ExportSummaryRow(summaryRow, row);
        }

        #endregion //ExportGroupByRow

        #region ExportHeaderRow

        private void ExportHeaderRow(UltraGridExporterHelper ultraGridExporterHelper, UltraGridBand band)
        {
            HeaderRowExportingEventArgs headerRowExportingArgs = new HeaderRowExportingEventArgs(band);

            // Fire HeaderRowExporting event
            this.OnHeaderRowExporting(headerRowExportingArgs);

            // Export Canceled
            if (headerRowExportingArgs.Cancel)
                return;
            
            this.ExportHeadersHelper(band);
        }

        /// <summary>
        /// Writes up to three kinds of header rows in order: band caption, group headers, then
        /// column headers. The band caption spans ColDims.Length - 1 columns and leaves out
        /// group-by indentation columns, which come from the pre-cells written by StartTableRow.
        /// </summary>
        private void ExportHeadersHelper(UltraGridBand band)
        {
            UltraGridLayout layout = band.Layout;

            TableBorderStyle commonTableBorderStyle = Utilities.GetTableBorderStyle(band.BorderStyleHeaderResolved);

            // Get the column dimensions
            GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.ColumnHeaders);

            UltraGrid grid = band.Layout.Grid as UltraGrid;

            #region BAND HEADER

            if (band.HeaderVisible)
            {
                float rowHeight = Utilities.PixelsToPoints(band.Header.Height, false);
                this.StartTableRow(true, rowHeight, band);

                string headerCaption = band.Header.Caption;

                // Calculate column span
                int columnSpan = documentBandInfo.ColDims.Length - 1;
                this.ExportHeaderCell(band.Header, columnSpan, HeaderTypes.BandHeader, TableCellVerticalMerge.None, commonTableBorderStyle);

                this.EndTableRow();
            }

            #endregion //BAND HEADER

            #region GROUP HEADER

            // Group headers are skipped for row layouts, where column headers carry the grouping.
            if (band.GroupHeadersVisible &&
                documentBandInfo.HasGroups &&
                 !band.UseRowLayout)
            {
                // Every group header in the row uses the first group's header height.
                float rowHeight = Utilities.PixelsToPoints(band.Groups[0].Header.Height, false);
                this.StartTableRow(true, rowHeight, band);

                foreach (UltraGridGroup group in documentBandInfo.GroupList)
                {
                    // Calculate column span
                    int columnSpan = documentBandInfo.GetGroupSpanX(group);
                    this.ExportHeaderCell(group.Header, columnSpan, HeaderTypes.GroupHeader, TableCellVerticalMerge.None, commonTableBorderStyle);
                }

                this.EndTableRow();
            }

            #endregion //GROUP HEADER

            #region COLUMN HEADER

            int[] rowDims = this.GridExportCache.GetRowDimsForHeader(documentBandInfo.Band);

            int rowCount = rowDims.Length - 1;
            for (int rowIndex = 0; rowIndex < rowCount; rowIndex++)
            {
                // The row rect represents the whole row for the logical row, i.e.
                // the headers for group by rows and below.  So we need to get the 
                // height of this rect for the current column headers and subtract
                // out the height we determined from subsequent levels.
                float rowHeight = Utilities.PixelsToPoints(rowDims[rowIndex + 1] - rowDims[rowIndex], false);
                this.StartTableRow(true, rowHeight, band);

                // Loop thru items in row of this logical row.
                foreach (GridExportCache.DocumentHeaderInfo documentHeaderInfo in documentBandInfo.GetItemsInLogicalRow(rowIndex))
                {
                    GridExportCache.DocumentHeaderInfoType documentHeaderInfoType = documentHeaderInfo.DocumentHeaderInfoType;
                    
                    // Calculate merge
                    TableCellVerticalMerge? verticalMerge =
                        this.CalculateTableCellVerticalMerge(documentHeaderInfo, rowIndex, ref documentHeaderInfoType);

                    if (verticalMerge != null)
                    {
                        HeaderBase header = documentHeaderInfo.Header;
                        switch (documentHeaderInfoType)
                        {
                            case GridExportCache.DocumentHeaderInfoType.Cell:
                                // Headers can never be of type Cell.
                                break;
                            case GridExportCache.DocumentHeaderInfoType.Summary:
                                // Headers can never be of type Summary.
                                break;
                            case GridExportCache.DocumentHeaderInfoType.Header:
                                this.ExportHeaderCell(header, documentHeaderInfo.SpanX,
                                    HeaderTypes.ColumnHeader,
                                    verticalMerge.Value,
                                    commonTableBorderStyle);
                                break;
                            case GridExportCache.DocumentHeaderInfoType.Blank:
                                // Don't set the borders since this will suppress the background colors of 
                                // multi-cell group headers
                                AppearanceData appData = ResolveHeaderAppearance(band);

                                this.ExportBlankTableCell(documentHeaderInfo.SpanX,
                                    verticalMerge.Value, appData);
                                break;
                        }
                    }
                }

                this.EndTableRow();
            }

            #endregion //COLUMN HEADER
        }

        private bool ExportHeaderCell(GridExportCache.DocumentHeaderInfo documentHeaderInfo, HeaderTypes headerType, TableCellVerticalMerge tableCellVerticalMerge, TableBorderStyle tableBorderStyle)
        {
            return this.ExportHeaderCell(documentHeaderInfo.Header, documentHeaderInfo.SpanX, headerType, tableCellVerticalMerge, tableBorderStyle);
        }

        /// <summary>
        /// The HeaderCellExporting event fires before any editor handling, and its ExportValue is
        /// what gets written. Editors are tried in a fixed order: toggle (only when
        /// CheckBoxExportStyle is Image), image renderer, formatted text, control container. Each
        /// returns false when it does not apply, and plain text is the fallback.
        /// </summary>
        private bool ExportHeaderCell(HeaderBase header, int columnSpan, HeaderTypes headerType, TableCellVerticalMerge tableCellVerticalMerge, TableBorderStyle tableBorderStyle)
        {
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;
            header.ResolveAppearance(ref appData, flags);

            WordTableCellSettings wordTableCellSettings = this.CreateWordTableCellSettings(columnSpan, 
                ref appData, tableCellVerticalMerge, tableBorderStyle);
            
            HeaderCellExportingEventArgs headerCellExportingArgs = new HeaderCellExportingEventArgs(header, headerType, wordTableCellSettings );
			// ExportValueChanged - Added support for the ExportValue property in the *CellExporting events in cell-based grid exporters.
            this.OnHeaderCellExporting(headerCellExportingArgs);
            object exportValue = headerCellExportingArgs.ExportValue;

            // Get the header editor
            if (header.ShouldUseEditor)
            {
                EmbeddableEditorBase headerEditor = header.EditorResolved;

                // With font-style check boxes, a toggle editor falls through to plain text, so its
                // display text is written.
                if ((CheckBoxExportStyle.Image == this.CheckBoxExportStyle) && this.ExportToggleEditorToCell(header, headerEditor, exportValue, wordTableCellSettings))
                    return true;

                if (this.ExportImageRendererToCell(header, headerEditor, exportValue, wordTableCellSettings))
                    return true;

                if (this.ExportFormattedTextToCell(header, headerEditor, exportValue, wordTableCellSettings))
                    return true;

                if (this.ExportControlContainerEditorToCell(header, headerEditor, exportValue, wordTableCellSettings))
                    return true;
            }

            // Export text
            string text = (exportValue != null) ? exportValue.ToString() : String.Empty;
            this.ExportTableCell(text, wordTableCellSettings);

            return true;
        }

        #endregion //ExportHeaderRow

        /// <summary>
        /// Returns true whenever the editor is an image renderer, even when no image is available,
        /// so a null image still gives an empty cell and no text is written. Scaling is skipped for
        /// ScaleImage.Never and for cells with zero width or height.
        /// </summary>
        private bool ExportImageRendererToCell(UltraGridRow gridRow, UltraGridColumn gridColumn, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is Infragistics.Win.EmbeddableImageRenderer))
                return false;

            EmbeddableImageRenderer imageRenderer = (Infragistics.Win.EmbeddableImageRenderer)editor;

            // Get the value to export
            Image image = GridExportCache.GetImageRendererImage(gridRow, gridColumn, exportValue);

            // Scale the image as needed
            if (null != image && imageRenderer.ScaleImage != ScaleImage.Never)
            {
                Size cellSize = gridRow.GetCellSizeResolved(gridColumn);

                if (cellSize.Width != 0 && cellSize.Height != 0)
                {
                    bool maintainAspecRatio = imageRenderer.MaintainAspectRatio;
                    bool onlyIfNecessary = imageRenderer.ScaleImage == ScaleImage.OnlyWhenNeeded;
                
                    image = Utilities.GetScaledImage(image, cellSize, maintainAspecRatio, onlyIfNecessary);
                }
            }

            // Export the image
            this.ExportTableCell(image, wordTableCellSettings);

            return true;
        }

        /// <summary>
        /// Same rules as the cell version, using the header's size for scaling.
        /// </summary>
        private bool ExportImageRendererToCell(HeaderBase header, EmbeddableEditorBase editor, object exportValue, WordTableCellSettings wordTableCellSettings)
        {
            if (!(editor is Infragistics.Win.EmbeddableImageRenderer))
                return false;

            EmbeddableImageRenderer imageRenderer = (Infragistics.Win.EmbeddableImageRenderer)editor;

            // Get the value to export
            Image image = GridExportCache.GetImageRendererImage(header, exportValue);

            // Scale the image as needed
            if (null != image && imageRenderer.ScaleImage != ScaleImage.Never)
            {
                Size headerSize = Utilities.GetHeaderSize(header);

                if (headerSize.Width != 0 && headerSize.Height != 0)
                {
                    bool maintainAspecRatio = imageRenderer.MaintainAspectRatio;
                    bool onlyIfNecessary = imageRenderer.ScaleImage == ScaleImage.OnlyWhenNeeded;

                    image = Utilities.GetScaledImage(image, headerSize, maintainAspecRatio, onlyIfNecessary);
                }
            }

            // Export the image
            this.ExportTableCell(image, wordTableCellSettings);
            
            return true;
        }

        /// <summary>
        /// Writes one data cell. The editor is looked up only for non-summary rows, so summary
        /// cells always go to the text path. When the CellExporting handler sets ExportValue, that
        /// value replaces the cell's own value, and the editor paths receive it.
        /// </summary>
        private bool ExportNormalCell( UltraGridRow gridRow, GridExportCache.DocumentHeaderInfo documentHeaderInfo, TableCellVerticalMerge tableCellVerticalMerge,
            TableBorderStyle tableBorderStyle)
        {
            UltraGridColumn column = documentHeaderInfo.Column;
            int columnSpan = documentHeaderInfo.SpanX;

            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;

            gridRow.ResolveCellAppearance(column, ref appData, flags);

            // Get the editor for the cell depending on whether it is a summary row or not
            EmbeddableEditorBase editor = (null != gridRow && null != column && !gridRow.IsSummaryRow) ? gridRow.GetEditorResolved(column) : null;			

            Padding? padding = Utilities.GetCellMargins(gridRow.Band);

            TableCellVerticalAlignment verticalAlignment;
            ParagraphAlignment paragraphAlignment;

            this.GetAlignments(editor, ref appData, out verticalAlignment, out paragraphAlignment);

            WordTableCellSettings wordTableCellSettings = this.CreateWordTableCellSettings(columnSpan, ref appData,
                tableCellVerticalMerge, tableBorderStyle, verticalAlignment, paragraphAlignment, padding);

            CellExportingEventArgs cellExportingArgs = new CellExportingEventArgs(gridRow, column, wordTableCellSettings);
			// ExportValueChanged - Added support for the ExportValue property in the *CellExporting events in cell-based grid exporters.
            this.OnCellExporting(cellExportingArgs);
            object exportValue = this.GetCellExportValue(gridRow, column, cellExportingArgs);

            if ((CheckBoxExportStyle.Image == this.CheckBoxExportStyle) && this.ExportToggleEditorToCell(gridRow, column, editor, exportValue, wordTableCellSettings))
                return true;

            if (this.ExportImageRendererToCell(gridRow, column, editor, exportValue, wordTableCellSettings))
                return true;

            if (this.ExportFormattedTextToCell(gridRow, column, editor, exportValue, wordTableCellSettings))
                return true;

            if (this.ExportControlContainerEditorToCell(gridRow, documentHeaderInfo, editor, exportValue, wordTableCellSettings))
                return true;

            // Export text - conditional uses GetCellText method.
            string text = (exportValue != null) ? exportValue.ToString() : String.Empty;
            // With an editor, the column formats the value as the grid would display it, instead
            // of using the raw ToString.
            if (null != editor)
                text = column.GetCellText(gridRow, exportValue);
            else
                text = exportValue.ToString();

            this.ExportTableCell(text, wordTableCellSettings);

            return true;
        }

        #region ExportNormalRow
        /// <summary>
        /// The same layout is used for data and summary rows; only the placeholder type changes.
        /// Each logical row of a row layout becomes its own table row.
        /// </summary>
        private void ExportNormalRow(UltraGridRow gridRow)
        {
            #region INITIALIZE ROW

            RowExportingEventArgs rowExportingArgs = new RowExportingEventArgs(gridRow);

            // Fire RowExporting event
            this.OnRowExporting(rowExportingArgs);

            // Export Canceled
            if (rowExportingArgs.Cancel)
                return;

            #endregion //INITIALIZE ROW
            
            // Get the GridExportCache.DocumentBandInfo
            GridExportCache.PlaceholderType documentHeaderInfoPlaceholderType =
                gridRow.IsSummaryRow ? GridExportCache.PlaceholderType.Summary : GridExportCache.PlaceholderType.Values;
            UltraGridBand band = gridRow.Band;
            UltraGridLayout layout = band.Layout;
            UltraGrid grid = layout.Grid as UltraGrid;
            TableBorderStyle commonTableBorderStyle = Utilities.GetTableBorderStyle(gridRow.BorderStyleCellResolved);
            TableBorderStyle commonTableBorderStyleParent = Utilities.GetTableBorderStyle(band.BorderStyleHeaderResolved);            
            GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo(band, documentHeaderInfoPlaceholderType);

            // Get the row dimensions
            int[] rowDims = this.GridExportCache.GetRowDimsForRow(gridRow);

            // Convert them to cell dims
            for (int i = 0; i < rowDims.Length - 1; i++)
            {
                // Get the row height in point unit
                float rowHeight = Utilities.PixelsToPoints(rowDims[i + 1] - rowDims[i], false);
                this.StartTableRow(false, rowHeight, band);

                // Loop thru items in row of this logical row.
                foreach (GridExportCache.DocumentHeaderInfo documentHeaderInfo in documentBandInfo.GetItemsInLogicalRow(i))
                {
                    GridExportCache.DocumentHeaderInfoType documentHeaderInfoType = documentHeaderInfo.DocumentHeaderInfoType;

                    // Calculate merge
                    TableCellVerticalMerge? tableCellVerticalMerge =
                        this.CalculateTableCellVerticalMerge(documentHeaderInfo, i, ref documentHeaderInfoType);

                    if (tableCellVerticalMerge != null)
                    {
                        UltraGridColumn column = documentHeaderInfo.Column;
                            
                        switch (documentHeaderInfoType)
                        {
                            case GridExportCache.DocumentHeaderInfoType.Summary:
                            {                                
                                // Should never be summaries at this time.
                                continue;
                            }
                            case GridExportCache.DocumentHeaderInfoType.Cell:
                            {
                                this.ExportNormalCell(gridRow, documentHeaderInfo, tableCellVerticalMerge.Value, 
                                    commonTableBorderStyle );
                                break;
                            }
                            case GridExportCache.DocumentHeaderInfoType.Header:
                            {
                                this.ExportHeaderCell(documentHeaderInfo, HeaderTypes.ColumnHeader, tableCellVerticalMerge.Value, 
                                    commonTableBorderStyle);
                                break;
                            }
                            case GridExportCache.DocumentHeaderInfoType.Blank:
                            {
                                this.ExportBlankTableCell(documentHeaderInfo.SpanX, tableCellVerticalMerge.Value );
                                break;
                            }
                        }
                    }
                }

                this.EndTableRow();
            }
        }
        #endregion //ExportNormalRow

        /// <summary>
        /// Writes currentDepth one-column blank cells at the start of every table row, so the
        /// indentation for child and group-by depth lines up with the columns. A cell whose index
        /// is below the previous row's depth continues the vertical merge from the row above, and
        /// deeper cells start a new merge. Example: last depth 1 and current depth 3 give Continue,
        /// Restart, Restart, and the stored depth becomes 3. Every StartTableRow call goes through
        /// here, so any code that opens a nested table must zero currentDepth first.
        /// </summary>
        private void ExportPreCellArea(UltraGridBand band, AppearanceData? appData)
        {
            for (int i = 0; i < this.currentDepth; ++i)
            {
                TableCellVerticalMerge tableCellVerticalMerge;

                if (i >= this.lastPreCellAreaDepth)
                    tableCellVerticalMerge = TableCellVerticalMerge.Restart;
                else
                    tableCellVerticalMerge = TableCellVerticalMerge.Continue;

                this.ExportBlankTableCell(1, tableCellVerticalMerge, appData);
            }

            // The next row's merge decisions depend on this value, so it must be stored even when
            // currentDepth is 0.
            this.lastPreCellAreaDepth = this.currentDepth;
        }

        #region ExportRow

        private void ExportRow(UltraGridRow row)
        {
            if (row.IsSummaryRow)
                this.ExportSummaryRow((UltraGridSummaryRow)row, null);
            else if (row.IsGroupByRow)
                this.ExportGroupByRow((UltraGridGroupByRow)row);
            else
                this.ExportNormalRow(row);
        }

        #endregion //ExportRow

        #region ExportSummaryRow

        #region ExportSummaryCellHelper

        /// <summary>
        /// Writes the summaries of one column into one table cell. With no summaries the cell is
        /// blank but keeps the summary background. With one summary the cell holds it directly.
        /// With several, the cell holds a nested one-column table with one row per summary, so
        /// several summaries can stack in one grid column.
        /// </summary>
        private void ExportSummaryCellHelper(UltraGridSummaryRow summaryRow, GridExportCache.DocumentHeaderInfo documentHeaderInfo, 
            UltraGrid grid, TableCellVerticalMerge tableCellVerticalMerge, TableBorderStyle tableBorderStyle, UltraGridGroupByRow groupByRow)
        {
            UltraGridColumn column = documentHeaderInfo.Column;
            List<SummaryValue> summaryValueList = this.GetSummaryValuesForColumn(summaryRow, column);
            int columnSpan = documentHeaderInfo.SpanX;
            int count = summaryValueList.Count;

            if (0 == count)
            {
                AppearanceData appData = this.GetResolvedSummaryCellAppearance(summaryRow, null, groupByRow);
                this.ExportBlankTableCell(columnSpan, tableCellVerticalMerge, appData, tableBorderStyle, null);
            }
            else if (1 == count)
            {
                SummaryValue summaryValue = summaryValueList[0];
                this.ExportSummaryCell(summaryRow, summaryValue, 0, columnSpan, tableCellVerticalMerge, tableBorderStyle, groupByRow);
            }
            else if (1 < count)
            {
                UltraGridBand band = summaryRow.Band;

                // Begin a new cell.
                this.StartTableCell(columnSpan, tableCellVerticalMerge, null, 
                    TableBorderStyle.None, TableBorderSides.None, Padding.Empty );

                // Now, create a table with a single column - we will place each summary in its own row.
                TableProperties tableProperties = this.CreateTableProperties(TableBorderStyle.None, TableBorderSides.None);
                tableProperties.Layout = TableLayout.AutoSize;
                tableProperties.PreferredWidthAsPercentage = 100f;
                this.wordDocumentWriter.StartTable(1, tableProperties);

                // Temporarily adjust current depth to ignore the parent row as we are exporting these summaries inside of a table created inside a cell.
                int oldDepth = this.currentDepth;
                // The nested table must not get indentation pre-cells, so depth is zeroed and
                // restored in finally even if writing a summary throws.
                this.currentDepth = 0;

                try
                {
                    AppearanceData appData = this.GetResolvedSummaryCellAppearance(summaryRow, null, groupByRow);

                    // Export a row of the table for each summary value.
                    for (int i = 0; i < count; i++)
                    {
                        SummaryValue summaryValue = summaryValueList[i];

                        // Set the height of the row to be a portion of the available height - doing so ensures that summaries in multiple cells appear vertically aligned.
                        // NOTE: We assume that all summaries use the same appearance.  Assumption is based on behavior of Word's layout engine - only the last cells
                        // in a table row determine its height - all preceding cells don't affect the size of the row.
                        this.StartTableRow(false, ((UltraGridRow)summaryRow).Height / count, band, appData);
                        this.ExportSummaryCell(summaryRow, summaryValue, i, columnSpan, TableCellVerticalMerge.None, tableBorderStyle,
                            groupByRow, true);
                        this.EndTableRow();
                    }
                }
                finally
                {
                    // Reset current depth when done.
                    this.currentDepth = oldDepth;
                }

                // The nested table must be closed before its host cell ends, or the writer would
                // still be inside the inner table.
                this.wordDocumentWriter.EndTable();

                this.EndTableCell();
            }
        }

        #endregion //ExportSummaryCellHelper

        #region ExportSummaryCell

        private void ExportSummaryCell(UltraGridSummaryRow summaryRow, SummaryValue summaryValue, int level,
            int columnSpan, TableCellVerticalMerge tableCellVerticalMerge, 
            TableBorderStyle tableBorderStyle, UltraGridGroupByRow groupByRow)
        {
            this.ExportSummaryCell(summaryRow, summaryValue, level, columnSpan, tableCellVerticalMerge, 
                tableBorderStyle, groupByRow, false);
        }

        /// <summary>
        /// flags is passed by ref, so after the summary's own resolution it holds only the
        /// properties still unresolved. Only those are then filled in from the group-by row.
        /// forceBorderSides is set for cells inside nested summary tables, which are created with
        /// no borders, so each summary still draws its own border.
        /// </summary>
        private void ExportSummaryCell(UltraGridSummaryRow summaryRow, SummaryValue summaryValue, int level,
            int columnSpan, TableCellVerticalMerge tableCellVerticalMerge, 
            TableBorderStyle tableBorderStyle, UltraGridGroupByRow groupByRow, bool forceBorderSides)
        {
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;
            summaryValue.ResolveAppearance(summaryRow, ref appData, ref flags);

            // if we are exporting for a groupby row and the summary used a bg of none then resolve 
            // against the groupby row which will use the band header bg since it uses a theme of none
            if (null != groupByRow && 0 != flags)
                ((UltraGridRow)groupByRow).ResolveAppearance(ref appData, flags);

            WordTableCellSettings wordTableCellSettings = 
                this.CreateWordTableCellSettings(columnSpan, ref appData,
                    tableCellVerticalMerge, tableBorderStyle);

            if (forceBorderSides)
            {
                wordTableCellSettings.TableCellProperties.BorderProperties.Sides = 
                    TableBorderSides.All;
            }

            // The handler runs after the cell settings are built, so changes it makes to them are
            // used when the cell is written. Its ExportValue becomes the text, and null becomes an
            // empty cell.
            SummaryCellExportingEventArgs summaryCellExportingArgs = new SummaryCellExportingEventArgs(summaryValue, level, wordTableCellSettings);
			// ExportValueChanged - Added support for the ExportValue property in the *CellExporting events in cell-based grid exporters.
            this.OnSummaryCellExporting(summaryCellExportingArgs);

            object exportValue = summaryCellExportingArgs.ExportValue;
            string text = (exportValue != null) ? exportValue.ToString() : String.Empty;
            this.ExportTableCell(text, wordTableCellSettings);
        }

        #endregion //ExportSummaryCell

        #region ExportSummaryRow

        /// <summary>
        /// Writes a summary row in up to three parts, each present only when its area has height: a
        /// caption row, the fixed footer rows laid out like the band's columns, and the free-form
        /// area as a nested three-column table. When a group-by row is given, currentDepth is
        /// raised by one for the whole method and lowered again at the end.
        /// </summary>
        private void ExportSummaryRow(UltraGridSummaryRow summaryRow, UltraGridGroupByRow groupByRow)
        {
            #region INITIALIZE ROW

            SummaryRowExportingEventArgs rowExportingArgs = new SummaryRowExportingEventArgs(summaryRow);

            // Fire SummaryRowExporting event
            this.OnSummaryRowExporting(rowExportingArgs);

            // Export Canceled
            if (rowExportingArgs.Cancel)
                return;

            #endregion //INITIALIZE ROW

            // Obtain references to various objects
            UltraGridBand band = summaryRow.Band;
            UltraGrid grid = band.Layout.Grid as UltraGrid;

            TableBorderStyle tableBorderStyleSummaryValue = Utilities.GetTableBorderStyle(band.BorderStyleSummaryValueResolved);
            TableBorderStyle tableBorderStyleSummaryFooterCaption = Utilities.GetTableBorderStyle(band.BorderStyleSummaryFooterCaptionResolved);
            TableBorderStyle tableBorderStyleHeader = Utilities.GetTableBorderStyle(band.BorderStyleHeaderResolved);

            RowsCollection rows = summaryRow.ParentCollection;
            GridExportCache.DocumentBandInfo documentBandInfo = this.GridExportCache.GetDocumentBandInfo(summaryRow);
            SummaryValuesCollection summaryValues = rows.SummaryValues;
            int captionAreaHeight = summaryValues.GetCaptionAreaHeight(summaryRow);
            bool hasFooterCaption = (0 < captionAreaHeight);
            bool hasFooterValues = (0 < summaryValues.GetFixedFooterAreaHeight(summaryRow));
            bool hasFreeFormValues = (0 < summaryValues.GetFreeFormFooterAreaHeight(summaryRow));

            // Temporarily increment current depth when exporting summaries within group by rows.
            AppearanceData? groupByAppData = null;
            {
                // The extra depth gives one more indentation pre-cell than the group-by row above
                // it had. groupByAppData gives those pre-cells the summary background.
                if (null != groupByRow)
                {
                    ++this.currentDepth;
                    groupByAppData = this.GetResolvedSummaryCellAppearance(summaryRow, null, groupByRow);
                }
            }

            if (hasFooterCaption)
            {
                // Create the summary footer caption row
                float rowHeight = Utilities.PixelsToPoints(captionAreaHeight, false);
                this.StartTableRow(false, rowHeight, band, groupByAppData);

                AppearanceData appData = new AppearanceData();
                AppearancePropFlags flags = ReportRelevantPropFlags;
                summaryValues.ResolveSummaryFooterCaptionAppearance(ref appData, ref flags);

                string summaryFooterCaption = summaryValues.SummaryFooterCaptionResolved;
                // The caption spans the grid's logical columns, excluding group-by indentation
                // columns; the indentation pre-cells come before it in the same row.
                int columnSpan = this.GetGridLogicalColumnCount();
                WordTableCellSettings wordTableCellSettings = this.CreateWordTableCellSettings(columnSpan, ref appData,
                    TableCellVerticalMerge.None, tableBorderStyleSummaryFooterCaption);

                this.ExportTableCell(summaryFooterCaption, wordTableCellSettings);

                this.EndTableRow();
            }

            if (hasFooterValues)
            {
                // Get the row dimensions
                int[] rowDims = this.GridExportCache.GetRowDimsForRow(summaryRow);
                int[] columnDims = documentBandInfo.ColDims;
                int rowCount = rowDims.Length - 1;
                int columnCount = null != columnDims ? columnDims.Length : 0;

                // Convert them to cell dims
                for (int i = 0; i < rowCount; i++)
                {
                    // Get the row height in point unit                  
                    float rowHeight = Utilities.PixelsToPoints(rowDims[i + 1] - rowDims[i], false);
                    this.StartTableRow(false, rowHeight, band, groupByAppData);

                    // Loop thru items in row of this logical row.
                    foreach (GridExportCache.DocumentHeaderInfo documentHeaderInfo in documentBandInfo.GetItemsInLogicalRow(i))
                    {
                        GridExportCache.DocumentHeaderInfoType documentHeaderInfoType = documentHeaderInfo.DocumentHeaderInfoType;

                        // Calculate merge
                        TableCellVerticalMerge? tableCellVerticalMerge =
                            this.CalculateTableCellVerticalMerge(documentHeaderInfo, i, ref documentHeaderInfoType);

                        int columnSpan = documentHeaderInfo.SpanX;

                        if (tableCellVerticalMerge != null)
                        {
                            switch (documentHeaderInfoType)
                            {
                                case GridExportCache.DocumentHeaderInfoType.Cell:
                                    {
                                        // We don't want to get cells for a summary row.
                                        break;
                                    }
                                case GridExportCache.DocumentHeaderInfoType.Header:
                                    {
                                        HeaderBase header = documentHeaderInfo.Header;
                                        this.ExportHeaderCell(documentHeaderInfo, HeaderTypes.ColumnHeader,
                                            tableCellVerticalMerge.Value, tableBorderStyleHeader);

                                        break;
                                    }
                                case GridExportCache.DocumentHeaderInfoType.Blank:
                                    {
                                        AppearanceData appData = this.GetResolvedSummaryCellAppearance(summaryRow, null, groupByRow);

                                        this.ExportBlankTableCell(columnSpan,
                                            tableCellVerticalMerge.Value, appData);

                                        break;
                                    }
                                case GridExportCache.DocumentHeaderInfoType.Summary:
                                    {
                                        UltraGridColumn column = documentHeaderInfo.Column;
                                        this.ExportSummaryCellHelper(summaryRow,
                                            documentHeaderInfo,
                                            grid,
                                            tableCellVerticalMerge.Value,
                                            tableBorderStyleSummaryValue,
                                            groupByRow);

                                        break;
                                    }
                            }
                        }
                    }

                    this.EndTableRow();
                }
            }

            if (hasFreeFormValues)
            {
                // Same span rule as a group-by row: all logical columns, including indentation,
                // minus the pre-cells already written for currentDepth.
                int columnSpan = this.GetLogicalColumnCount(band, true) - this.currentDepth;

                this.StartTableRow(false, null, band, groupByAppData);
                this.StartTableCell(columnSpan, TableCellVerticalMerge.None, null, 
                    tableBorderStyleSummaryValue, null, Padding.Empty );

                TableProperties tableProperties = this.CreateTableProperties(TableBorderStyle.None, TableBorderSides.None);
                tableProperties.PreferredWidthAsPercentage = 100f;
                tableProperties.Layout = TableLayout.AutoSize;

                // The three columns are the Left, Center and Right free-form summary positions,
                // written in that order in each line.
                this.wordDocumentWriter.StartTable(3, tableProperties);

                // Temporarily adjust current depth to ignore the parent row as we are exporting these summaries inside of a table created inside a cell.
                int oldDepth = this.currentDepth;
                // The nested table must not get indentation pre-cells, so depth is zeroed here and
                // restored in finally.
                this.currentDepth = 0;

                try
                {
                    // Print out as many group-by lines that need to be print out.
                    int line = 0;
                    SummaryValue summaryValueLeft = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Left, null, line, summaryRow);
                    SummaryValue summaryValueCenter = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Center, null, line, summaryRow);
                    SummaryValue summaryValueRight = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Right, null, line, summaryRow);

                    // Lines are read until all three positions return null at the same line index.
                    // A line with only one position filled still writes blank cells for the other
                    // two, so the three columns stay aligned.
                    while (summaryValueLeft != null || summaryValueCenter != null || summaryValueRight != null)
                    {
                        int lineHeight = summaryValues.GetFreeFormSummaryLineHeight(line, summaryRow);

                        // Place header
                        float rowHeight = lineHeight;
                        this.StartTableRow(false, rowHeight, band);

                        this.ExportFreeFormSummaryCell(summaryValueLeft, summaryRow, line, tableBorderStyleSummaryValue, groupByRow);
                        this.ExportFreeFormSummaryCell(summaryValueCenter, summaryRow, line, tableBorderStyleSummaryValue, groupByRow);
                        this.ExportFreeFormSummaryCell(summaryValueRight, summaryRow, line, tableBorderStyleSummaryValue, groupByRow);

                        this.EndTableRow();
                        ++line;

                        // Get the next line summaries
                        summaryValueLeft = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Left, null, line, summaryRow);
                        summaryValueCenter = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Center, null, line, summaryRow);
                        summaryValueRight = summaryValues.GetSummaryValueFromPosition(SummaryPosition.Right, null, line, summaryRow);
                    }
                }
                finally
                {
                    // Reset current depth when done.
                    this.currentDepth = oldDepth;
                }

                // Closes in reverse order of opening: inner table, host cell, outer row.
                this.wordDocumentWriter.EndTable();
                this.EndTableCell();
                this.EndTableRow();
            }

            // Stop temporarily incrementing current depth after exporting summaries within group by rows.
            if (null != groupByRow)
                --this.currentDepth;
        }

        private void ExportFreeFormSummaryCell(SummaryValue summaryValue, UltraGridSummaryRow summaryRow, int level, TableBorderStyle tableBorderStyle, UltraGridGroupByRow groupByRow)
        {
            if (summaryValue != null)
            {
                this.ExportSummaryCell(summaryRow, summaryValue, level, 1, TableCellVerticalMerge.None, tableBorderStyle, groupByRow, true);
            }
            else
            {
                // Export a blank cell with a background the same as any summaries in the row.
                AppearanceData appData = this.GetResolvedSummaryCellAppearance(summaryRow, null, groupByRow);
                this.ExportBlankTableCell(1, TableCellVerticalMerge.None, appData);
            }
        }

        #endregion //ExportSummaryRow

        #endregion //ExportSummaryRow

        /// <summary>
        /// Writes one table cell holding an optional appearance image and optional text. A
        /// paragraph is always written, so the cell is never left without content even when both
        /// are missing. The image is placed in line beside or above the text, with 2 units of
        /// padding on the side facing the text, and its anchor follows the image alignment on the
        /// other axis.
        /// </summary>
        private void ExportTableCell(string text, WordTableCellSettings wordTableCellSettings)
        {
            this.StartTableCell(wordTableCellSettings.TableCellProperties);

            bool emitText = !String.IsNullOrEmpty(text);
            AppearanceData appData = wordTableCellSettings.AppData;
            // The image comes from the resolved appearance, not from the cell value.
            Image image = this.GraphicsCache.GetImage(ref appData);
            bool emitImage = image != null;

            this.wordDocumentWriter.StartParagraph( wordTableCellSettings.ParagraphProperties );
            
            // Image alignment defaults to left and middle when the appearance leaves it at
            // Default, the same defaults GetTextPlacement uses.
            HAlign hAlign = appData.ImageHAlign != HAlign.Default ? appData.ImageHAlign : HAlign.Left;
            VAlign vAlign = appData.ImageVAlign != VAlign.Default ? appData.ImageVAlign : VAlign.Middle;
                
            TextPlacement textPlacement = GetTextPlacement( ref appData );

            if ( emitImage )
            {
                // Default to the image on the left, vertically centered.
                AnchorHorizontalAlignment anchorHorizontalAlignment = AnchorHorizontalAlignment.Left;
                AnchorVerticalAlignment anchorVerticalAlignment = AnchorVerticalAlignment.Center;
                Padding? imageLinePadding = null;

                // The first switch picks the anchor and padding for the main axis. The second
                // refines the other axis from the image alignment. A Default horizontal alignment
                // keeps the anchor chosen by the first switch.
                switch ( textPlacement )
                {
                    case TextPlacement.ImageLeftOfText:
                        anchorHorizontalAlignment = AnchorHorizontalAlignment.Left;
                        imageLinePadding = new Padding ( 0, 0, 2, 0 );
                        break;
                    case TextPlacement.TextLeftOfImage:
                        anchorHorizontalAlignment = AnchorHorizontalAlignment.Right;
                        imageLinePadding = new Padding ( 2, 0, 0, 0 );
                        break;
                    case TextPlacement.ImageAboveText:
                        anchorVerticalAlignment = AnchorVerticalAlignment.Top;
                        imageLinePadding = new Padding( 0, 0, 0, 2 );
                        break;
                    case TextPlacement.TextAboveImage:
                        anchorVerticalAlignment = AnchorVerticalAlignment.Bottom;
                        imageLinePadding = new Padding ( 0, 2, 0, 0 );
                        break;
                }

                switch ( textPlacement )
                {
                    case TextPlacement.TextLeftOfImage:
                    case TextPlacement.ImageLeftOfText:

                        switch ( vAlign )
                        {
                            case VAlign.Top:
                                anchorVerticalAlignment = AnchorVerticalAlignment.Top;
                                break;
                            case VAlign.Bottom:
                                anchorVerticalAlignment = AnchorVerticalAlignment.Bottom;
                                break;
                            case VAlign.Default:
                            case VAlign.Middle:
                                anchorVerticalAlignment = AnchorVerticalAlignment.Center;
                                break;
                        }
                        break;
                    case TextPlacement.TextAboveImage:
                    case TextPlacement.ImageAboveText:

                        switch ( hAlign )
                        {
                            case HAlign.Left:
                                anchorHorizontalAlignment = AnchorHorizontalAlignment.Left;
                                break;
                            case HAlign.Right:
                                anchorHorizontalAlignment = AnchorHorizontalAlignment.Right;
                                break;
                            case HAlign.Center:
                                anchorHorizontalAlignment = AnchorHorizontalAlignment.Center;
                                break;
                        }
                        break;
                }

                AnchoredPicture anchoredPicture =
                    this.wordDocumentWriter.CreateAnchoredPicture(image);
                if (imageLinePadding.HasValue)
                    anchoredPicture.TextPadding = imageLinePadding.Value;
                anchoredPicture.TextWrapping = AnchorTextWrapping.InLine;
                anchoredPicture.HorizontalAlignment = anchorHorizontalAlignment;
                anchoredPicture.VerticalAlignment = anchorVerticalAlignment;
                this.wordDocumentWriter.AddAnchoredPicture(anchoredPicture);
            } 

            // An empty or null text writes no text run, so a cell can hold only the image.
            if ( emitText )
                this.wordDocumentWriter.AddTextRun ( text, wordTableCellSettings.Font );

            this.wordDocumentWriter.EndParagraph();

            this.EndTableCell();
        }

        private void ExportTableCell(Image image, WordTableCellSettings wordTableCellSettings)
        {
            AppearanceData appData = wordTableCellSettings.AppData;
            this.StartTableCell(wordTableCellSettings.TableCellProperties);
            this.wordDocumentWriter.StartParagraph(wordTableCellSettings.ParagraphProperties);
            if (null != image)
            {
                InlinePicture inlinePicture = this.wordDocumentWriter.CreateInlinePicture(image);
                this.wordDocumentWriter.AddInlinePicture(inlinePicture);
            }
            // Need this or else entire table/cell will not write to HTML. Need it for Text as well for tabular alignment)
            this.wordDocumentWriter.EndParagraph();

            this.EndTableCell();
        }

        /// <summary>
        /// The band's indent is its pre-row area width minus the row selector width.
        /// </summary>
        private int GetBandIndentInPixels(UltraGridBand band)
        {
            return band.GetExtent(BandOrigin.PreRowArea) - band.GetExtent(BandOrigin.RowSelector);
        }

        private float GetBandIndentInPoints(UltraGridBand band)
        {
            return Utilities.PixelsToPoints(this.GetBandIndentInPixels(band), true);
        }

        /// <summary>
        /// Uses the handler's ExportValue only when it was set explicitly; otherwise it reads the
        /// cell value. For a summary row it takes the first summary at the column's position, and
        /// null when there is none.
        /// </summary>
        private object GetCellExportValue(UltraGridRow gridRow, UltraGridColumn gridColumn, CellExportingEventArgs args)
        {
            // Get export value

            if ((null == args) || !args.IsExportValueSet)
            {
                object exportValue;

                if (!gridRow.IsSummaryRow)
                {
                    exportValue = gridRow.GetCellValue(gridColumn);
                }
                else
                {
                    SummaryValue summaryValue = gridRow.ParentCollection.SummaryValues.GetSummaryValueFromPosition(SummaryPosition.UseSummaryPositionColumnSettings, gridColumn, 0);
                    exportValue = (null != summaryValue) ? summaryValue.SummaryText : null;
                }

                return exportValue;
            }
            else
            {
                return args.ExportValue;
            }
        }

        /// <summary>
        /// Without a toggle editor the state is Indeterminate. The check state comes from the
        /// editor's owner, so it matches what the grid shows for the value.
        /// </summary>
        private CheckState GetCheckState(UltraGridRow gridRow, UltraGridColumn gridColumn, object exportValue)
        {
            ToggleEditorBase editor = gridRow.GetEditorResolved(gridColumn) as ToggleEditorBase;
            if (null == editor) return CheckState.Indeterminate;

            // Get the check state
            System.Windows.Forms.CheckState checkState;
            {
                // Get the owner information
                Infragistics.Win.EmbeddableEditorOwnerBase ownerForGetCheckState;
                object ownerKeyForGetCheckState;
                GridExportCache.GetOwnerInfo(gridRow, gridColumn, out ownerForGetCheckState, out ownerKeyForGetCheckState);

                // Get the check state
                checkState = editor.GetOwnerCheckState(exportValue, ownerForGetCheckState, ownerKeyForGetCheckState);
            }
            return checkState;
        }

        private CheckState GetCheckState(HeaderBase header, object exportValue)
        {
            ToggleEditorBase editor = header.EditorResolved as ToggleEditorBase;
            if (null == editor) return CheckState.Indeterminate;

            // Get the check state
            System.Windows.Forms.CheckState checkState;
            {
                // Get the owner information
                Infragistics.Win.EmbeddableEditorOwnerBase ownerForGetCheckState;
                object ownerKeyForGetCheckState;
                GridExportCache.GetOwnerInfo(header, out ownerForGetCheckState, out ownerKeyForGetCheckState);

                // Get the check state
                checkState = editor.GetOwnerCheckState(exportValue, ownerForGetCheckState, ownerKeyForGetCheckState);
            }
            return checkState;
        }

        /// <summary>
        /// Returns the count of logical columns that a band has in an export.
        /// </summary>
        /// <remarks>
        /// For cards, group by rows, etc. the column headers can collapse into a single cell.
        /// </remarks>
        private int GetLogicalColumnCount(UltraGridBand band, bool includeGroupByIndentationColumns)
        {
            // The column count comes from the header layout, whatever row is being written.
            // Example: 6 boundaries give 5 columns, plus 2 group-by columns when included gives 7.
            GridExportCache.DocumentBandInfo documentBandInfo = 
                this.GridExportCache.GetDocumentBandInfo(band, GridExportCache.PlaceholderType.ColumnHeaders);

            int colCount = documentBandInfo.ColDims.Length - 1;

            if (includeGroupByIndentationColumns)           
                colCount += documentBandInfo.GroupByColumnCount;            

            return colCount;
        }

        /// <summary>
        /// Example: two bands with 3 and 4 columns give (1 + 3) + (1 + 4) = 9.
        /// </summary>
        private int GetMaxHierarchyLevel(UltraGridLayout layout)
        {
            int maxHierarchyLevel = 0;

            foreach (UltraGridBand band in layout.Bands)
                maxHierarchyLevel += 1 + band.Columns.Count; 

            return maxHierarchyLevel;
        }

        /// <summary>
        /// Collects summaries at index 0, 1, 2 and so on until the first null, so a gap in the
        /// indexes ends the list. A column with no summaries gives an empty list.
        /// </summary>
        private List<SummaryValue> GetSummaryValuesForColumn(UltraGridSummaryRow summaryRow, UltraGridColumn gridColumn)
        {
            List<SummaryValue> summaryValueList = new List<SummaryValue>();
            SummaryValue summaryValue;
            SummaryValuesCollection summaryValues = ((UltraGridRow)summaryRow).ParentCollection.SummaryValues;
            int index = 0;

            do
            {
                summaryValue = summaryValues.GetSummaryValueFromPosition(SummaryPosition.UseSummaryPositionColumnSettings, gridColumn, index, summaryRow);
                if (null != summaryValue)
                {
                    summaryValueList.Add(summaryValue);
                }
                ++index;
            } while (null != summaryValue);

            return summaryValueList;
        }

        private AppearanceData GetResolvedLayoutAppearance(UltraGridLayout exportLayout)
        {
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags appPropFlags = ReportRelevantPropFlags;

            exportLayout.ResolveLayoutAppearance(ref appData, ref appPropFlags, false);
            return appData;
        }

        /// <summary>
        /// Background for summary areas, including blank cells that have no summary value. A
        /// summary back color with alpha 0 is cleared and its flag set again, so the group-by row
        /// or the summary footer supplies the color. With no summary value, resolution goes
        /// straight to the group-by row or the footer appearance.
        /// </summary>
        private AppearanceData GetResolvedSummaryCellAppearance(UltraGridSummaryRow summaryRow,
            SummaryValue summaryValue, UltraGridGroupByRow groupByRow)
        {
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags appPropFlags = ReportRelevantPropFlags;

            if (null != summaryValue)
            {
                // first resolve against any matching summary
                summaryValue.ResolveAppearance(summaryRow, ref appData, ref appPropFlags);

                // a bg alpha of none is equal to extending behind so we just
                // won't worry at all about bg alpha for now since we don't
                // know defaults for things that don't appear in summaries
                // such as the header's bg which could also be using the
                // UseThemeDefault.
                if (appData.BackColor.A == 0)
                {
                    appData.BackColor = Color.Empty;
                    appPropFlags |= AppearancePropFlags.BackColor;
                }
            }

            // Only properties still flagged as unresolved are resolved again, so values already
            // set by the summary are kept.
            if (0 != appPropFlags)
            {
                if (null != groupByRow)
                    ((UltraGridRow)groupByRow).ResolveAppearance(ref appData, appPropFlags);
                else
                {
                    SummaryValuesCollection collection = (null != summaryValue) ? summaryValue.ParentCollection : ((UltraGridRow)summaryRow).ParentCollection.SummaryValues;
                    collection.ResolveSummaryFooterAppearance(summaryRow, ref appData, ref appPropFlags);
                }
            }

            return appData;
        }

        /// <summary>
        /// Decides where text sits relative to the image from their horizontal and vertical
        /// alignments, with Default treated as image Left/Middle and text Left/Top. Centering
        /// either one stacks them vertically, ordered by vertical alignment. Otherwise they sit
        /// side by side, ordered by horizontal alignment. The &lt; comparisons depend on the
        /// declared order of the HAlign and VAlign values. Example: both Right gives
        /// TextLeftOfImage, and both Left gives ImageLeftOfText.
        /// </summary>
        private TextPlacement GetTextPlacement(ref AppearanceData appData)
        {
            HAlign hAlign = appData.ImageHAlign != HAlign.Default ? appData.ImageHAlign : HAlign.Left;
            VAlign vAlign = appData.ImageVAlign != VAlign.Default ? appData.ImageVAlign : VAlign.Middle;

            HAlign textHAlign = appData.TextHAlign != HAlign.Default ? appData.TextHAlign : HAlign.Left;
            VAlign textVAlign = appData.TextVAlign != VAlign.Default ? appData.TextVAlign : VAlign.Top;

            if ( hAlign == HAlign.Center || textHAlign == HAlign.Center )
            {
                if ( ( textVAlign < vAlign ) )
                    return TextPlacement.TextAboveImage;
                else
                    return TextPlacement.ImageAboveText;
            }
            else if (textHAlign == hAlign)
            {
                if (textHAlign == HAlign.Right)
                {
                    return TextPlacement.TextLeftOfImage;
                }
                else
                {
                    return TextPlacement.ImageLeftOfText;
                }
            }
            else if ( textHAlign < hAlign )
            {
                return TextPlacement.TextLeftOfImage;
            }
            else
            {
                return TextPlacement.ImageLeftOfText;
            }
        }

        /// <summary>
        /// Border styles go back to their defaults in the export copy of the layout, and cell
        /// borders then come from the resolved band styles.
        /// </summary>
        internal void InitializeExportLayoutInternal(UltraGridLayout exportLayout)
        {
            exportLayout.Override.ResetBorderStyleCell();
            exportLayout.Override.ResetBorderStyleRow();
        }

        /// <summary>
        /// Only band 0 sets the table's columns. When the table cannot be created, no header rows
        /// are written either. With no rows, ProcessGridRowInternal never runs, so band 0's header
        /// is written here so the table still has a header.
        /// </summary>
        private void InitializeWordDocument(UltraGridExporterHelper ultraGridExporterHelper, UltraGridLayout exportLayout)
        {
            if (!this.CreateReportTable(ultraGridExporterHelper, exportLayout.Bands[0]))
                return;
            this.ExportFixedHeadersOnTop(ultraGridExporterHelper, exportLayout);

            if (exportLayout.Rows.Count == 0)
                this.ExportHeaderRow(ultraGridExporterHelper, exportLayout.Bands[0]);
        }

        /// <summary>
        /// Resets border styles and, for SizeColumnsToContent, auto-sizes visible-row content
        /// before the ExportStarted handler sees the layout.
        /// </summary>
        private void PrepareLayoutBeforeExportStarted(UltraGridLayout exportLayout)
        {
            this.InitializeExportLayoutInternal(exportLayout);

            #region AutoSize Resize

            if (this.AutoSizeColumns)
            {
                foreach (UltraGridBand band in exportLayout.Bands)
                {
                    if (band.Hidden)
                        continue;

                    foreach (UltraGridColumn column in band.Columns)
                    {
                        // Chaptered columns hold child rows and are not auto-sized.
                        if (column.IsChaptered)
                            continue;

                        // No need to perform auto-resize for cells that are wrapped.
                        if (DefaultableBoolean.True == column.CellMultiLineResolved)
                            continue;

                        column.PerformAutoResize(PerformAutoSizeType.VisibleRows);
                    }
                }
            }

            #endregion //AutoSize Resize
        }

        /// <summary>
        /// Runs after ExportStarted, so these settings override anything a handler set there for
        /// the same properties. Only band 0 is exported: MaxBandDepth is 1, and child bands are
        /// hidden when they exist. The loop below changes only band 0.
        /// </summary>
        private void PrepareLayoutAfterExportStarted(UltraGridLayout exportLayout)
        {
            // We don't want the sort indicator to show
            // up or else exported text may be off
            if (exportLayout.ViewStyleBand == ViewStyleBand.OutlookGroupBy)
                exportLayout.ViewStyleBand = ViewStyleBand.Vertical;
            exportLayout.AutoFitStyle = AutoFitStyle.None;
            exportLayout.Override.AllowRowFiltering = DefaultableBoolean.False;
            exportLayout.Override.ExpansionIndicator = ShowExpansionIndicator.Never;
            // Don't show row selectors in the export
            exportLayout.Override.RowSelectors = DefaultableBoolean.False;

            // Set max band depth to be 1 so that we only print out the first band and none of its child bands.
            exportLayout.MaxBandDepth = 1;

            // Hide all child bands
            if (exportLayout.Bands[0].HasChildBands(true))
            {
                for (int i = 1; i < exportLayout.Bands.Count; i++)
                    exportLayout.Bands[i].Hidden = true;
            }

            foreach (UltraGridBand band in exportLayout.Bands)
            {
                if (band.Index != 0)
                    continue;

                band.CardView = false;

                band.Override.AllowRowFiltering = DefaultableBoolean.False;
                band.Override.ExpansionIndicator = ShowExpansionIndicator.Never;

                bool useRowLayout = band.UseRowLayout;

                // Go thru the columns and reset the scroll region assignment.                
                foreach (UltraGridColumn column in band.Columns)
                {
                    // Disable header row merging
                    column.Header.ExclusiveColScrollRegion = null;                 

                    if (useRowLayout)
                    {
                        column.RowLayoutColumnInfo.LabelInsets.Reset();
                        column.RowLayoutColumnInfo.CellInsets.Reset();
                    }
                }

                if ( this.AutoSizeRows )
                    band.Override.RowSizing = RowSizing.AutoFree;

                // Don't show row selectors in the export
                band.Override.RowSelectors = DefaultableBoolean.False;
            }

            // Rebuilds the UI elements so measurements taken afterwards reflect the changed
            // layout.
            exportLayout.UIElement.VerifyChildElements( true ); 
        }

        /// <summary>
        /// Converts a value from pixels to a value that represents the same absolute distance in the WordWriter's Unit of Measurement.
        /// </summary>
        /// <param name="sizeInPixels">The value in pixels.</param>
        /// <param name="horizontal">True if the value is relative to the horizontal, false if the vertical.</param>
        /// <returns>The value in the WordWrite's Unit of Measurement.</returns>
        private float PixelsToWordUnits(int sizeInPixels, bool horizontal)
        {
            // Pixels go to points first, then to whatever unit the writer uses. The result
            // therefore depends on the writer's Unit at call time.
            return WordDocumentWriter.ConvertUnits(
                Utilities.PixelsToPoints(sizeInPixels, horizontal), UnitOfMeasurement.Points, this.wordDocumentWriter.Unit );
        }

        /// <summary>
        /// Converts a value from pixels to a value that represents the same absolute distance in the WordWriter's Unit of Measurement.
        /// </summary>
        /// <param name="sizeInPixels">The value in pixels.</param>
        /// <returns>The value in the WordWrite's Unit of Measurement.</returns>
        private SizeF PixelsToWordUnits(Size sizeInPixels)
        {
            // Width and height are converted separately, since each may depend on its axis.
            SizeF sizeInPoints = Utilities.PixelsToPoints((SizeF)sizeInPixels);

            sizeInPoints.Width = WordDocumentWriter.ConvertUnits(
                sizeInPoints.Width, UnitOfMeasurement.Points, this.wordDocumentWriter.Unit );

            sizeInPoints.Height = WordDocumentWriter.ConvertUnits(
                sizeInPoints.Height, UnitOfMeasurement.Points, this.wordDocumentWriter.Unit );

            return sizeInPoints;
        }

        private static AppearanceData ResolveHeaderAppearance(UltraGridBand band)
        {
            // Resolve the header appearance
            AppearanceData appData = new AppearanceData();
            AppearancePropFlags flags = ReportRelevantPropFlags;

            ResolveAppearanceContext context = new ResolveAppearanceContext(typeof(HeaderBase), flags);
            band.ResolveAppearance(ref appData, ref context);

            return appData;
        }

        /// <summary>
        /// Returns false when the island needs no header row of its own: group-by islands, bands
        /// with no visible groups or headers on top, fixed-on-top headers (already written by
        /// ExportFixedHeadersOnTop), labels shown with cell data, or once-per-island placement when
        /// this island already has its header.
        /// </summary>
        private bool ShouldIslandShowColumnHeaders(RowsCollection rows)
        {
            if (rows.IsGroupByRows)
                return false;

            UltraGridBand band = rows.Band;

            // Do a quick check to see if there are even any group headers
            // to be printed
            if (!this.GridExportCache.HasVisibleGroupsOrColumnHeadersOnTop(band))
                return false;

            UltraGridLayout layout = band.Layout;

            if (band.HeaderPlacementResolved == HeaderPlacement.FixedOnTop)
                return false;

            // In RowLayouts, we don't show the headers if the labels are displayed with the cell data.
            if (band.UseRowLayout && band.RowLayoutLabelStyle == RowLayoutLabelStyle.WithCellData)
            {
                return false;
            }

            if (HeaderPlacement.OncePerRowIsland == band.HeaderPlacementResolved &&
                this.GridExportCache.DoesIslandHaveHeader(rows))
                return false;

            return true;
        }

        private void StartTableCell(int columnSpan, TableCellVerticalMerge tableCellVerticalMerge, AppearanceData? appData, TableBorderStyle? tableBorderStyle, TableBorderSides? tableBorderSides, Padding? margins)
        {
            TableCellProperties tableCellProperties = this.CreateTableCellProperties(columnSpan, tableCellVerticalMerge, appData, tableBorderStyle, tableBorderSides, margins);

            this.wordDocumentWriter.StartTableCell(tableCellProperties);
        }

        private void StartTableCell(TableCellProperties tableCellProperties)
        {
            this.wordDocumentWriter.StartTableCell(tableCellProperties);
        }

        private void StartTableRow(bool isHeaderRow, float? rowHeight, UltraGridBand band)
        {
            this.StartTableRow(isHeaderRow, rowHeight, band, null);
        }

        /// <summary>
        /// The pre-cell area is written right after the row starts, so indentation cells are always
        /// the first cells of a row. AllowPageBreak false keeps each row on one page.
        /// </summary>
        private void StartTableRow(bool isHeaderRow, float? rowHeight, UltraGridBand band, AppearanceData? preCellAreaAppData)
        {
            TableRowProperties tableRowProperties = this.wordDocumentWriter.CreateTableRowProperties();

            if (isHeaderRow)
            {
                // Marks the row as a table header row in the document.
                tableRowProperties.IsHeaderRow = isHeaderRow;
            }

            tableRowProperties.AllowPageBreak = false;
            this.wordDocumentWriter.StartTableRow(tableRowProperties);

            this.ExportPreCellArea(band, preCellAreaAppData);
        }

        /// <summary>
        /// Verify that the table width will not exceed the page width being used.
        /// </summary>
        private void VerifyColumnWidthSizes(List<float> columnWidthsInWordUnits)
        {
            float sumOfColumnWidths = 0;
            for (int i = 0, count = columnWidthsInWordUnits.Count; i < count; ++i)
                sumOfColumnWidths += columnWidthsInWordUnits[i];

            UnitOfMeasurement oldValue = this.wordDocumentWriter.Unit;

            // The sum is in the writer's current unit, so it is converted to inches before
            // comparing with the inch-based limit.
            float tableWidthInches =
                WordDocumentWriter.ConvertUnits(sumOfColumnWidths, oldValue, UnitOfMeasurement.Inches);

            if (tableWidthInches > MaxPageWidthInches)
            {
                float ratio = MaxPageWidthInches / tableWidthInches;
                for (int i = 0, count = columnWidthsInWordUnits.Count; i < count; ++i)
                    columnWidthsInWordUnits[i] *= ratio;
            }
        }

        /// <summary>
        /// Starts the document when the exporter owns the writer, or when a caller's writer is not
        /// yet open. An already-open caller writer is used as it is.
        /// </summary>
        private void VerifyDocumentOpen(UltraGridExporterHelper ultraGridExporterHelper)
        {
            // Verify that the Document is open
            if (ultraGridExporterHelper.WordDocumentWriterWasCreatedByExporter || 
                WriterState.Open != (this.wordDocumentWriter.WriterState & WriterState.Open))
            {
                this.wordDocumentWriter.StartDocument();
            }
        }

        #endregion //Private Methods

        #region Export Methods

        #region Export Methods Using WordDocumentWriter Params

        /// <summary>
        /// Exports the specified grid to a file.
        /// </summary>
        /// <param name="grid">Grid to be exported</param>
        /// <param name="fileName">The path and name of the file where the grid should be exported </param>
        /// <seealso cref="ExportAsync( UltraGrid, string )"/>
        public void Export( UltraGrid grid, string fileName )
        {
            // The writer created here belongs to the exporter, which closes and disposes it when
            // the export ends. If the export does not take this writer, it is disposed here.
            WordDocumentWriter writer = WordDocumentWriter.Create(fileName);
            try
            {
                this.Export(grid, writer, true);
            }
            catch
            {
                if (this.wordDocumentWriter != writer)
                    writer.Dispose();
                throw;
            }
        }

        /// <summary>
        /// Exports the specified grid to a stream.
        /// </summary>
        /// <param name="grid">Grid to be exported</param>
        /// <param name="stream">The stream where the grid should be exported </param>
        /// <seealso cref="ExportAsync( UltraGrid, Stream )"/>
        public void Export( UltraGrid grid, Stream stream )
        {
            this.Export(grid, WordDocumentWriter.Create(stream), true);
        }

        /// <summary>
        /// Exports the specified grid to a given WordDocumentWriter.
        /// </summary>
        /// <param name="grid">UltraGrid to be exported</param>
        /// <param name="wordDocumentWriter">The WordDocumentWriter to write to</param>
        /// <seealso cref="ExportAsync( UltraGrid, WordDocumentWriter )"/>
        public void Export( UltraGrid grid, WordDocumentWriter wordDocumentWriter )
        {
            // The caller keeps ownership: the document is started only if not yet open, and it is
            // never ended, closed or disposed here.
            this.Export(grid, wordDocumentWriter, false);
        }

        /// <summary>
        /// Exports the specified grid to a given WordDocumentWriter.
        /// </summary>
        /// <param name="grid">UltraGrid to be exported</param>
        /// <param name="wordDocumentWriter">The WordDocumentWriter to write to</param>
        /// <param name="wordDocumentWriterWasCreatedByExporter">True if the WordDocumentWriter was created by this class, which instructs the exporter
        /// to perform a number of tasks that it would not otherwise do like open and close the document, as well as flushing and closing it.
        /// </param>
        private void Export(UltraGrid grid, WordDocumentWriter wordDocumentWriter, bool wordDocumentWriterWasCreatedByExporter)
        {
            this.ExportHelper(grid, wordDocumentWriter, wordDocumentWriterWasCreatedByExporter, false);
        }

        #endregion //Export Methods Using WordDocumentWriter Params

        #region ExportAsync Methods

        /// <summary>
        /// Exports the specified grid to a file asynchronously.
        /// </summary>
        /// <param name="grid">UltraGrid to be exported</param>
        /// <param name="fileName">The path and name of the file where the grid should be exported </param>
        /// <seealso cref="Export( UltraGrid, string )"/>
        public void ExportAsync( UltraGrid grid, string fileName )
        {
            // A writer is created before the export-in-progress check. If the export does not take
            // this writer, it is disposed here.
            WordDocumentWriter writer = WordDocumentWriter.Create(fileName);
            try
            {
                this.ExportHelper(grid, writer, true, true );
            }
            catch
            {
                if (this.wordDocumentWriter != writer)
                    writer.Dispose();
                throw;
            }
        }

        /// <summary>
        /// Exports the specified grid to a stream asynchronously.
        /// </summary>
        /// <param name="grid">UltraGrid to be exported</param>
        /// <param name="stream">The stream where the grid should be exported </param>
        /// <seealso cref="Export( UltraGrid, Stream )"/>
        public void ExportAsync( UltraGrid grid, Stream stream )
        {
            this.ExportHelper(grid, WordDocumentWriter.Create(stream), true, true );
        }

        /// <summary>
        /// Exports the specified grid to the given WordDocumentWriter asynchronously.
        /// </summary>
        /// <param name="grid">UltraGrid to be exported</param>
        /// <param name="wordDocumentWriter">The WordDocumentWriter to write to</param>
        /// <seealso cref="Export(UltraGrid,WordDocumentWriter)"/>
        public void ExportAsync( UltraGrid grid, WordDocumentWriter wordDocumentWriter )
        {
            this.ExportHelper(grid, wordDocumentWriter, false, true );
        }

        #endregion //ExportAsync Methods

        #endregion //Export Methods

        #region Logical Column Counts


        /// <summary>
        /// These read values set by CreateReportTable, so they are valid only after the table has
        /// been started.
        /// </summary>
        private int GetPreCellAreaLogicalColumnCount()
        {
            return this.groupByColumnCount;

        }

        private int GetTotalLogicalColumnCount()
        {

            return this.totalLogicalColumnCount;

        }

        private int GetGridLogicalColumnCount()
        {

            // Example: 7 total logical columns with 2 group-by indentation columns give 5 grid
            // columns.
            return this.totalLogicalColumnCount - this.groupByColumnCount;
        }

        #endregion //Logical Column Counts

        #region NotifyPropChange support

        /// <summary>
        /// Forwards only notifications from this component's own table settings.
        /// </summary>
        private void OnSubObjectPropChanged(Infragistics.Shared.PropChangeInfo propChange)
        {
            if (this.wordTableSettings != null && propChange.Source == this.wordTableSettings)
            {
                base.NotifyPropChange(PropertyIds.WordTableSettings, propChange);
            }
        }

        #endregion //NotifyPropChange support

        #region Design

        /// <summary>
        /// Displays the About dialog box.
        /// </summary>
        [Editor(typeof(AboutDialogEditor), typeof(System.Drawing.Design.UITypeEditor))]
        [DesignOnly(true)]
        [LocalizedCategory("LC_Design")]
        [LocalizedDescription("LD_MenuItemInfo_P_About")]
        [EditorBrowsable(EditorBrowsableState.Never)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [MergableProperty(false), ParenthesizePropertyName(true)]
        public object About { get { return null; } }

        #endregion Design

        #region IUltraLicensedComponent Members

        UltraLicense IUltraLicensedComponent.License
        {
            get { return this.license; }
        }

        #endregion
    }

        #endregion //Methods

}
