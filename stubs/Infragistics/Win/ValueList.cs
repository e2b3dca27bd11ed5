// Stand-in for the vendor control library (not its code): a keyed list of data values with display texts.
namespace Infragistics.Win
{
	public class ValueList : IValueList
	{
		public System.Drawing.Size PreferredDropDownSize { get; set; }
		private readonly ValueListItemsCollection valueListItems = new ValueListItemsCollection();

		/// <summary>A value list over items kept elsewhere (an option set's items).</summary>
		internal ValueList(ValueListItemsCollection items)
			: this()
		{
			this.valueListItems = items;
		}

		public ValueList()
		{
		}

		public ValueList(string key)
		{
			this.Key = key;
		}

		/// <summary>A list keyed by a number (as text).</summary>
		public ValueList(int key) : this(key.ToString())
		{
		}

		public string Key { get; set; }
		public Appearance AutoSuggestHighlightAppearance { get; } = new Appearance();
		public Appearance AutoSuggestHighlightSelectedAppearance { get; } = new Appearance();
		public DefaultableBoolean FormatFilteredItems { get; set; }

		public ValueListItemsCollection ValueListItems
		{
			get { return this.valueListItems; }
		}

		public object GetValue(string text, ref int index)
		{
			for (int i = 0; i < this.valueListItems.Count; i++)
			{
				if (this.valueListItems[i].DisplayText == text)
				{
					index = i;
					return this.valueListItems[i].DataValue;
				}
			}
			index = -1;
			return null;
		}

		/// <summary>An enum data value also matches the number it stands for, and a value of another type its text.</summary>
		public string GetText(object dataValue, ref int index)
		{
			for (int i = 0; i < this.valueListItems.Count; i++)
			{
				object itemValue = this.valueListItems[i].DataValue;
				if (object.Equals(itemValue, dataValue)
					|| (itemValue is System.Enum && dataValue != null && dataValue.GetType() == System.Enum.GetUnderlyingType(itemValue.GetType())
						&& object.Equals(System.Convert.ChangeType(itemValue, dataValue.GetType()), dataValue)))
				{
					index = i;
					return this.valueListItems[i].DisplayText;
				}
			}
			// A data value written to a column of another type (11 to a text column holds "11") still shows its item.
			for (int i = 0; dataValue != null && i < this.valueListItems.Count; i++)
			{
				object itemValue = this.valueListItems[i].DataValue;
				if (itemValue != null && itemValue.GetType() != dataValue.GetType() && itemValue.ToString() == dataValue.ToString())
				{
					index = i;
					return this.valueListItems[i].DisplayText;
				}
			}
			index = -1;
			return null;
		}

		private System.Windows.Forms.ToolStripDropDown dropDown;

		/// <summary>Whether the list's drop-down (IValueList.DropDown) is open.</summary>
		public bool IsDroppedDown
		{
			get { return this.dropDown != null; }
		}

		/// <summary>No drop-down to scroll in the stand-in.</summary>
		internal void ProcessOnMouseWheel(System.Windows.Forms.MouseEventArgs e)
		{
		}

		private AppearancesCollection appearances;
		private IValueListOwner owner;

		/// <summary>Raised with the list's change notices.</summary>
		public event Infragistics.Shared.SubObjectPropChangeEventHandler SubObjectPropChanged;

		public int ItemHeight { get; set; }
		public int MaxDropDownItems { get; set; }

		/// <summary>The appearances the list's items refer to (null until InitAppearances).</summary>
		public AppearancesCollection Appearances
		{
			get { return this.appearances; }
		}

		public void InitAppearances(AppearancesCollection appearances)
		{
			this.appearances = appearances;
		}

		/// <summary>The owner the list is active for.</summary>
		internal IValueListOwner Owner
		{
			get { return this.owner; }
		}

		void IValueList.Activate(IValueListOwner owner)
		{
			this.owner = owner;
		}

		void IValueList.DeActivate(IValueListOwner owner)
		{
			if (this.owner == owner)
				this.owner = null;
		}

		/// <summary>Opens a plain list of the items below the screen rect: a picked item becomes the selected one and the owner is told (selected item changed, committed); closing gives the keyboard back to the owner's control and then tells the owner (OnCloseUp).</summary>
		bool IValueList.DropDown(System.Drawing.Rectangle rect, int selectedItemIndex, string text)
		{
			if (this.dropDown != null)
				return true;
			System.Windows.Forms.ListBox list = new System.Windows.Forms.ListBox();
			foreach (ValueListItem item in this.valueListItems)
				list.Items.Add(item.TextResolved);
			if (selectedItemIndex >= 0 && selectedItemIndex < list.Items.Count)
				list.SelectedIndex = selectedItemIndex;
			System.Windows.Forms.ToolStripDropDown drop = ListDropDown(list, this.MaxDropDownItems, rect.Width, this.PreferredDropDownSize, index =>
			{
				this.SelectedIndex = index;
				if (this.owner != null)
					this.owner.OnSelectedItemChanged();
				if (this.owner != null)
					this.owner.OnSelectionChangeCommitted();
			});
			// The owner's control (its edit control where it has one) gets the keyboard back as the list closes: Mono gives it to no window once the drop-down's window has gone,
			// and there a drop-down closed by Close (as a pick closes it) goes on taking every key (only its own Escape or an outside click lets go), so the closed one lets go first.
			System.Windows.Forms.Control ownerControl = this.owner == null ? null : this.owner.EditControl ?? this.owner.Control;
			drop.Closed += (s, e) =>
			{
				this.dropDown = null;
				System.Reflection.PropertyInfo keyboardActive = typeof(System.Windows.Forms.ToolStrip).GetProperty("KeyboardActive", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
				if (keyboardActive != null)
					keyboardActive.SetValue(drop, false, null);
				System.Windows.Forms.Form form = ownerControl == null || ownerControl.IsDisposed ? null : ownerControl.FindForm();
				if (form != null)
				{
					form.Activate();
					if (ownerControl.CanFocus)
						ownerControl.Focus();
				}
				// Told after it has the keyboard, so that the owner can hand the keyboard on as the list closes.
				if (this.owner != null)
					this.owner.OnCloseUp();
			};
			this.dropDown = drop;
			drop.Show(new System.Drawing.Point(rect.Left, rect.Bottom));
			list.Focus();
			return true;
		}

		/// <summary>
		/// A drop-down holding the filled list, maxItems rows high (8 where none is set) and width wide, or of the size given: a click
		/// on an item, or Enter, calls pick with the item's index and closes the drop-down; Escape closes it.
		/// </summary>
		internal static System.Windows.Forms.ToolStripDropDown ListDropDown(System.Windows.Forms.ListBox list, int maxItems, int width, System.Drawing.Size size, System.Action<int> pick)
		{
			int rows = System.Math.Max(1, System.Math.Min(list.Items.Count, maxItems > 0 ? maxItems : 8));
			list.IntegralHeight = false;
			list.Size = size.IsEmpty ? new System.Drawing.Size(width, list.ItemHeight * rows + 4) : size;
			System.Windows.Forms.ToolStripDropDown drop = new System.Windows.Forms.ToolStripDropDown { Padding = System.Windows.Forms.Padding.Empty };
			drop.Items.Add(new System.Windows.Forms.ToolStripControlHost(list) { Margin = System.Windows.Forms.Padding.Empty, Padding = System.Windows.Forms.Padding.Empty, AutoSize = false, Size = list.Size });
			System.Action<int> picked = index =>
			{
				if (index >= 0)
					pick(index);
				drop.Close();
			};
			list.MouseClick += (s, e) => picked(list.IndexFromPoint(e.Location));
			// Mono hands the keys to the open drop-down first, which would take the arrows and Enter for its own items: they go on to the list.
			drop.PreviewKeyDown += (s, e) => e.IsInputKey = true;
			list.KeyDown += (s, e) =>
			{
				if (e.KeyCode == System.Windows.Forms.Keys.Enter)
					picked(list.SelectedIndex);
				else if (e.KeyCode == System.Windows.Forms.Keys.Escape)
					drop.Close();
			};
			return drop;
		}

		void IValueList.CloseUp()
		{
			if (this.dropDown != null)
				this.dropDown.Close();
		}

		private int selectedIndex = -1;

		/// <summary>The option set whose items the list is (its selected item is the set's checked item).</summary>
		internal Infragistics.Win.UltraWinEditors.UltraOptionSet OptionSet { get; set; }

		/// <summary>The combo editor whose items the list copies (its selected item is the combo's selected item).</summary>
		internal Infragistics.Win.UltraWinEditors.UltraComboEditor Combo { get; set; }

		/// <summary>The index of the selected item, -1 for none.</summary>
		public int SelectedIndex
		{
			get { return this.OptionSet != null ? this.OptionSet.CheckedIndex : this.Combo != null ? this.Combo.SelectedIndex : this.selectedIndex; }
			set
			{
				if (this.OptionSet != null)
					this.OptionSet.CheckedIndex = value;
				else if (this.Combo != null)
					this.Combo.SelectedIndex = value;
				else
					this.selectedIndex = value;
			}
		}

		/// <summary>The selected item (null for none).</summary>
		public ValueListItem SelectedItem
		{
			get { return this.SelectedIndex >= 0 && this.SelectedIndex < this.valueListItems.Count ? this.valueListItems[this.SelectedIndex] : null; }
		}

		/// <summary>The index of the selected item (-1 for none).</summary>
		public int SelectedItemIndex
		{
			get { return this.SelectedIndex; }
			set { this.SelectedIndex = value; }
		}

		int IValueList.SelectedItemIndex
		{
			get { return this.SelectedIndex; }
		}

		public void Dispose()
		{
			this.owner = null;
		}

		public int ItemCount
		{
			get { return this.valueListItems.Count; }
		}

		public string GetText(int index)
		{
			return this.valueListItems[index].DisplayText;
		}
	}
}
