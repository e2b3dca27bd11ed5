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
				this.rows = new System.Collections.Generic.List<UltraGridRow>();
				foreach (object item in this.list)
				{
					UltraGridRow row = new UltraGridRow(null, item) { OwnBand = band };
					this.rows.Add(row);
					if (this.InitializeRow != null)
						this.InitializeRow(this, new InitializeRowEventArgs(row, false));
				}
			}
		}

		private System.Collections.Generic.List<UltraGridRow> rows;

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

		/// <summary>The rows a cell's list shows: each row's value member is the value, the texts of its visible columns the line.</summary>
		internal System.Collections.Generic.List<ValueListItem> GetRowItems()
		{
			System.Collections.Generic.List<ValueListItem> items = new System.Collections.Generic.List<ValueListItem>();
			for (int i = 0; i < this.ItemCount; i++)
			{
				System.Collections.Generic.List<string> texts = new System.Collections.Generic.List<string>();
				if (this.rows != null && i < this.rows.Count)
					foreach (UltraGridColumn column in this.displayLayout.Bands[0].Columns)
						if (!column.Hidden)
							texts.Add(this.rows[i].Cells[column].Text);
				items.Add(new ValueListItem(this.Field(i, this.ValueMember), texts.Count > 0 ? string.Join("   ", texts) : this.GetText(i)));
			}
			return items;
		}

		/// <summary>A row picked from a cell's list is selected (RowSelected).</summary>
		internal void SelectRow(int index)
		{
			this.selectedItemIndex = index;
			if (this.RowSelected != null && this.rows != null && index >= 0 && index < this.rows.Count)
				this.RowSelected(this, new RowSelectedEventArgs { Row = this.rows[index] });
		}

		/// <summary>Whether the list of a grid cell whose value list this is shows dropped down.</summary>
		public bool IsDroppedDown { get; private set; }

		/// <summary>Follows the list a grid cell shows the rows in while the cell is edited: dropped down between its DropDown and DropDownClosed (or its end).</summary>
		internal void WatchList(System.Windows.Forms.ComboBox list)
		{
			list.DropDown += (sender, e) => this.IsDroppedDown = true;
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
