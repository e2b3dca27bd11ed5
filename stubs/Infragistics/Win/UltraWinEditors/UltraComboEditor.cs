// Stand-in for the vendor control library (not its code): a combo editor whose list holds value list items (a combo box).
using System;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>
	/// The items are value list items; picking one (by index, value, text or from the drop-down) selects it and
	/// raises ValueChanged and SelectionChanged. A data source fills the items with its elements.
	/// </summary>
	public class UltraComboEditor : ComboBox, ISupportInitialize
	{
		private readonly ValueListItemsCollection items = new ValueListItemsCollection();
		private int selectedIndex = -1;
		private object dataSource;
		private bool syncing;

		public event EventHandler ValueChanged;
		public event EventHandler SelectionChanged;

		/// <summary>Raised when a spin button of the editor is clicked.</summary>
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;

		private readonly EditorButtonsCollection buttonsLeft = new EditorButtonsCollection();

		/// <summary>The buttons shown left of the text.</summary>
		public EditorButtonsCollection ButtonsLeft
		{
			get { return this.buttonsLeft; }
		}

		public new ValueListItemsCollection Items
		{
			get { return this.items; }
		}

		private BindableValueList valueList;

		public EditorCheckedListSettings CheckedListSettings { get; } = new EditorCheckedListSettings();

		/// <summary>The list over the editor's items; a change of an item's check state raises its CheckStateChanged, then ValueChanged and SelectionChanged.</summary>
		public BindableValueList ValueList
		{
			get
			{
				if (this.valueList == null)
				{
					this.valueList = new BindableValueList(this.items);
					this.items.ItemCheckStateChanged = this.OnItemCheckStateChanged;
				}
				return this.valueList;
			}
			set
			{
				// A list given to the editor: its items become the editor's items.
				this.items.Clear();
				if (value != null)
					foreach (ValueListItem item in value.ValueListItems)
						this.items.Add(item);
			}
		}

		public bool ShowOverflowIndicator { get; set; }
		public bool LimitToList { get; set; }

		/// <summary>The checked items, in list order.</summary>
		public System.Collections.Generic.IList<ValueListItem> CheckedItems
		{
			get
			{
				System.Collections.Generic.List<ValueListItem> checkedItems = new System.Collections.Generic.List<ValueListItem>();
				foreach (ValueListItem item in this.items)
					if (item.CheckState == CheckState.Checked)
						checkedItems.Add(item);
				return checkedItems;
			}
		}

		private void OnItemCheckStateChanged(ValueListItem item)
		{
			this.valueList.OnCheckStateChanged(item);
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
			if (this.SelectionChanged != null)
				this.SelectionChanged(this, EventArgs.Empty);
		}

		public new DropDownStyle DropDownStyle { get; set; }

		/// <summary>Named appearances the items can refer to.</summary>
		public AppearancesCollection Appearances { get; } = new AppearancesCollection();

		public new Infragistics.Win.AutoCompleteMode AutoCompleteMode { get; set; }
		public Infragistics.Win.AutoSuggestFilterMode AutoSuggestFilterMode { get; set; }

		public ButtonDisplayStyle DropDownButtonDisplayStyle { get; set; }
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }

		/// <summary>The editor's main element (the stand-in has no element tree).</summary>
		public UIElement UIElement
		{
			get { return null; }
		}

		public bool Nullable { get; set; } = true;

		/// <summary>The index of the first item whose display text starts with the text (case-insensitive), or -1.</summary>
		public int DropDownListWidth { get; set; }
		public DropDownListAlignment DropDownListAlignment { get; set; }

		private readonly EditorWithCombo editor = new EditorWithCombo();

		/// <summary>The combo's editor (the stand-in's list is dropped down by the combo box itself).</summary>
		public EditorWithCombo Editor
		{
			get { return this.editor; }
		}

		public new int FindString(string s)
		{
			for (int i = 0; i < this.items.Count; i++)
				if (s != null && (this.items[i].DisplayText ?? string.Empty).StartsWith(s, StringComparison.CurrentCultureIgnoreCase))
					return i;
			return -1;
		}

		public new int SelectedIndex
		{
			get { return this.selectedIndex; }
			set { this.Select(value >= 0 && value < this.items.Count ? value : -1); }
		}

		public new ValueListItem SelectedItem
		{
			get { return this.selectedIndex >= 0 && this.selectedIndex < this.items.Count ? this.items[this.selectedIndex] : null; }
			set { this.Select(this.items.IndexOf(value)); }
		}

		/// <summary>The data value of the selected item (null when none is selected).</summary>
		public object Value
		{
			get { return this.SelectedItem == null ? null : this.SelectedItem.DataValue; }
			set
			{
				int index = -1;
				for (int i = 0; i < this.items.Count && index < 0; i++)
					if (object.Equals(this.items[i].DataValue, value))
						index = i;
				this.Select(index);
			}
		}

		/// <summary>Setting the text selects the item showing that text (with check boxes: checks it alone).</summary>
		public override string Text
		{
			get { return base.Text; }
			set
			{
				int index = -1;
				for (int i = 0; i < this.items.Count && index < 0; i++)
					if (string.Equals(this.items[i].DisplayText, value, StringComparison.CurrentCultureIgnoreCase))
						index = i;
				if (index >= 0 && this.CheckedListSettings.CheckBoxStyle == CheckStyle.CheckBox)
				{
					BindableValueList list = this.ValueList;
					for (int i = 0; i < this.items.Count; i++)
						this.items[i].CheckState = i == index ? CheckState.Checked : CheckState.Unchecked;
					base.Text = value;
				}
				else if (index >= 0)
					this.Select(index);
				else
					base.Text = value;
			}
		}

		/// <summary>The list's elements become the items (data value the element, or its ValueMember field; display text its text, or its DisplayMember field).</summary>
		public new object DataSource
		{
			get { return this.dataSource; }
			set
			{
				this.dataSource = value;
				this.items.Clear();
				if (value is IEnumerable)
					foreach (object element in (IEnumerable)value)
					{
						object text = Member(element, this.DisplayMember);
						this.items.Add(Member(element, this.ValueMember), text == null ? string.Empty : text.ToString());
					}
				this.Select(-1);
			}
		}

		/// <summary>The element's field of the name, or the element itself when no name is given.</summary>
		private static object Member(object element, string name)
		{
			if (element == null || string.IsNullOrEmpty(name))
				return element;
			PropertyDescriptor property = TypeDescriptor.GetProperties(element).Find(name, true);
			return property == null ? element : property.GetValue(element);
		}

		/// <summary>Selects no item.</summary>
		public void Clear()
		{
			this.Select(-1);
		}

		private void Select(int index)
		{
			if (index == this.selectedIndex)
				return;
			this.selectedIndex = index;
			base.Text = index < 0 ? string.Empty : this.items[index].DisplayText;
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
			if (this.SelectionChanged != null)
				this.SelectionChanged(this, EventArgs.Empty);
		}

		/// <summary>The drop-down shows the items' texts.</summary>
		protected override void OnDropDown(EventArgs e)
		{
			this.SyncList();
			base.OnDropDown(e);
		}

		private void SyncList()
		{
			this.syncing = true;
			base.Items.Clear();
			foreach (ValueListItem item in this.items)
				base.Items.Add(item.DisplayText ?? string.Empty);
			base.SelectedIndex = this.selectedIndex;
			this.syncing = false;
		}

		/// <summary>Mono's combo box opens its list only when the list has items, so the items' texts are put in before a click or key can open it.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			this.SyncList();
			base.OnMouseDown(e);
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			this.SyncList();
			base.OnKeyDown(e);
		}

		protected override void OnSelectionChangeCommitted(EventArgs e)
		{
			base.OnSelectionChangeCommitted(e);
			if (this.syncing)
				return;
			if (this.CheckedListSettings.CheckBoxStyle == CheckStyle.CheckBox && base.SelectedIndex >= 0)
			{
				// With check boxes, picking an item toggles its check box.
				ValueListItem item = this.items[base.SelectedIndex];
				BindableValueList list = this.ValueList;
				item.CheckState = item.CheckState == CheckState.Checked ? CheckState.Unchecked : CheckState.Checked;
			}
			else
				this.Select(base.SelectedIndex);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
