// Stand-in for the vendor control library (not its code): a list of the columns of a grid to show or hide.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>
	/// A checked list of the columns of the current band of the source grid (the first band when none is set): checked shows
	/// the column, unchecked hides it. Columns excluded from the chooser are left out; a column's chooser caption is shown when
	/// it has one. Style HiddenColumnsOnly lists only the hidden columns (the default style lists them all). The list fills again when the source grid lays out
	/// its bound columns or a column's chooser caption or exclusion changes, and a check redraws the grid at once.
	/// </summary>
	public class UltraGridColumnChooser : System.Windows.Forms.UserControl, ISupportInitialize
	{
		private readonly CheckedListBox list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
		private readonly List<UltraGridColumn> columns = new List<UltraGridColumn>();
		private UltraGrid sourceGrid;
		private UltraGridBand currentBand;
		private ColumnChooserStyle style = ColumnChooserStyle.AllColumnsAndChildBandsWithCheckBoxes;
		private bool filling;

		public UltraGridColumnChooser()
		{
			this.Controls.Add(this.list);
			this.list.ItemCheck += (s, e) =>
			{
				if (this.filling || e.Index < 0 || e.Index >= this.columns.Count)
					return;
				this.columns[e.Index].Hidden = e.NewValue != CheckState.Checked;
				if (this.sourceGrid != null)
					this.sourceGrid.Invalidate();
				// A column shown again leaves the list of hidden columns.
				if (this.style == ColumnChooserStyle.HiddenColumnsOnly && this.IsHandleCreated)
					this.BeginInvoke((Action)this.Fill);
			};
		}

		public UltraGrid SourceGrid
		{
			get { return this.sourceGrid; }
			set
			{
				if (this.sourceGrid != null)
				{
					this.sourceGrid.InitializeLayout -= this.OnSourceInitializeLayout;
					this.sourceGrid.PropertyChanged -= this.OnSourcePropertyChanged;
				}
				this.sourceGrid = value;
				if (value != null)
				{
					value.InitializeLayout += this.OnSourceInitializeLayout;
					value.PropertyChanged += this.OnSourcePropertyChanged;
				}
				this.Fill();
			}
		}

		/// <summary>A column's chooser caption or exclusion changed: the list fills again.</summary>
		private void OnSourcePropertyChanged(object sender, Infragistics.Win.PropertyChangedEventArgs e)
		{
			if (e.ChangeInfo.FindPropId(PropertyIds.ColumnChooserCaption) != null || e.ChangeInfo.FindPropId(PropertyIds.ExcludeFromColumnChooser) != null)
				this.Fill();
		}

		/// <summary>The source grid's columns are bound: the list fills once the layout's other handlers have set them up.</summary>
		private void OnSourceInitializeLayout(object sender, InitializeLayoutEventArgs e)
		{
			if (this.IsHandleCreated)
				this.BeginInvoke((Action)this.Fill);
			else
				this.Fill();
		}

		public UltraGridBand CurrentBand
		{
			get { return this.currentBand ?? (this.sourceGrid == null || this.sourceGrid.DisplayLayout.Bands.Count == 0 ? null : this.sourceGrid.DisplayLayout.Bands[0]); }
			set { this.currentBand = value; this.Fill(); }
		}

		public ColumnChooserStyle Style
		{
			get { return this.style; }
			set { this.style = value; this.Fill(); }
		}

		public MultipleBandSupport MultipleBandSupport { get; set; }
		public bool SyncLookWithSourceGrid { get; set; } = true;
		public UltraGridLayout DisplayLayout { get; } = new UltraGridLayout();
		public string StyleLibraryName { get; set; }
		public string StyleSetName { get; set; }

		/// <summary>The columns listed, in order.</summary>
		internal IList<UltraGridColumn> ListedColumns
		{
			get { return this.columns; }
		}

		/// <summary>Lists the current band's columns again (the source grid's columns may have changed).</summary>
		public void RefreshColumns()
		{
			this.Fill();
		}

		private void Fill()
		{
			this.filling = true;
			try
			{
				this.list.Items.Clear();
				this.columns.Clear();
				UltraGridBand band = this.CurrentBand;
				if (band == null)
					return;
				foreach (UltraGridColumn column in band.Columns)
				{
					if (column.ExcludeFromColumnChooser == ExcludeFromColumnChooser.True || (this.style == ColumnChooserStyle.HiddenColumnsOnly && !column.Hidden))
						continue;
					this.columns.Add(column);
					this.list.Items.Add(string.IsNullOrEmpty(column.ColumnChooserCaption) ? column.Header.Caption : column.ColumnChooserCaption, !column.Hidden);
				}
			}
			finally
			{
				this.filling = false;
				// Mono draws the last item added before its check: the list draws again with all the checks.
				this.list.Invalidate();
			}
		}

		protected override void OnVisibleChanged(EventArgs e)
		{
			base.OnVisibleChanged(e);
			if (this.Visible)
				this.Fill();
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
