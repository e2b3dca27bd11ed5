// Stand-in for the vendor control library (not its code): what the grid knows of its layout for exporting: the logical columns and rows of each band, their sizes, and helpers for editor content.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>A plain stand-in: each band is laid out as one logical row with one item for each visible column (by VisiblePosition), as wide as the column; rows and headers are one logical row high.</summary>
	internal class GridExportCache : IDisposable
	{
		internal enum CacheType
		{
			Document,
		}

		internal enum PlaceholderType
		{
			Values,
			ColumnHeaders,
			Summary,
			Summaries,
		}

		internal enum DocumentHeaderInfoType
		{
			Cell,
			Header,
			Blank,
			Summary,
		}

		/// <summary>An item of a band's export layout: where it sits (logical column and row) and what it shows.</summary>
		internal class DocumentHeaderInfo
		{
			public int OriginX;
			public int OriginY;
			public int SpanX = 1;
			public int SpanY = 1;
			public UltraGridColumn Column;
			public HeaderBase Header;
			public DocumentHeaderInfoType DocumentHeaderInfoType;
			/// <summary>The row-layout item the column is laid out by (null: no row layout here).</summary>
			public object LayoutItem;
		}

		/// <summary>A band's export layout: column boundaries in pixels (N+1 for N columns) and its items.</summary>
		internal class DocumentBandInfo : IEnumerable<DocumentHeaderInfo>
		{
			private readonly List<DocumentHeaderInfo> items = new List<DocumentHeaderInfo>();

			internal DocumentBandInfo(UltraGridBand band, PlaceholderType placeholderType)
			{
				this.Band = band;
				List<UltraGridColumn> columns = new List<UltraGridColumn>();
				foreach (UltraGridColumn column in band.Columns)
					if (!column.Hidden)
						columns.Add(column);
				List<UltraGridColumn> ordered = new List<UltraGridColumn>(columns);
				ordered.Sort((a, b) => a.Header.VisiblePosition != b.Header.VisiblePosition ? a.Header.VisiblePosition.CompareTo(b.Header.VisiblePosition) : columns.IndexOf(a).CompareTo(columns.IndexOf(b)));
				this.ColDims = new int[ordered.Count + 1];
				for (int i = 0; i < ordered.Count; i++)
				{
					this.ColDims[i + 1] = this.ColDims[i] + ordered[i].Width;
					DocumentHeaderInfo item = new DocumentHeaderInfo();
					item.OriginX = i;
					item.Column = ordered[i];
					item.Header = ordered[i].Header;
					item.DocumentHeaderInfoType = placeholderType == PlaceholderType.ColumnHeaders ? DocumentHeaderInfoType.Header
						: placeholderType == PlaceholderType.Values ? DocumentHeaderInfoType.Cell : DocumentHeaderInfoType.Summary;
					this.items.Add(item);
				}
			}

			public UltraGridBand Band { get; private set; }
			public int[] ColDims { get; private set; }
			public int GroupByColumnCount { get { return 0; } }
			public int GroupByConnectorsExtent { get { return 0; } }

			public int BandWidth
			{
				get { return this.ColDims[this.ColDims.Length - 1]; }
			}

			public bool HasGroups
			{
				get { return this.Band.Groups.Count > 0; }
			}

			public IEnumerable<UltraGridGroup> GroupList
			{
				get { return this.Band.Groups; }
			}

			/// <summary>A plain stand-in: groups here hold no columns of their own, so each spans one logical column.</summary>
			public int GetGroupSpanX(UltraGridGroup group)
			{
				return 1;
			}

			public int GetColumnWidth(DocumentHeaderInfo item)
			{
				return this.ColDims[item.OriginX + item.SpanX] - this.ColDims[item.OriginX];
			}

			public IEnumerable<DocumentHeaderInfo> GetItemsInLogicalRow(int rowIndex)
			{
				foreach (DocumentHeaderInfo item in this.items)
					if (item.OriginY <= rowIndex && rowIndex < item.OriginY + item.SpanY)
						yield return item;
			}

			public IEnumerator<DocumentHeaderInfo> GetEnumerator()
			{
				return this.items.GetEnumerator();
			}

			IEnumerator IEnumerable.GetEnumerator()
			{
				return this.GetEnumerator();
			}
		}

		private readonly Dictionary<UltraGridBand, Dictionary<PlaceholderType, DocumentBandInfo>> bandInfos = new Dictionary<UltraGridBand, Dictionary<PlaceholderType, DocumentBandInfo>>();
		private readonly HashSet<RowsCollection> islandsWithHeader = new HashSet<RowsCollection>();

		internal GridExportCache(CacheType cacheType)
		{
		}

		/// <summary>The layout the cache was built for.</summary>
		public UltraGridLayout Layout { get; private set; }

		public void BuildReportInfoCache(UltraGridLayout layout)
		{
			this.Layout = layout;
			this.bandInfos.Clear();
			this.islandsWithHeader.Clear();
		}

		public void ClearGridBagLayoutManagerCache()
		{
			this.bandInfos.Clear();
		}

		public DocumentBandInfo GetDocumentBandInfo(UltraGridBand band, PlaceholderType placeholderType)
		{
			Dictionary<PlaceholderType, DocumentBandInfo> infos;
			if (!this.bandInfos.TryGetValue(band, out infos))
				this.bandInfos[band] = infos = new Dictionary<PlaceholderType, DocumentBandInfo>();
			DocumentBandInfo info;
			if (!infos.TryGetValue(placeholderType, out info))
				infos[placeholderType] = info = new DocumentBandInfo(band, placeholderType);
			return info;
		}

		public DocumentBandInfo GetDocumentBandInfo(UltraGridSummaryRow summaryRow)
		{
			return this.GetDocumentBandInfo(summaryRow.Band, PlaceholderType.Summaries);
		}

		/// <summary>Row boundaries in pixels: one logical row as high as the row.</summary>
		public int[] GetRowDimsForRow(UltraGridRow row)
		{
			return new int[] { 0, row.Height };
		}

		/// <summary>Header boundaries in pixels: one logical row as high as the highest visible column header.</summary>
		public int[] GetRowDimsForHeader(UltraGridBand band)
		{
			int height = 0;
			foreach (UltraGridColumn column in band.Columns)
				if (!column.Hidden)
					height = Math.Max(height, column.Header.Height);
			return new int[] { 0, height };
		}

		public bool HasVisibleGroupsOrColumnHeadersOnTop(UltraGridBand band)
		{
			if (band.GroupHeadersVisible && band.Groups.Count > 0)
				return true;
			if (!band.ColHeadersVisible)
				return false;
			foreach (UltraGridColumn column in band.Columns)
				if (!column.Hidden)
					return true;
			return false;
		}

		/// <summary>Whether the island's header was asked for before; the first call marks it as having one.</summary>
		public bool DoesIslandHaveHeader(RowsCollection rows)
		{
			return !this.islandsWithHeader.Add(rows);
		}

		/// <summary>The cell's value as an image: an Image, or image file bytes.</summary>
		public static Image GetImageRendererImage(UltraGridRow row, UltraGridColumn column, object value)
		{
			return GetImage(value);
		}

		public static Image GetImageRendererImage(HeaderBase header, object value)
		{
			return GetImage(value);
		}

		private static Image GetImage(object value)
		{
			if (value is Image)
				return (Image)value;
			byte[] bytes = value as byte[];
			if (bytes != null && bytes.Length > 0)
			{
				try
				{
					return Image.FromStream(new MemoryStream(bytes));
				}
				catch (ArgumentException)
				{
				}
			}
			return null;
		}

		/// <summary>The editor's rendering control drawn at the size, showing the value as its text.</summary>
		public static Image GetControlContainerEditorImage(Size size, UltraGridRow row, UltraGridColumn column, object value)
		{
			return DrawControl(row.GetEditorResolved(column) as ControlContainerEditor, size, value);
		}

		public static Image GetControlContainerEditorImage(Size size, HeaderBase header, object value)
		{
			return DrawControl(header.EditorResolved as ControlContainerEditor, size, value);
		}

		private static Image DrawControl(ControlContainerEditor editor, Size size, object value)
		{
			if (editor == null || editor.RenderingControl == null || size.Width <= 0 || size.Height <= 0)
				return null;
			Control control = editor.RenderingControl;
			control.Size = size;
			control.Text = value == null ? string.Empty : value.ToString();
			Bitmap bitmap = new Bitmap(size.Width, size.Height);
			control.DrawToBitmap(bitmap, new Rectangle(Point.Empty, size));
			return bitmap;
		}

		/// <summary>A plain stand-in: editors here read nothing from an owner, the row is the context.</summary>
		public static void GetOwnerInfo(UltraGridRow row, UltraGridColumn column, out EmbeddableEditorOwnerBase owner, out object ownerContext)
		{
			owner = null;
			ownerContext = row;
		}

		public static void GetOwnerInfo(HeaderBase header, out EmbeddableEditorOwnerBase owner, out object ownerContext)
		{
			owner = null;
			ownerContext = header;
		}

		public void Dispose()
		{
			this.bandInfos.Clear();
			this.islandsWithHeader.Clear();
		}
	}
}
