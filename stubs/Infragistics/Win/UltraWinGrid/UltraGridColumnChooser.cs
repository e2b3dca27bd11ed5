// Stand-in for the vendor control library (not its code): a list of the columns of a grid to show or hide.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	/// <summary>
	/// A checked list of the columns of the current band of the source grid (the first band when none is set): checked shows
	/// the column, unchecked hides it. Columns excluded from the chooser are left out; a column's chooser caption is shown when
	/// it has one. Styles HiddenColumnsOnly and HiddenColumnsAndChildBands list only the hidden columns (the others list them all); the two
	/// "AndChildBands" styles also list the band's child bands, whose check shows or hides the band. MultipleBandSupport ShowBandSelectionUI puts
	/// a list of the grid's bands over the columns, whose pick makes that band the current one; DisplayColumnsFromAllBands lists every band's columns.
	/// The list fills again when the source grid lays out its bound columns or a column's chooser caption, exclusion or hiding changes, and a check
	/// redraws the grid at once. An item dragged out of the list and dropped on the source grid is checked; a drag that ends elsewhere changes nothing.
	/// </summary>
	public class UltraGridColumnChooser : System.Windows.Forms.UserControl, ISupportInitialize
	{
		private readonly CheckedListBox list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
		private readonly ComboBox bandList = new ComboBox { Dock = DockStyle.Top, DropDownStyle = ComboBoxStyle.DropDownList, Visible = false };
		/// <summary>The columns and child bands listed, in order.</summary>
		private readonly List<object> items = new List<object>();
		private UltraGrid sourceGrid;
		private UltraGridBand currentBand;
		private ColumnChooserStyle style = ColumnChooserStyle.AllColumnsAndChildBandsWithCheckBoxes;
		private MultipleBandSupport multipleBandSupport;
		private bool filling;
		/// <summary>The item pressed in the list (-1 for none), where, and whether the press became a drag.</summary>
		private int pressIndex = -1;
		private Point pressPoint;
		private bool dragging;

		public UltraGridColumnChooser()
		{
			this.Controls.Add(this.list);
			this.Controls.Add(this.bandList);
			this.bandList.SelectedIndexChanged += (s, e) =>
			{
				if (!this.filling && this.bandList.SelectedIndex >= 0 && this.sourceGrid != null)
					this.CurrentBand = this.sourceGrid.DisplayLayout.Bands[this.bandList.SelectedIndex];
			};
			this.list.ItemCheck += (s, e) =>
			{
				if (this.filling || e.Index < 0 || e.Index >= this.items.Count)
					return;
				// Mono's list checks the item level with the release of a drag: a drag checks nothing there.
				if (this.dragging)
				{
					e.NewValue = e.CurrentValue;
					return;
				}
				UltraGridColumn column = this.items[e.Index] as UltraGridColumn;
				if (column != null)
					column.Hidden = e.NewValue != CheckState.Checked;
				else
					((UltraGridBand)this.items[e.Index]).Hidden = e.NewValue != CheckState.Checked;
				if (this.sourceGrid != null)
					this.sourceGrid.Invalidate();
			};
			this.list.MouseDown += (s, e) =>
			{
				this.pressIndex = e.Button == MouseButtons.Left ? this.list.IndexFromPoint(e.Location) : -1;
				this.pressPoint = e.Location;
				this.dragging = false;
			};
			this.list.MouseMove += (s, e) =>
			{
				Size drag = SystemInformation.DragSize;
				if (this.pressIndex >= 0 && e.Button == MouseButtons.Left && (Math.Abs(e.X - this.pressPoint.X) > drag.Width || Math.Abs(e.Y - this.pressPoint.Y) > drag.Height))
					this.dragging = true;
			};
			// Runs after the list's own release (which checked nothing while dragging).
			this.list.MouseUp += (s, e) =>
			{
				Point screen = this.list.PointToScreen(e.Location);
				int index = this.pressIndex;
				bool dropped = this.dragging && this.sourceGrid != null && this.sourceGrid.Visible && !this.RectangleToScreen(this.ClientRectangle).Contains(screen)
					&& this.sourceGrid.RectangleToScreen(this.sourceGrid.ClientRectangle).Contains(screen);
				this.pressIndex = -1;
				this.dragging = false;
				if (dropped)
					this.list.SetItemChecked(index, true);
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

		/// <summary>A column's chooser caption or exclusion changed: the list fills again. A column was hidden or shown (by this list,
		/// another chooser, a header drag or code): the list fills again once the check that may have done it is over.</summary>
		private void OnSourcePropertyChanged(object sender, Infragistics.Win.PropertyChangedEventArgs e)
		{
			if (e.ChangeInfo.FindPropId(PropertyIds.ColumnChooserCaption) != null || e.ChangeInfo.FindPropId(PropertyIds.ExcludeFromColumnChooser) != null)
				this.Fill();
			else if (e.ChangeInfo.FindPropId(PropertyIds.Hidden) != null && this.IsHandleCreated)
				this.BeginInvoke((Action)this.Fill);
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

		public MultipleBandSupport MultipleBandSupport
		{
			get { return this.multipleBandSupport; }
			set { this.multipleBandSupport = value; this.Fill(); }
		}

		private bool ListsHiddenColumnsOnly
		{
			get { return this.style == ColumnChooserStyle.HiddenColumnsOnly || this.style == ColumnChooserStyle.HiddenColumnsAndChildBands; }
		}

		public bool SyncLookWithSourceGrid { get; set; } = true;
		public UltraGridLayout DisplayLayout { get; } = new UltraGridLayout();
		public string StyleLibraryName { get; set; }
		public string StyleSetName { get; set; }

		/// <summary>The columns listed, in order.</summary>
		internal IList<UltraGridColumn> ListedColumns
		{
			get { return this.items.OfType<UltraGridColumn>().ToList(); }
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
				this.items.Clear();
				this.bandList.Items.Clear();
				this.bandList.Visible = this.multipleBandSupport == MultipleBandSupport.ShowBandSelectionUI;
				UltraGridBand band = this.CurrentBand;
				if (band == null)
					return;
				List<UltraGridBand> bands = this.sourceGrid == null ? new List<UltraGridBand> { band } : this.sourceGrid.DisplayLayout.Bands.Cast<UltraGridBand>().ToList();
				this.bandList.Items.AddRange(bands.Select(b => (object)(b.Key ?? string.Empty)).ToArray());
				this.bandList.SelectedIndex = bands.IndexOf(band);
				bool allBands = this.multipleBandSupport == MultipleBandSupport.DisplayColumnsFromAllBands && bands.Count > 1;
				bool childBands = this.style == ColumnChooserStyle.AllColumnsAndChildBandsWithCheckBoxes || this.style == ColumnChooserStyle.HiddenColumnsAndChildBands;
				foreach (UltraGridBand listed in allBands ? bands : new List<UltraGridBand> { band })
				{
					foreach (UltraGridColumn column in listed.Columns)
					{
						if (column.ExcludeFromColumnChooser == ExcludeFromColumnChooser.True || (this.ListsHiddenColumnsOnly && !column.Hidden))
							continue;
						string caption = string.IsNullOrEmpty(column.ColumnChooserCaption) ? column.Header.Caption : column.ColumnChooserCaption;
						this.items.Add(column);
						this.list.Items.Add(allBands ? listed.Key + " - " + caption : caption, !column.Hidden);
					}
					foreach (UltraGridBand child in childBands ? bands.Where(b => b.ParentBand == listed) : Enumerable.Empty<UltraGridBand>())
					{
						this.items.Add(child);
						this.list.Items.Add(child.Key, !child.Hidden);
					}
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
