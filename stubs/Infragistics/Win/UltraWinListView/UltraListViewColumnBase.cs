// Stand-in for the vendor control library (not its code): the base of the list view's columns (the main column and the sub-item columns).
using System;
using System.Collections;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinListView
{
	public abstract class UltraListViewColumnBase
	{
		private ColumnSettingsResolved settingsResolved;
		private Appearance headerAppearance;
		private string text = string.Empty;
		private string nullText = string.Empty;

		internal UltraListViewColumnBase(UltraListView control, string key)
		{
			this.Control = control;
			this.Key = key;
		}

		public UltraListView Control { get; internal set; }
		public string Key { get; set; }

		public string Text
		{
			get { return this.text; }
			set { this.text = value ?? string.Empty; }
		}

		public string NullText
		{
			get { return this.nullText; }
			set { this.nullText = value ?? string.Empty; }
		}

		/// <summary>The header's text: Text, else the key.</summary>
		public string TextResolved
		{
			get { return this.text.Length > 0 ? this.text : this.Key; }
		}

		/// <summary>Compares two items for sorting by this column (null: by value).</summary>
		public IComparer SortComparer { get; set; }

		/// <summary>Sizes the column (the stand-in: to its header and item texts, whatever the mode).</summary>
		public void PerformAutoResize(ColumnAutoSizeMode autoSizeMode)
		{
			this.PerformAutoResize();
		}

		/// <summary>0 or less means the default width.</summary>
		public int Width { get; set; }

		/// <summary>Sizes the column to its header text and the texts of the list view's items (the main column's item values, after the image the list view draws before each).</summary>
		public void PerformAutoResize()
		{
			System.Drawing.Font font = this.Control != null ? this.Control.Font : System.Drawing.SystemFonts.DefaultFont;
			int width = System.Windows.Forms.TextRenderer.MeasureText(this.Text ?? string.Empty, font).Width;
			if (this.Control != null && this is UltraListViewMainColumn)
				foreach (UltraListViewItem item in this.Control.Items)
					width = System.Math.Max(width, System.Windows.Forms.TextRenderer.MeasureText(System.Convert.ToString(item.Value), font).Width);
			this.Width = width + 8 + (this is UltraListViewMainColumn ? 21 : 0);
		}
		public DefaultableBoolean AllowMoving { get; set; }
		public DefaultableBoolean AllowSizing { get; set; }
		public DefaultableBoolean AllowSorting { get; set; }
		public DefaultableBoolean ShowSortIndicators { get; set; }
		public ColumnAutoSizeMode AutoSizeMode { get; set; }
		private Sorting sorting;

		/// <summary>How the list view's items are sorted by this column; setting it makes this the column the items are sorted by.</summary>
		public Sorting Sorting
		{
			get { return this.sorting; }
			set
			{
				this.sorting = value;
				if (this.Control != null)
					this.Control.OnColumnSortingChanged(this);
			}
		}
		public int VisiblePositionInDetailsView { get; set; }
		public EmbeddableEditorBase Editor { get; set; }
		public object EditorComponent { get; set; }
		public Type DataType { get; set; } = typeof(string);
		public string Format { get; set; }
		public IFormatProvider FormatProvider { get; set; }
		public IValueList ValueList { get; set; }

		public Appearance HeaderAppearance
		{
			get { return this.headerAppearance ?? (this.headerAppearance = new Appearance()); }
			set { this.headerAppearance = value; }
		}

		public bool HasHeaderAppearance
		{
			get { return this.headerAppearance != null; }
		}

		internal ColumnSettingsResolved SettingsResolved
		{
			get { return this.settingsResolved ?? (this.settingsResolved = new ColumnSettingsResolved(this)); }
		}

		public override string ToString()
		{
			return this.Key;
		}
	}
}
