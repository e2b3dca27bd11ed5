// Stand-in for the vendor control library (not its code): the base of the grid's column, group and band headers.
namespace Infragistics.Win.UltraWinGrid
{
	public abstract class HeaderBase : Infragistics.Shared.ISelectableItem
	{
		/// <summary>The header's element in the grid's element tree (null while the header is not shown).</summary>
		public UIElement GetUIElement()
		{
			UltraGridBand band = this.Band;
			if (band == null || band.Layout == null || band.Layout.Grid == null)
				return null;
			return band.Layout.UIElement.GetDescendant(typeof(HeaderUIElement), this);
		}

		bool Infragistics.Shared.ISelectableItem.IsDraggable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelectable { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsSelected { get { return false; } }
		bool Infragistics.Shared.ISelectableItem.IsTabStop { get { return false; } }

		/// <summary>Nothing is kept per header about editing in the stand-in.</summary>
		internal void OnAfterHeaderExitEditMode()
		{
		}

		/// <summary>The header's text; a change draws the grid again.</summary>
		public string Caption { get { return this.caption; } set { this.caption = value; if (this.Band != null) this.Band.InvalidateGrid(); } }
		private string caption;

		/// <summary>The column of a column header (null for other headers).</summary>
		public UltraGridColumn Column
		{
			get
			{
				ColumnHeader columnHeader = this as ColumnHeader;
				return columnHeader == null ? null : columnHeader.Column;
			}
		}
		/// <summary>A change of the header's appearance redraws its grid.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.Appearance = new Appearance()); }
			set
			{
				this.appearance = value;
				if (value != null)
					value.Changed += (sender, e) => { if (this.Band != null) this.Band.InvalidateGrid(); };
			}
		}
		private Appearance appearance;
		public int Height { get; set; } = 20;
		public bool Enabled { get; set; } = true;
		public ColScrollRegion ExclusiveColScrollRegion { get; set; }

		/// <summary>The band the header belongs to.</summary>
		public virtual UltraGridBand Band
		{
			get { return null; }
		}

		/// <summary>A plain stand-in: headers show their caption as text, without an editor.</summary>
		public bool ShouldUseEditor
		{
			get { return false; }
		}

		public EmbeddableEditorBase EditorResolved
		{
			get { return null; }
		}

		/// <summary>A column or band header's own TextOrientation, else (column and group headers) the band's, then the layout's override's; else Horizontal.</summary>
		public TextOrientationInfo TextOrientationResolved
		{
			get
			{
				TextOrientationInfo own = this is ColumnHeader ? ((ColumnHeader)this).TextOrientation : this is BandHeader ? ((BandHeader)this).TextOrientation : null;
				System.Func<UltraGridOverride, TextOrientationInfo> pick = o => this is ColumnHeader ? o.ColumnHeaderTextOrientation : this is GroupHeader ? o.GroupHeaderTextOrientation : null;
				if (own == null && this.Band != null)
					own = pick(this.Band.Override) ?? (this.Band.Layout != null ? pick(this.Band.Layout.Override) : null);
				return own ?? TextOrientationInfo.Horizontal;
			}
		}

		/// <summary>Takes the header's appearance, then the band's and the layout's header appearance, then control-coloured defaults.</summary>
		public void ResolveAppearance(ref AppearanceData appData, AppearancePropFlags flags)
		{
			AppearanceData.Merge(ref appData, this.appearance, ref flags);
			if (this.Band != null)
			{
				AppearanceData.Merge(ref appData, this.Band.Override.HeaderAppearance, ref flags);
				if (this.Band.Layout != null)
					AppearanceData.Merge(ref appData, this.Band.Layout.Override.HeaderAppearance, ref flags);
			}
			AppearanceData.ResolveDefaults(ref appData, System.Drawing.SystemColors.Control, ref flags);
		}
	}
}
