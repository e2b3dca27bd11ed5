// Stand-in for the vendor control library (not its code): a drop-down list grid that a grid column shows as its value list.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraDropDown : UltraDropDownBase, ISupportInitialize, IValueList
	{
		private readonly UltraGridLayout displayLayout = new UltraGridLayout();
		private System.Collections.IList list;
		private int selectedItemIndex = -1;

		public UltraDropDown()
		{
			this.displayLayout.grid = this;
			// The drop-down shows only as a cell's list: on its form it takes no place.
			this.Visible = false;
		}

		public UltraGridLayout DisplayLayout
		{
			get { return this.displayLayout; }
		}

		/// <summary>The field of the rows that is a cell's value.</summary>
		public string ValueMember { get; set; }

		/// <summary>The field of the rows that a cell shows (the value member when none is set).</summary>
		public string DisplayMember { get; set; }

		private object dataSource;

		/// <summary>Setting it binds the drop-down to the source (with the data member kept).</summary>
		public object DataSource
		{
			get { return this.dataSource; }
			set { this.SetDataBinding(value, this.DataMember); }
		}

		/// <summary>Setting it binds the drop-down to that member of the data source.</summary>
		public string DataMember
		{
			get { return this.dataMember; }
			set { this.SetDataBinding(this.dataSource, value); }
		}
		private string dataMember;

		/// <summary>The drop-down's rows are the list's rows.</summary>
		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.dataSource = dataSource;
			this.dataMember = dataMember;
			// Between BeginInit and EndInit a source that can't give the member yet (its own source is set later) is bound at EndInit.
			this.bindAtEndInit = false;
			if (this.list is IBindingList)
				((IBindingList)this.list).ListChanged -= this.OnListChanged;
			try
			{
				this.list = System.Windows.Forms.ListBindingHelper.GetList(dataSource, dataMember ?? string.Empty) as System.Collections.IList;
			}
			catch (ArgumentException)
			{
				if (!this.initializing)
					throw;
				this.bindAtEndInit = true;
				return;
			}
			if (this.list is IBindingList)
				((IBindingList)this.list).ListChanged += this.OnListChanged;
			// Band 0 gets a column for each field of the rows.
			if (this.list != null)
			{
				UltraGridBand band = this.displayLayout.Bands[0];
				// A column kept from an earlier binding reads the field of the new list; one bound to a field the new list lacks goes.
				PropertyDescriptorCollection properties = System.Windows.Forms.ListBindingHelper.GetListItemProperties(this.list);
				band.Columns.RemoveAll(column => column.Property != null && !column.IsDesignerColumn && properties.Find(column.Key, false) == null);
				foreach (PropertyDescriptor property in properties)
					if (band.Columns.Exists(property.Name))
						band.Columns[property.Name].Property = property;
					else
						band.Columns.Add(new UltraGridColumn(band, property.Name, property));
				// The layout is initialized (unbound columns may be added), then each row (their values may be set).
				if (this.InitializeLayout != null)
					this.InitializeLayout(this, new InitializeLayoutEventArgs(this.displayLayout));
				this.FillRows();
			}
		}

		private System.Collections.Generic.List<UltraGridRow> rows;

		/// <summary>A row for each item of the list.</summary>
		private void FillRows()
		{
			this.rows = new System.Collections.Generic.List<UltraGridRow>();
			foreach (object item in this.list)
				this.rows.Add(this.NewRow(item));
		}

		/// <summary>A row of band 0 for the list's item, initialized (InitializeRow).</summary>
		private UltraGridRow NewRow(object item)
		{
			UltraGridRow row = new UltraGridRow(null, item) { OwnBand = this.displayLayout.Bands[0] };
			if (this.InitializeRow != null)
				this.InitializeRow(this, new InitializeRowEventArgs(row, false));
			return row;
		}

		/// <summary>The rows follow the list: an added item gets its row, any other change lists the rows anew.</summary>
		private void OnListChanged(object sender, ListChangedEventArgs e)
		{
			if (e.ListChangedType == ListChangedType.ItemAdded && this.rows != null && this.rows.Count == this.list.Count - 1)
				this.rows.Insert(e.NewIndex, this.NewRow(this.list[e.NewIndex]));
			else if (this.rows != null)
				this.FillRows();
		}

		private object Field(int index, string member)
		{
			object row = this.list[index];
			System.ComponentModel.PropertyDescriptor property = string.IsNullOrEmpty(member) ? null : System.Windows.Forms.ListBindingHelper.GetListItemProperties(this.list).Find(member, true);
			// An unbound column's value is the one its row's cell holds.
			if (property == null && !string.IsNullOrEmpty(member) && this.rows != null && index < this.rows.Count && this.displayLayout.Bands[0].Columns.Exists(member))
				return this.rows[index].Cells[member].Value;
			return property == null ? row : property.GetValue(row);
		}

		public int ItemCount
		{
			get { return this.list == null ? 0 : this.list.Count; }
		}

		public string GetText(int index)
		{
			object text = this.Field(index, string.IsNullOrEmpty(this.DisplayMember) ? this.ValueMember : this.DisplayMember);
			return text == null ? null : text.ToString();
		}

		/// <summary>The value member of the row whose display text is the text.</summary>
		public object GetValue(string text, ref int index)
		{
			for (int i = 0; i < this.ItemCount; i++)
				if (this.GetText(i) == text)
				{
					index = i;
					return this.Field(i, this.ValueMember);
				}
			index = -1;
			return null;
		}

		/// <summary>The display text of the row whose value member holds the value.</summary>
		public string GetText(object dataValue, ref int index)
		{
			for (int i = 0; i < this.ItemCount; i++)
				if (object.Equals(this.Field(i, this.ValueMember), dataValue))
				{
					index = i;
					return this.GetText(i);
				}
			index = -1;
			return null;
		}

		/// <summary>The rows a cell's list picks from: each row's value member is the value, its display text the text (its columns show in the list's grid).</summary>
		internal System.Collections.Generic.List<ValueListItem> GetRowItems()
		{
			System.Collections.Generic.List<ValueListItem> items = new System.Collections.Generic.List<ValueListItem>();
			for (int i = 0; i < this.ItemCount; i++)
				items.Add(new ValueListItem(this.Field(i, this.ValueMember), this.GetText(i)));
			return items;
		}

		/// <summary>
		/// A grid of the rows as a cell's list shows them: bound to the drop-down's list, with its layout (the override's settings, such as
		/// header clicks that sort, row filtering and column sizing; AutoFitStyle; band 0's columns: hidden, width, caption, position, format, and its sort,
		/// which a header click in the list changes), an unbound column holding the drop-down rows' values.
		/// </summary>
		private UltraGrid NewShownList()
		{
			UltraGrid grid = new UltraGrid();
			System.Collections.Generic.List<UltraGridColumn> columns = new System.Collections.Generic.List<UltraGridColumn>(this.displayLayout.Bands[0].Columns);
			grid.InitializeLayout += (sender, e) =>
			{
				e.Layout.Load(this.displayLayout, PropertyCategories.All);
				e.Layout.AutoFitStyle = this.displayLayout.AutoFitStyle;
				UltraGridBand band = e.Layout.Bands[0];
				foreach (UltraGridColumn column in columns)
				{
					UltraGridColumn shown = band.Columns.Exists(column.Key) ? band.Columns[column.Key] : band.Columns.Add(column.Key);
					shown.DataType = column.DataType;
					shown.Hidden = column.Hidden;
					if (column.WidthSet)
						shown.Width = column.Width;
					shown.Header.Caption = column.Header.Caption;
					shown.Header.VisiblePosition = column.Header.VisiblePosition;
					shown.Format = column.Format;
				}
				// The list shows the drop-down's own sort (a header click in an earlier list made it).
				foreach (UltraGridColumn sorted in this.displayLayout.Bands[0].SortedColumns)
					band.SortedColumns.Add(sorted.Key, sorted.SortIndicator == SortIndicator.Descending);
			};
			grid.AfterSortChange += (sender, e) =>
			{
				SortedColumnsCollection own = this.displayLayout.Bands[0].SortedColumns;
				own.Clear();
				foreach (UltraGridColumn sorted in grid.DisplayLayout.Bands[0].SortedColumns)
					own.Add(sorted.Key, sorted.SortIndicator == SortIndicator.Descending);
			};
			grid.InitializeRow += (sender, e) =>
			{
				foreach (UltraGridColumn column in columns)
					if (column.Property == null && e.Row.Band.Index == 0 && this.rows != null && e.Row.ListIndex >= 0 && e.Row.ListIndex < this.rows.Count)
						e.Row.Cells[column.Key].Value = this.rows[e.Row.ListIndex].Cells[column].Value;
			};
			grid.DataSource = this.list;
			return grid;
		}

		/// <summary>
		/// The edit control of a grid cell whose value list is a drop-down: it takes the keys and typing of a combo box, and its arrow (a click
		/// on a drop-down list, Alt+Down, F4) drops down the grid of the rows under it, as the combo's list drops down; a click on a row picks it,
		/// Up and Down select the shown row above or below, Enter and Escape close it, and so does a press elsewhere on the form.
		/// </summary>
		internal sealed class CellList : System.Windows.Forms.ComboBox, System.Windows.Forms.IMessageFilter
		{
			private readonly UltraDropDown owner;
			private UltraGrid list;

			internal CellList(UltraDropDown owner)
			{
				this.owner = owner;
			}

			/// <summary>Whether the list shows (the focus may be in it, the edit going on).</summary>
			internal bool ListShown
			{
				get { return this.list != null && this.list.Parent != null && this.list.Visible; }
			}

			internal void ShowList()
			{
				if (this.ListShown || this.Items.Count == 0 || this.FindForm() == null)
					return;
				if (this.list == null)
				{
					this.list = this.owner.NewShownList();
					UltraCombo.SetUpList(this.list, this, row =>
					{
						this.SelectedIndex = row.ListIndex;
						this.OnSelectionChangeCommitted(EventArgs.Empty);
						this.Focus();
						this.CloseList();
					});
					this.list.LostFocus += (sender, e) => this.BeginInvoke((Action)this.LeaveUnlessFocused);
				}
				int width = System.Linq.Enumerable.Sum(System.Linq.Enumerable.Where(this.list.DisplayLayout.Bands[0].Columns, c => !c.Hidden), c => c.Width) + 2 * System.Windows.Forms.SystemInformation.VerticalScrollBarWidth;
				UltraCombo.PlaceList(this.list, this, this.MaxDropDownItems, width, this.RowAt(this.SelectedIndex));
				System.Windows.Forms.Application.AddMessageFilter(this);
				this.OnDropDown(EventArgs.Empty);
			}

			private void CloseList()
			{
				if (!this.ListShown)
					return;
				this.list.Visible = false;
				System.Windows.Forms.Application.RemoveMessageFilter(this);
				this.OnDropDownClosed(EventArgs.Empty);
				if (this.IsHandleCreated)
					this.BeginInvoke((Action)this.LeaveUnlessFocused);
			}

			/// <summary>The list's row of the item (null for none).</summary>
			private UltraGridRow RowAt(int index)
			{
				return System.Linq.Enumerable.FirstOrDefault(this.list.Rows, r => r.ListIndex == index && index >= 0);
			}

			/// <summary>While the list is open the focus may go into it (a header, the filter row, the filter list it drops down) and the edit goes on; once it has gone elsewhere, the list closes and the edit control is left.</summary>
			private void LeaveUnlessFocused()
			{
				System.Windows.Forms.Control active = this.IsDisposed || this.FindForm() == null ? null : this.FindForm().ActiveControl;
				if (this.IsDisposed || this.ContainsFocus || (this.ListShown && (active == this.list || this.list.Contains(active))))
					return;
				this.CloseList();
				this.OnLeave(EventArgs.Empty);
			}

			protected override bool IsInputKey(System.Windows.Forms.Keys keyData)
			{
				System.Windows.Forms.Keys key = keyData & System.Windows.Forms.Keys.KeyCode;
				return (this.ListShown && (key == System.Windows.Forms.Keys.Up || key == System.Windows.Forms.Keys.Down || key == System.Windows.Forms.Keys.Enter || key == System.Windows.Forms.Keys.Escape)) || base.IsInputKey(keyData);
			}

			protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
			{
				if (e.KeyCode == System.Windows.Forms.Keys.F4 || (e.Alt && (e.KeyCode == System.Windows.Forms.Keys.Down || e.KeyCode == System.Windows.Forms.Keys.Up)))
				{
					if (this.ListShown)
						this.CloseList();
					else
						this.ShowList();
				}
				else if (this.ListShown && (e.KeyCode == System.Windows.Forms.Keys.Up || e.KeyCode == System.Windows.Forms.Keys.Down))
				{
					UltraGridRow row = UltraCombo.StepRow(this.list.Rows, this.RowAt(this.SelectedIndex), e.KeyCode == System.Windows.Forms.Keys.Down);
					if (row != null)
					{
						this.SelectedIndex = row.ListIndex;
						this.list.ActiveRow = row;
					}
				}
				else if (this.ListShown && (e.KeyCode == System.Windows.Forms.Keys.Enter || e.KeyCode == System.Windows.Forms.Keys.Escape))
					this.CloseList();
				else
				{
					base.OnKeyDown(e);
					return;
				}
				e.Handled = true;
				e.SuppressKeyPress = true;
			}

			/// <summary>A click on the arrow (anywhere on a drop-down list) drops the list down or closes it.</summary>
			protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
			{
				if (e.Button != System.Windows.Forms.MouseButtons.Left || (this.DropDownStyle != System.Windows.Forms.ComboBoxStyle.DropDownList && e.X < this.Width - System.Windows.Forms.SystemInformation.VerticalScrollBarWidth))
				{
					base.OnMouseDown(e);
					return;
				}
				if (this.ListShown)
					this.CloseList();
				else
					this.ShowList();
			}

			/// <summary>While the list is open the wheel scrolls its rows (not the grid behind, whose scroll would end the edit and close the list).</summary>
			protected override void WndProc(ref System.Windows.Forms.Message m)
			{
				if (!UltraCombo.WheelsList(m, this.list, this.ListShown))
					base.WndProc(ref m);
			}

			bool System.Windows.Forms.IMessageFilter.PreFilterMessage(ref System.Windows.Forms.Message m)
			{
				if (this.ListShown && UltraCombo.PressedElsewhere(ref m, this, this.list))
					this.CloseList();
				return false;
			}

			protected override void Dispose(bool disposing)
			{
				if (disposing && this.list != null)
				{
					System.Windows.Forms.Application.RemoveMessageFilter(this);
					if (this.list.Parent != null)
						this.list.Parent.Controls.Remove(this.list);
					this.list.Dispose();
					this.list = null;
				}
				base.Dispose(disposing);
			}
		}

		/// <summary>A row picked from a cell's list is selected (RowSelected, once for each newly selected row).</summary>
		internal void SelectRow(int index)
		{
			if (index == this.selectedItemIndex)
				return;
			this.selectedItemIndex = index;
			if (this.RowSelected != null && this.rows != null && index >= 0 && index < this.rows.Count)
				this.RowSelected(this, new RowSelectedEventArgs { Row = this.rows[index] });
		}

		/// <summary>Whether the list of a grid cell whose value list this is shows dropped down.</summary>
		public bool IsDroppedDown { get; private set; }

		/// <summary>
		/// Follows the list a grid cell shows the rows in while the cell is edited: dropped down between its DropDown and DropDownClosed (or its end);
		/// the row it shows selected (the cell's, or picked by the mouse, the keyboard or typing its display text) is the selected row.
		/// </summary>
		internal void WatchList(System.Windows.Forms.ComboBox list)
		{
			list.DropDown += (sender, e) =>
			{
				this.IsDroppedDown = true;
				this.SelectRow(list.SelectedIndex);
			};
			list.SelectedIndexChanged += (sender, e) => this.SelectRow(list.SelectedIndex);
			list.TextChanged += (sender, e) =>
			{
				int index = -1;
				this.GetValue(list.Text, ref index);
				if (index >= 0)
					this.SelectRow(index);
			};
			list.DropDownClosed += (sender, e) => this.IsDroppedDown = false;
			list.Disposed += (sender, e) => this.IsDroppedDown = false;
		}

		void IValueList.Activate(IValueListOwner owner)
		{
		}

		void IValueList.DeActivate(IValueListOwner owner)
		{
		}

		bool IValueList.DropDown(System.Drawing.Rectangle rect, int selectedItemIndex, string text)
		{
			this.selectedItemIndex = selectedItemIndex;
			return false;
		}

		void IValueList.CloseUp()
		{
		}

		int IValueList.SelectedItemIndex
		{
			get { return this.selectedItemIndex; }
		}
		public event InitializeLayoutEventHandler InitializeLayout;
		public event InitializeRowEventHandler InitializeRow;
		public event EventHandler<RowSelectedEventArgs> RowSelected;

		private bool initializing;
		private bool bindAtEndInit;

		public void BeginInit()
		{
			this.initializing = true;
		}

		public void EndInit()
		{
			this.initializing = false;
			if (!this.bindAtEndInit)
				return;
			// A source still initializing itself (a BindingSource whose EndInit comes later) is bound once it is initialized.
			ISupportInitializeNotification source = this.dataSource as ISupportInitializeNotification;
			if (source != null && !source.IsInitialized)
				source.Initialized += (sender, e) => this.SetDataBinding(this.dataSource, this.dataMember);
			else
				this.SetDataBinding(this.dataSource, this.dataMember);
		}
	}
}
