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
	public class UltraComboEditor : ComboBox, ISupportInitialize, EditorButtonControlBase, IEditorButtonOwner, IProvidesEmbeddableEditor
	{
		/// <summary>The control's editor (a font name editor's, with its list of names), for a tree or grid that embeds it.</summary>
		EmbeddableEditorBase IProvidesEmbeddableEditor.Editor
		{
			get { return this.EditorOfButtons; }
		}

		public TextRenderingMode TextRenderingMode { get; set; }
		private readonly ValueListItemsCollection items = new ValueListItemsCollection();

		public UltraComboEditor()
		{
			this.OwnButtons();
			this.items.ValueListProvider = () => this.ValueList;
			this.autoSuggest = new AutoSuggestList(this, this.ItemTexts, () => this.AutoCompleteMode, () => this.AutoSuggestFilterMode, () => this.givenList, (text, typed) =>
			{
				this.Text = text;
				base.SelectionStart = typed;
				base.SelectionLength = text.Length - typed;
			});
		}

		private readonly AutoSuggestList autoSuggest;

		/// <summary>The list given to ValueList (its highlight appearance formats the suggestions).</summary>
		private ValueList givenList;

		private System.Collections.Generic.IList<string> ItemTexts()
		{
			System.Collections.Generic.List<string> texts = new System.Collections.Generic.List<string>();
			foreach (ValueListItem item in this.items)
				texts.Add(item.DisplayText ?? string.Empty);
			return texts;
		}

		/// <summary>Typed text is completed and suggested as AutoCompleteMode and AutoSuggestFilterMode say.</summary>
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			// A drop-down list takes no typed text: a character selects the next item that starts with it.
			if (!e.Handled && this.DropDownStyle == DropDownStyle.DropDownList)
			{
				e.Handled = true;
				for (int i = 1; i <= this.items.Count && !char.IsControl(e.KeyChar); i++)
				{
					int index = (this.selectedIndex + i) % this.items.Count;
					if ((this.items[index].DisplayText ?? string.Empty).StartsWith(e.KeyChar.ToString(), StringComparison.CurrentCultureIgnoreCase))
					{
						this.Select(index);
						break;
					}
				}
			}
			if (!e.Handled && this.autoSuggest.KeyPress(e.KeyChar, base.Text, base.SelectionStart, base.SelectionLength))
				e.Handled = true;
		}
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

		/// <summary>The buttons shown right of the text.</summary>
		public EditorButtonsCollection ButtonsRight { get; } = new EditorButtonsCollection();

		public bool AlwaysInEditMode { get; set; }

		public new ValueListItemsCollection Items
		{
			get { return this.items; }
		}

		private BindableValueList valueList;

		private CheckedListSettings checkedListSettings;

		/// <summary>The list's check box settings; a change of one raises PropertyChanged (CheckedListSettings, triggered by the setting).</summary>
		public CheckedListSettings CheckedListSettings
		{
			get
			{
				if (this.checkedListSettings == null)
				{
					this.checkedListSettings = new CheckedListSettings();
					this.checkedListSettings.Changed = id =>
					{
						this.ShowCheckedText();
						this.OnPropertyChanged(new Infragistics.Win.PropertyChangedEventArgs(new Infragistics.Shared.PropChangeInfo(this, PropertyID.CheckedListSettings, new Infragistics.Shared.PropChangeInfo(this.checkedListSettings, id))));
					};
				}
				return this.checkedListSettings;
			}
		}

		public event Infragistics.Win.PropertyChangedEventHandler PropertyChanged;

		protected virtual void OnPropertyChanged(Infragistics.Win.PropertyChangedEventArgs e)
		{
			if (this.PropertyChanged != null)
				this.PropertyChanged(this, e);
		}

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
				this.givenList = value == null ? null : value.Source;
				this.items.Clear();
				if (value != null)
					foreach (ValueListItem item in value.ValueListItems)
						this.items.Add(item);
			}
		}

		public bool ShowOverflowIndicator { get; set; }
		public bool LimitToList { get; set; }

		public delegate void ItemNotInListEventHandler(object sender, ValidationErrorEventArgs e);

		/// <summary>Raised as the editor validates, where the list limits the value and no item shows the text entered.</summary>
		public event ItemNotInListEventHandler ItemNotInList;

		/// <summary>Where the list limits the value, text that no item shows raises ItemNotInList (with the value of the selected item)
		/// before the Validating event; then, unless the handler clears RetainFocus (set by default), the validation is cancelled (the
		/// focus stays on the text), else the editor goes back to the item of that last valid value.</summary>
		protected override void OnValidating(CancelEventArgs e)
		{
			if (this.LimitToList && !string.IsNullOrEmpty(this.Text))
			{
				bool inList = false;
				foreach (ValueListItem item in this.items)
					inList |= string.Equals(item.DisplayText, this.Text, StringComparison.CurrentCultureIgnoreCase);
				if (!inList)
				{
					ValidationErrorEventArgs notInList = new ValidationErrorEventArgs { Control = this, InvalidText = this.Text, LastValidValue = this.lastItemValue, RetainFocus = true };
					if (this.ItemNotInList != null)
						this.ItemNotInList(this, notInList);
					if (notInList.RetainFocus)
					{
						e.Cancel = true;
						return;
					}
					int valid = -1;
					for (int i = 0; i < this.items.Count && valid < 0; i++)
						if (object.Equals(this.items[i].DataValue, notInList.LastValidValue))
							valid = i;
					this.Select(valid);
				}
			}
			base.OnValidating(e);
		}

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

		/// <summary>Whether the list shows a check box by each item.</summary>
		private bool ShowsCheckBoxes
		{
			get { return this.CheckedListSettings.CheckBoxStyle != CheckStyle.None; }
		}

		/// <summary>While the checks make the value, the text lists the checked items' texts, joined by the list separator
		/// (also where the items are checked from code with the check boxes hidden, as 335's Check All does).</summary>
		private void ShowCheckedText()
		{
			if (this.CheckedListSettings.EditorValueSource == EditorWithComboValueSource.CheckedItems)
			{
				System.Collections.Generic.List<string> texts = new System.Collections.Generic.List<string>();
				foreach (ValueListItem item in this.CheckedItems)
					texts.Add(item.DisplayText);
				this.syncing = true;
				base.Text = string.Join(this.CheckedListSettings.ListSeparatorResolved, texts);
				this.syncing = false;
			}
		}

		/// <summary>The list shown dropped down with check boxes (null while it is closed).</summary>
		private ContextMenuStrip checkList;

		private bool checkListClosedByClick;

		/// <summary>With check boxes the list drops down under the editor with a check box by each item; a click checks the item
		/// (TriStateCheck: then makes it indeterminate) or unchecks it, and the list stays open for the next one
		/// (unless the checks make the value, a click on an item's text where only the box checks selects the item).</summary>
		private void ShowCheckList()
		{
			if (this.checkList != null || this.items.Count == 0)
				return;
			BindableValueList list = this.ValueList;
			ContextMenuStrip menu = new ContextMenuStrip();
			CheckedListDropDown.AddCheckItems(menu, this, new System.Drawing.Point(0, this.Height), this.ItemTexts(), i => this.items[i].CheckState, i =>
			{
				ValueListItem item = this.items[i];
				item.CheckState = item.CheckState == CheckState.Unchecked ? CheckState.Checked
					: item.CheckState == CheckState.Checked && this.CheckedListSettings.CheckBoxStyle == CheckStyle.TriStateCheck ? CheckState.Indeterminate : CheckState.Unchecked;
			}, this.CheckedListSettings.CheckBoxAlignment, this.CheckedListSettings.ItemCheckArea,
				this.CheckedListSettings.EditorValueSource == EditorWithComboValueSource.CheckedItems ? null : (Action<int>)this.Select);
			menu.Closed += (sender, args) =>
			{
				if (args.CloseReason == ToolStripDropDownCloseReason.ItemClicked)
					return;
				this.checkList = null;
				// A click on the editor that closed the list leaves it closed.
				this.checkListClosedByClick = args.CloseReason == ToolStripDropDownCloseReason.AppClicked && this.RectangleToScreen(this.ClientRectangle).Contains(Control.MousePosition);
			};
			this.checkList = menu;
			menu.Show(this, new System.Drawing.Point(0, this.Height));
		}

		private void OnItemCheckStateChanged(ValueListItem item)
		{
			this.ShowCheckedText();
			this.valueList.OnCheckStateChanged(item);
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
			if (this.SelectionChanged != null)
				this.SelectionChanged(this, EventArgs.Empty);
		}

		public new DropDownStyle DropDownStyle { get; set; }

		/// <summary>Named appearances the items can refer to.</summary>
		public AppearancesCollection Appearances { get; } = new AppearancesCollection();

		private Appearance appearance;

		/// <summary>The editor's appearance, made on first use.</summary>
		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public DefaultableBoolean UseOsThemes { get; set; }
		public UIElementButtonStyle ButtonStyle { get; set; }
		public UIElementBorderStyle BorderStyle { get; set; }
		public DropDownResizeHandleStyle DropDownResizeHandleStyle { get; set; }

		private Appearance buttonAppearance;

		/// <summary>The drop-down button's appearance, made on first use.</summary>
		public Appearance ButtonAppearance
		{
			get { return this.buttonAppearance ?? (this.buttonAppearance = new Appearance()); }
			set { this.buttonAppearance = value; }
		}

		public new Infragistics.Win.AutoCompleteMode AutoCompleteMode { get; set; }

		/// <summary>The appearance of the list's items, made on first use.</summary>
		public Appearance ItemAppearance
		{
			get { return this.itemAppearance ?? (this.itemAppearance = new Appearance()); }
			set { this.itemAppearance = value; }
		}

		private Appearance itemAppearance;
		public Infragistics.Win.AutoSuggestFilterMode AutoSuggestFilterMode { get; set; }

		/// <summary>When the drop-down button shows: always, only while the mouse is over the editor (or it has the focus), or never.</summary>
		public ButtonDisplayStyle DropDownButtonDisplayStyle
		{
			get { return this.dropDownButtonDisplayStyle; }
			set
			{
				this.dropDownButtonDisplayStyle = value;
				DropDownButtonCover.Apply(this, value);
			}
		}

		private ButtonDisplayStyle dropDownButtonDisplayStyle;

		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;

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

		/// <summary>The data value of the selected item (typed text that no item shows is its own value; null when empty).</summary>
		public object Value
		{
			get { return this.SelectedItem != null ? this.SelectedItem.DataValue : base.Text.Length > 0 && !this.ShowsCheckBoxes ? base.Text : null; }
			set
			{
				int index = -1;
				for (int i = 0; i < this.items.Count && index < 0; i++)
					if (object.Equals(this.items[i].DataValue, value) || SameEnumNumber(this.items[i].DataValue, value))
						index = i;
				// A value no item holds shows as its text, as typed text does.
				if (index < 0 && value != null && !(value is DBNull) && !this.ShowsCheckBoxes)
					base.Text = value.ToString();
				else
					this.Select(index);
			}
		}

		/// <summary>Whether an enum item and a plain number stand for the same value (077 sets a number to a combo of enum values).</summary>
		private static bool SameEnumNumber(object item, object value)
		{
			return item is Enum && value != null && !(value is Enum) && value is IConvertible && Type.GetTypeCode(value.GetType()) >= TypeCode.SByte && Type.GetTypeCode(value.GetType()) <= TypeCode.UInt64
				&& Convert.ToInt64(item) == Convert.ToInt64(value);
		}

		/// <summary>Setting the text selects the item showing that text (with check boxes: checks it alone).</summary>
		public override string Text
		{
			get { return base.Text; }
			set
			{
				int index = this.IndexOfText(value);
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

		/// <summary>The index of the first item showing the text (case ignored), or -1.</summary>
		private int IndexOfText(string text)
		{
			for (int i = 0; i < this.items.Count; i++)
				if (string.Equals(this.items[i].DisplayText, text, StringComparison.CurrentCultureIgnoreCase))
					return i;
			return -1;
		}

		/// <summary>The list's elements become the items (data value the element, or its ValueMember field; display text its DisplayMember field, or its first field, or its text).</summary>
		public new object DataSource
		{
			get { return this.dataSource; }
			set
			{
				this.dataSource = value;
				this.items.Clear();
				// A list source (such as an UltraDataSource) gives its list; a typed list names its items' fields.
				IEnumerable list = value is IListSource ? ((IListSource)value).GetList() : value as IEnumerable;
				PropertyDescriptorCollection fields = list is ITypedList ? ((ITypedList)list).GetItemProperties(null) : null;
				// Without a display member, elements whose text would be their type's name show their first field (as the combo's rows do).
				string display = this.DisplayMember;
				if (string.IsNullOrEmpty(display) && list != null && System.Windows.Forms.ListBindingHelper.GetListItemType(list).GetMethod("ToString", Type.EmptyTypes)?.DeclaringType == typeof(object))
				{
					PropertyDescriptorCollection all = System.Windows.Forms.ListBindingHelper.GetListItemProperties(list);
					display = all.Count > 0 ? all[0].Name : null;
				}
				if (list != null)
					foreach (object element in list)
					{
						object text = Member(element, display, fields);
						this.items.Add(Member(element, this.ValueMember, fields), text == null ? string.Empty : text.ToString());
					}
				this.Select(-1);
				// Mono matches a text set later against its own list, so that list takes the new items now.
				this.SyncList();
			}
		}

		/// <summary>A display member set after the data source makes the items again from the list.</summary>
		protected override void OnDisplayMemberChanged(EventArgs e)
		{
			base.OnDisplayMemberChanged(e);
			if (this.dataSource != null)
				this.DataSource = this.dataSource;
		}

		/// <summary>The element's field of the name, looked up in the typed list's fields when given.</summary>
		private static object Member(object element, string name, PropertyDescriptorCollection fields)
		{
			PropertyDescriptor field = fields == null || element == null || string.IsNullOrEmpty(name) ? null : fields.Find(name, true);
			return field != null ? field.GetValue(element) : Member(element, name);
		}

		/// <summary>The member of the data source that is bound (the stand-in keeps it).</summary>
		public string DataMember { get; set; }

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
			// The same index of a refilled list may show another item: only the same text is no change.
			if (index == this.selectedIndex && base.Text == (index < 0 ? string.Empty : this.items[index].DisplayText))
				return;
			this.selectedIndex = index;
			this.lastItemValue = index < 0 ? null : this.items[index].DataValue;
			this.syncing = true;
			base.Text = index < 0 ? string.Empty : this.items[index].DisplayText;
			this.syncing = false;
			this.OnValueChanged();
		}

		/// <summary>Typed text selects the item showing it (none where no item does) and is the new value.</summary>
		protected override void OnTextChanged(EventArgs e)
		{
			base.OnTextChanged(e);
			if (this.syncing || this.ShowsCheckBoxes || base.Text == this.shownText)
				return;
			int index = this.IndexOfText(base.Text);
			bool selectionChanged = index != this.selectedIndex;
			this.selectedIndex = index;
			if (index >= 0)
				this.lastItemValue = this.items[index].DataValue;
			this.OnValueChanged(selectionChanged);
		}

		/// <summary>The value of the item last selected (typed text that no item shows leaves it).</summary>
		private object lastItemValue;

		/// <summary>The text when the value last changed.</summary>
		private string shownText = string.Empty;

		private void OnValueChanged(bool selectionChanged = true)
		{
			this.shownText = base.Text;
			if (this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
			if (this.SelectionChanged != null && selectionChanged)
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
			// With check boxes the combo box's own list stays empty (so it never opens): the check list drops down instead.
			if (!this.ShowsCheckBoxes)
			{
				foreach (ValueListItem item in this.items)
					base.Items.Add(item.DisplayText ?? string.Empty);
				base.SelectedIndex = this.selectedIndex;
			}
			this.syncing = false;
		}

		/// <summary>Mono's combo box opens its list only when the list has items, so the items' texts are put in before a click or key can open it.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			this.SyncList();
			base.OnMouseDown(e);
			if (this.ShowsCheckBoxes && e.Button == MouseButtons.Left && !this.checkListClosedByClick)
				this.ShowCheckList();
			this.checkListClosedByClick = false;
		}

		protected override void OnKeyDown(KeyEventArgs e)
		{
			// F4 or Alt+Down drops the check list down.
			if (this.ShowsCheckBoxes && (e.KeyCode == Keys.F4 || (e.Alt && e.KeyCode == Keys.Down)))
			{
				this.SyncList();
				this.ShowCheckList();
				e.Handled = true;
				return;
			}
			if (this.autoSuggest.KeyDown(e.KeyCode) || (e.KeyCode == Keys.Delete && this.DropDownStyle == DropDownStyle.DropDownList))
			{
				e.Handled = true;
				return;
			}
			// Up and Down on the closed list select the previous or next item, as a click in the list does.
			if ((e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && !e.Alt && !this.DroppedDown && this.items.Count > 0
				&& this.CheckedListSettings.CheckBoxStyle != CheckStyle.CheckBox)
			{
				this.Select(Math.Max(0, Math.Min(this.items.Count - 1, this.selectedIndex + (e.KeyCode == Keys.Up ? -1 : 1))));
				e.Handled = true;
				return;
			}
			// Only a key that opens the list refills it: refilling selects the list's item, which would replace the typed text.
			if (e.KeyCode == Keys.F4 || e.Alt)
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

		/// <summary>A data source that was still empty when the designer gave it (its rows added after) lists its items now.</summary>
		public void EndInit()
		{
			if (this.dataSource != null && this.items.Count == 0)
				this.DataSource = this.dataSource;
		}

		// Editor buttons: the buttons of ButtonsLeft and ButtonsRight act on the control's editor and raise the control's button events.
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get { return this.EditorOfButtons; }
		}

		void IEditorButtonOwner.OnEditorButtonClick(EditorButtonEventArgs e)
		{
			if (this.EditorButtonClick != null)
				this.EditorButtonClick(this, e);
		}

		void IEditorButtonOwner.OnEditorSpinButtonClick(SpinButtonClickEventArgs e)
		{
			if (this.EditorSpinButtonClick != null)
				this.EditorSpinButtonClick(this, e);
		}

		bool IEditorButtonOwner.OnBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e)
		{
			if (this.BeforeEditorButtonDropDown != null)
				this.BeforeEditorButtonDropDown(this, e);
			return e.Cancel;
		}

		void IEditorButtonOwner.OnAfterEditorButtonCloseUp(EditorButtonEventArgs e)
		{
			if (this.AfterEditorButtonCloseUp != null)
				this.AfterEditorButtonCloseUp(this, e);
		}

		/// <summary>Closes the drop-downs of the control's dropped-down buttons.</summary>
		public void CloseEditorButtonDropDowns()
		{
			EditorButtonsCollection.CloseDropDowns(this.ButtonsLeft, this.ButtonsRight);
		}

		/// <summary>The editor buttons show on the control (the right ones before the drop-down arrow) once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, SystemInformation.VerticalScrollBarWidth);
		}

		private void OwnButtons()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
		}

		/// <summary>The editor the control's buttons act on (the combo's editor).</summary>
		internal virtual EmbeddableEditorBase EditorOfButtons
		{
			get { return this.Editor; }
		}
	}
}
