// Stand-in for the vendor control library (not its code): a combo whose list is a grid: keeps its data source, members and value, raises ValueChanged when the value changes.
using System;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinGrid
{
	public class UltraCombo : UltraDropDownBase, ISupportInitialize, Infragistics.Win.ICheckedItemList, Infragistics.Win.UltraWinEditors.IEditorButtonOwner, System.Windows.Forms.IMessageFilter
	{
		/// <summary>The layout of the combo's list (the grid the rows are bound in).</summary>
		public UltraGridLayout DisplayLayout
		{
			get { return this.list.DisplayLayout; }
		}

		public UltraCombo()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
			this.autoSuggest = new Infragistics.Win.AutoSuggestList(this, this.RowTexts, () => this.AutoCompleteMode, () => Infragistics.Win.AutoSuggestFilterMode.StartsWith, null, (text, typed) =>
			{
				this.typedLength = typed;
				UltraGridRow match = null;
				foreach (UltraGridRow row in this.Rows)
					if (match == null && string.Equals(this.RowText(row), text, StringComparison.CurrentCultureIgnoreCase))
						match = row;
				this.Text = text;
				if (match != null && match != this.selectedRow)
					this.SelectedRow = match;
			});
			// The list's layout is initialized once it is bound; the combo reports it as its own.
			this.list.InitializeLayout += (sender, e) =>
			{
				if (this.InitializeLayout != null)
					this.InitializeLayout(this, e);
			};
			SetUpList(this.list, this, row =>
			{
				this.SelectRow(row);
				this.PerformAction(UltraComboAction.CloseDropdown);
				this.Focus();
			});
			this.list.LostFocus += (sender, e) => this.CloseListUnlessFocused();
		}

		/// <summary>Makes the grid a list that shows dropped down (the combo's, a grid cell's drop-down's): it keeps its own position in the rows and shows no group-by box; a click on a row picks it, a header press gives the keyboard back to the owner, and only its filter row is edited.</summary>
		internal static void SetUpList(UltraGrid list, System.Windows.Forms.Control owner, Action<UltraGridRow> pick)
		{
			list.BindingContext = new System.Windows.Forms.BindingContext();
			list.TabStop = false;
			list.DisplayLayout.GroupByBox.Hidden = true;
			list.ClickCell += (sender, e) =>
			{
				if (e.Cell.Row.ListObject != null)
					pick(e.Cell.Row);
			};
			list.BeforeEnterEditMode += (sender, e) => e.Cancel = list.ActiveCell == null || list.ActiveCell.Row.ListObject != null;
			list.MouseUp += (sender, e) =>
			{
				if (list.Focused && System.Linq.Enumerable.Any(list.GetHeaderBounds(), b => b.Value.Contains(e.Location)))
					owner.Focus();
			};
		}

		/// <summary>
		/// Places the list on the form under the control, maxItems rows high (8 where it is not set) with a scroll bar for the others, at least
		/// as wide as the control and inside the form, the row active (the list hides while there are no rows).
		/// </summary>
		internal static void PlaceList(UltraGrid list, System.Windows.Forms.Control under, int maxItems, int width, UltraGridRow active)
		{
			System.Windows.Forms.Form form = under.FindForm();
			if (list.Parent != form)
				form.Controls.Add(list);
			list.Font = under.Font;
			int more = Math.Max(0, System.Linq.Enumerable.Count(list.Rows, r => !r.HiddenResolved) - (maxItems > 0 ? maxItems : 8));
			System.Drawing.Point at = form.PointToClient(under.PointToScreen(new System.Drawing.Point(0, under.Height)));
			int height = list.ContentHeight - more * list.LineHeight + 2;
			// Where the form has no room below for the list, it opens above (where there is room there).
			if (at.Y + height > form.ClientSize.Height && at.Y - under.Height - height >= 0)
				at.Y -= under.Height + height;
			// The list lies inside the form: no wider than it, moved left as far as its width needs (its columns and scroll bar show).
			int listWidth = Math.Min(Math.Max(under.Width, width), form.ClientSize.Width);
			at.X = Math.Max(0, Math.Min(at.X, form.ClientSize.Width - listWidth));
			list.Bounds = new System.Drawing.Rectangle(at.X, at.Y, listWidth, height);
			list.Visible = list.Rows.Count > 0;
			list.BringToFront();
			// The list's first paint finds whether its horizontal bar takes room from the rows: the row is scrolled into view after it.
			list.Update();
			list.ActiveRow = active;
			if (active != null)
				list.ScrollRowIntoView(active);
		}

		/// <summary>Whether the message is a mouse press on the owner's form elsewhere than on the owner or the list (one that closes the open list).</summary>
		internal static bool PressedElsewhere(ref System.Windows.Forms.Message m, System.Windows.Forms.Control owner, System.Windows.Forms.Control list)
		{
			const int LeftButtonDown = 0x201, RightButtonDown = 0x204;
			System.Windows.Forms.Control target = m.Msg == LeftButtonDown || m.Msg == RightButtonDown ? System.Windows.Forms.Control.FromHandle(m.HWnd) : null;
			return target != null && target.FindForm() == owner.FindForm() && target != owner && !owner.Contains(target) && target != list && !list.Contains(target);
		}

		/// <summary>The shown row (in the rows' order: sorted, filtered) below or above the current one, the first where the current isn't shown (null where none is).</summary>
		internal static UltraGridRow StepRow(RowsCollection rows, UltraGridRow current, bool down)
		{
			System.Collections.Generic.List<UltraGridRow> shown = System.Linq.Enumerable.ToList(System.Linq.Enumerable.Where(rows, r => !r.HiddenResolved));
			int index = shown.IndexOf(current);
			return shown.Count == 0 ? null : shown[index < 0 ? 0 : Math.Max(0, Math.Min(shown.Count - 1, index + (down ? 1 : -1)))];
		}

		/// <summary>
		/// Whether the message is a turn of the mouse wheel that the open list takes: the wheel goes to the focused owner (and on to the
		/// controls holding it, such as the grid behind), so the owner hands it to the list, which scrolls its rows as under the pointer.
		/// </summary>
		internal static bool WheelsList(System.Windows.Forms.Message m, UltraGrid list, bool listShown)
		{
			const int MouseWheel = 0x20A;
			if (m.Msg != MouseWheel || !listShown)
				return false;
			list.TurnWheel((short)(((long)m.WParam >> 16) & 0xFFFF));
			return true;
		}

		/// <summary>While the list is open the wheel scrolls its rows (and leaves it open).</summary>
		protected override void WndProc(ref System.Windows.Forms.Message m)
		{
			if (!WheelsList(m, this.list, this.RowListShown))
				base.WndProc(ref m);
		}

		public event InitializeLayoutEventHandler InitializeLayout;
		public event Infragistics.Win.PropertyChangedEventHandler PropertyChanged;
		public event Infragistics.Win.EditorCheckedListSettings.CheckStateChangedHandler CheckStateChanged;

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
						// A new separator (or value source) lists the checked rows anew.
						if (this.ChecksMakeValue)
							this.Text = this.CheckedText();
						if (this.PropertyChanged != null)
							this.PropertyChanged(this, new Infragistics.Win.PropertyChangedEventArgs(new Infragistics.Shared.PropChangeInfo(this, PropertyIds.CheckedListSettings, new Infragistics.Shared.PropChangeInfo(this.checkedListSettings, id))));
					};
				}
				return this.checkedListSettings;
			}
		}

		/// <summary>The row's check state: the value of its CheckStateMember cell.</summary>
		public System.Windows.Forms.CheckState GetCheckState(int index)
		{
			string member = this.CheckedListSettings.CheckStateMember;
			if (string.IsNullOrEmpty(member))
				return System.Windows.Forms.CheckState.Unchecked;
			object value = this.Rows[index].Cells[member].Value;
			return value is bool && (bool)value ? System.Windows.Forms.CheckState.Checked : System.Windows.Forms.CheckState.Unchecked;
		}

		/// <summary>Sets the row's CheckStateMember cell and raises CheckStateChanged (and ValueChanged while the value is the checked items).</summary>
		public void SetCheckState(int index, System.Windows.Forms.CheckState checkState)
		{
			string member = this.CheckedListSettings.CheckStateMember;
			if (string.IsNullOrEmpty(member) || this.GetCheckState(index) == checkState)
				return;
			UltraGridRow row = this.Rows[index];
			row.Cells[member].Value = checkState == System.Windows.Forms.CheckState.Checked;
			// While the checks make the value, the text lists the checked rows.
			if (this.ChecksMakeValue)
				this.Text = this.CheckedText();
			if (this.CheckStateChanged != null)
				this.CheckStateChanged(this, new Infragistics.Win.EditorCheckedListSettings.CheckStateChangedEventArgs(row));
			if (this.ChecksMakeValue && this.ValueChanged != null)
				this.ValueChanged(this, EventArgs.Empty);
		}

		/// <summary>The checked rows' texts, between them the list separator.</summary>
		private string CheckedText()
		{
			return string.Join(this.CheckedListSettings.ListSeparatorResolved, System.Linq.Enumerable.Select(System.Linq.Enumerable.Where(System.Linq.Enumerable.Range(0, this.Rows.Count), i => this.GetCheckState(i) == System.Windows.Forms.CheckState.Checked), i => this.RowText(this.Rows[i])));
		}

		/// <summary>Whether the value is the list of the checked rows' values.</summary>
		private bool ChecksMakeValue
		{
			get { return !string.IsNullOrEmpty(this.CheckedListSettings.CheckStateMember) && this.CheckedListSettings.EditorValueSource == Infragistics.Win.EditorWithComboValueSource.CheckedItems; }
		}

		/// <summary>The ValueMember values of the checked rows.</summary>
		System.Collections.IList Infragistics.Win.ICheckedItemList.Value
		{
			get
			{
				System.Collections.ArrayList values = new System.Collections.ArrayList();
				for (int i = 0; i < this.Rows.Count; i++)
					if (this.GetCheckState(i) == System.Windows.Forms.CheckState.Checked)
						values.Add(RowMember(this.Rows[i], this.ValueMember));
				return values;
			}
		}
		/// <summary>The selected part of the text (the part a completion appended, or all of it); setting it replaces that part.</summary>
		public string SelectedText
		{
			get { return (this.Text ?? string.Empty).Substring(this.SelectionStart); }
			set
			{
				this.Text = (this.Text ?? string.Empty).Substring(0, this.SelectionStart) + value;
				this.typedLength = this.Text.Length;
			}
		}

		/// <summary>Where the selected part of the text starts.</summary>
		private int SelectionStart
		{
			get { return this.allSelected ? 0 : Math.Min(this.typedLength, (this.Text ?? string.Empty).Length); }
		}
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		private object value;

		public event EventHandler ValueChanged;
		public event EventHandler<RowSelectedEventArgs> RowSelected;
		public event EventHandler<Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs> ItemNotInList;
		public event EventHandler<Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<Infragistics.Win.UltraWinEditors.EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<Infragistics.Win.UltraWinEditors.BeforeCheckStateChangedEventArgs> BeforeEditorButtonCheckStateChanged;

		/// <summary>The combo's buttons act on no editor of their own here.</summary>
		EmbeddableEditorBase Infragistics.Win.UltraWinEditors.IEditorButtonOwner.ButtonEditor
		{
			get { return null; }
		}

		/// <summary>
		/// A push button raises EditorButtonClick; a check button (toggled already) raises BeforeEditorButtonCheckStateChanged with its
		/// new state, goes back on a cancel, and the combo draws anew (a handler may change its appearance).
		/// </summary>
		void Infragistics.Win.UltraWinEditors.IEditorButtonOwner.OnEditorButtonClick(Infragistics.Win.UltraWinEditors.EditorButtonEventArgs e)
		{
			Infragistics.Win.UltraWinEditors.StateEditorButton state = e.Button as Infragistics.Win.UltraWinEditors.StateEditorButton;
			if (state == null)
			{
				if (this.EditorButtonClick != null)
					this.EditorButtonClick(this, e);
				return;
			}
			Infragistics.Win.UltraWinEditors.BeforeCheckStateChangedEventArgs before = new Infragistics.Win.UltraWinEditors.BeforeCheckStateChangedEventArgs { Button = state, NewCheckState = state.CheckState };
			if (this.BeforeEditorButtonCheckStateChanged != null)
				this.BeforeEditorButtonCheckStateChanged(this, before);
			if (before.Cancel)
				state.Checked = !state.Checked;
			this.Invalidate();
		}

		void Infragistics.Win.UltraWinEditors.IEditorButtonOwner.OnEditorSpinButtonClick(Infragistics.Win.UltraWinEditors.SpinButtonClickEventArgs e)
		{
			if (this.EditorSpinButtonClick != null)
				this.EditorSpinButtonClick(this, e);
		}

		/// <summary>Raises BeforeEditorButtonDropDown; a drop-down button with no control of its own drops nothing down (its handler acts).</summary>
		bool Infragistics.Win.UltraWinEditors.IEditorButtonOwner.OnBeforeEditorButtonDropDown(Infragistics.Win.UltraWinEditors.BeforeEditorButtonDropDownEventArgs e)
		{
			if (this.BeforeEditorButtonDropDown != null)
				this.BeforeEditorButtonDropDown(this, e);
			Infragistics.Win.UltraWinEditors.DropDownEditorButton button = e.Button as Infragistics.Win.UltraWinEditors.DropDownEditorButton;
			return e.Cancel || button == null || button.Control == null;
		}

		/// <summary>The combo has no close-up event for its buttons.</summary>
		void Infragistics.Win.UltraWinEditors.IEditorButtonOwner.OnAfterEditorButtonCloseUp(Infragistics.Win.UltraWinEditors.EditorButtonEventArgs e)
		{
		}

		/// <summary>The editor buttons show on the combo once it is made, the right ones before its drop-down arrow (wider under touch metrics, which come with a new font).</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			this.ShowEditorButtons();
		}

		protected override void OnFontChanged(EventArgs e)
		{
			base.OnFontChanged(e);
			if (this.IsHandleCreated)
				this.ShowEditorButtons();
		}

		private void ShowEditorButtons()
		{
			Infragistics.Win.UltraWinEditors.EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 17) + 1);
		}

		/// <summary>The value: with check boxes whose states make the value, the list of the checked rows' values.</summary>
		public object Value
		{
			get { return this.ChecksMakeValue ? ((Infragistics.Win.ICheckedItemList)this).Value : this.value; }
			set
			{
				if (object.Equals(this.value, value))
					return;
				this.value = value;
				// The row of the value (if the list holds it) becomes the selected row and gives the text.
				// An enum value also finds the item that is its name (a list of the enum's names).
				this.selectedRow = this.RowOfValue(value);
				if (this.selectedRow != null)
					this.Text = this.RowText(this.selectedRow);
				// No value (DBNull too) empties the text.
				if (value == null || value is DBNull)
					this.Text = string.Empty;
				if (this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		/// <summary>The row whose ValueMember holds the value (null where none does).</summary>
		private UltraGridRow RowOfValue(object value)
		{
			foreach (UltraGridRow row in this.Rows)
				if (object.Equals(RowMember(row, this.ValueMember), value)
					|| (value is Enum && RowMember(row, this.ValueMember) is string && (string)RowMember(row, this.ValueMember) == value.ToString()))
					return row;
			return null;
		}

		private object dataSource;
		private UltraGridRow selectedRow;
		/// <summary>The grid of the combo's list (shown while dropped down): one row per item of the data source.</summary>
		private readonly UltraGrid list = new UltraGrid();

		/// <summary>Setting it lists the source's items as the combo's rows (a source that is no list, such as a dictionary, lists its entries).</summary>
		public object DataSource
		{
			get { return this.dataSource; }
			set
			{
				this.dataSource = value;
				this.selectedRow = null;
				bool isList = value == null || value is System.Collections.IList || value is IListSource;
				this.list.DataSource = isList ? value : new System.Collections.ArrayList(new System.Collections.Generic.List<object>(System.Linq.Enumerable.Cast<object>((System.Collections.IEnumerable)value)));
				if (this.RowListShown)
					this.FillRowList();
			}
		}

		public RowsCollection Rows
		{
			get { return this.list.Rows; }
		}

		/// <summary>Selecting a row gives the combo that row's display text and value.</summary>
		public UltraGridRow SelectedRow
		{
			get { return this.selectedRow; }
			set
			{
				if (value == null)
				{
					this.selectedRow = null;
					this.Value = null;
					return;
				}
				this.Value = RowMember(value, this.ValueMember);
				this.selectedRow = value;
				this.Text = this.RowText(value);
				// Selecting a row (as picking it from the list does) raises RowSelected.
				if (this.RowSelected != null)
					this.RowSelected(this, new RowSelectedEventArgs { Row = value });
			}
		}

		/// <summary>The row's member of that name: its cell where its band has the column (a data source's rows), else the list object's member.</summary>
		private static object RowMember(UltraGridRow row, string member)
		{
			return !string.IsNullOrEmpty(member) && row.Band.Columns.Exists(member) ? row.Cells[member].Value : ItemMember(row.ListObject, member);
		}

		/// <summary>The item's member of that name (the item itself when no member is named).</summary>
		private static object ItemMember(object item, string member)
		{
			if (item == null || string.IsNullOrEmpty(member))
				return item;
			PropertyDescriptor property = TypeDescriptor.GetProperties(item)[member];
			return property == null ? null : property.GetValue(item);
		}

		public UltraComboStyle DropDownStyle { get; set; }
		public int DropDownWidth { get; set; }
		public int MaxDropDownItems { get; set; }
		public string DisplayMember { get; set; }
		public string ValueMember { get; set; }
		public Infragistics.Win.AutoCompleteMode AutoCompleteMode { get; set; }

		private readonly Infragistics.Win.AutoSuggestList autoSuggest;

		/// <summary>How much of the text was typed; the rest was appended and shows selected.</summary>
		private int typedLength;

		private System.Collections.Generic.IList<string> RowTexts()
		{
			System.Collections.Generic.List<string> texts = new System.Collections.Generic.List<string>();
			foreach (UltraGridRow row in this.Rows)
				texts.Add(this.RowText(row));
			return texts;
		}

		/// <summary>Typing into the combo completes as AutoCompleteMode says.</summary>
		protected override void OnKeyPress(System.Windows.Forms.KeyPressEventArgs e)
		{
			base.OnKeyPress(e);
			// A selected text (Ctrl+A, Shift+Home) is replaced by the typed character.
			bool all = this.allSelected;
			if (!e.Handled && this.autoSuggest.KeyPress(e.KeyChar, this.Text, all ? 0 : Math.Min(this.typedLength, (this.Text ?? string.Empty).Length), int.MaxValue))
				e.Handled = true;
			else if (!e.Handled && this.Editable && (e.KeyChar == '\b' || !char.IsControl(e.KeyChar)))
			{
				// Where nothing completes, an editable combo takes the typed character at the end (backspace removes the last one).
				string text = all ? string.Empty : this.Text ?? string.Empty;
				text = e.KeyChar != '\b' ? text + e.KeyChar : text.Length > 0 ? text.Substring(0, text.Length - 1) : text;
				this.typedLength = text.Length;
				this.Text = text;
				e.Handled = true;
			}
			else if (!e.Handled && !char.IsControl(e.KeyChar) && string.IsNullOrEmpty(this.CheckedListSettings.CheckStateMember))
			{
				// A DropDownList combo (not one of check boxes) selects the first row whose text starts with the characters typed (one that goes on no row's text starts anew).
				string text = this.Text ?? string.Empty;
				string typed = text.Substring(0, Math.Min(this.typedLength, text.Length)) + e.KeyChar;
				UltraGridRow row = this.RowStartingWith(typed) ?? this.RowStartingWith(typed = e.KeyChar.ToString());
				if (row != null)
				{
					this.SelectRow(row);
					this.typedLength = typed.Length;
				}
				e.Handled = true;
			}
		}

		/// <summary>The first shown row whose text starts with the text (case aside).</summary>
		private UltraGridRow RowStartingWith(string text)
		{
			foreach (UltraGridRow row in this.Rows)
				if (!row.HiddenResolved && this.RowText(row).StartsWith(text, StringComparison.CurrentCultureIgnoreCase))
					return row;
			return null;
		}

		/// <summary>Whether typing goes into the text (every style but DropDownList).</summary>
		private bool Editable
		{
			get { return this.DropDownStyle != UltraComboStyle.DropDownList; }
		}

		/// <summary>Whether the whole text is selected (Ctrl+A or Shift+Home; the caret is at the text's end).</summary>
		private bool allSelected;

		protected override void OnKeyDown(System.Windows.Forms.KeyEventArgs e)
		{
			if (this.Editable && ((e.Control && e.KeyCode == System.Windows.Forms.Keys.A) || (e.Shift && e.KeyCode == System.Windows.Forms.Keys.Home)))
			{
				this.allSelected = (this.Text ?? string.Empty).Length > 0;
				this.Invalidate();
				e.Handled = true;
				return;
			}
			if (this.autoSuggest.KeyDown(e.KeyCode))
			{
				e.Handled = true;
				return;
			}
			// F4 and Alt+Down (or Alt+Up) drop the list down or close it.
			if (e.KeyCode == System.Windows.Forms.Keys.F4 || (e.Alt && (e.KeyCode == System.Windows.Forms.Keys.Up || e.KeyCode == System.Windows.Forms.Keys.Down)))
			{
				if (this.IsDroppedDown)
					this.PerformAction(UltraComboAction.CloseDropdown);
				else
					this.ShowList();
				e.Handled = true;
				return;
			}
			// Up and Down select the row above or below (in the list's order), the list open or closed (not in a list of check boxes).
			if ((e.KeyCode == System.Windows.Forms.Keys.Up || e.KeyCode == System.Windows.Forms.Keys.Down) && string.IsNullOrEmpty(this.CheckedListSettings.CheckStateMember))
			{
				UltraGridRow row = StepRow(this.Rows, this.selectedRow, e.KeyCode == System.Windows.Forms.Keys.Down);
				if (row != null)
					this.SelectRow(row);
				e.Handled = true;
				return;
			}
			base.OnKeyDown(e);
			// Enter and Escape close the open list (the row the keys selected stays selected).
			if (!e.Handled && (e.KeyCode == System.Windows.Forms.Keys.Enter || e.KeyCode == System.Windows.Forms.Keys.Escape) && this.IsDroppedDown)
			{
				this.PerformAction(UltraComboAction.CloseDropdown);
				e.Handled = true;
			}
		}

		/// <summary>Selects the row (its whole text shows selected), and shows it as the open list's active row.</summary>
		private void SelectRow(UltraGridRow row)
		{
			this.SelectedRow = row;
			this.typedLength = 0;
			if (this.RowListShown)
				this.list.ActiveRow = row;
			this.Invalidate();
		}

		protected override void OnLostFocus(EventArgs e)
		{
			base.OnLostFocus(e);
			this.Invalidate();
			this.CloseListUnlessFocused();
		}

		/// <summary>Once the focus has gone on, the open list closes where it went neither to the combo nor into the list (its filter row, or the filter list it drops down).</summary>
		private void CloseListUnlessFocused()
		{
			if (this.IsHandleCreated)
				this.BeginInvoke((Action)(() =>
				{
					System.Windows.Forms.Control active = this.list.Parent == null ? null : this.list.FindForm().ActiveControl;
					if (this.RowListShown && !this.Focused && active != this.list && !this.list.Contains(active))
						this.PerformAction(UltraComboAction.CloseDropdown);
				}));
		}

		protected override bool IsInputKey(System.Windows.Forms.Keys keyData)
		{
			return keyData == System.Windows.Forms.Keys.Up || keyData == System.Windows.Forms.Keys.Down || keyData == (System.Windows.Forms.Keys.Alt | System.Windows.Forms.Keys.Down) || keyData == (System.Windows.Forms.Keys.Alt | System.Windows.Forms.Keys.Up)
				|| ((this.autoSuggest.IsShown || this.IsDroppedDown) && (keyData == System.Windows.Forms.Keys.Enter || keyData == System.Windows.Forms.Keys.Escape)) || base.IsInputKey(keyData);
		}

		/// <summary>Until EndInit the list keeps a data source set and binds it then (after the designer's bands are in place).</summary>
		public void BeginInit()
		{
			this.list.BeginInit();
		}

		public void EndInit()
		{
			this.list.EndInit();
		}

		/// <summary>Drawn plainly: the text in a box with a drop-down arrow.</summary>
		protected override void OnPaint(System.Windows.Forms.PaintEventArgs e)
		{
			base.OnPaint(e);
			// The drop-down button is wider under touch metrics.
			int button = Infragistics.Win.Touch.UltraTouchProvider.Scale(this, 17);
			// The text shows between the editor buttons; the box in the appearance's back colour.
			int left, right;
			Infragistics.Win.UltraWinEditors.EditorButtonStrip.Taken(this, out left, out right);
			System.Drawing.Rectangle box = new System.Drawing.Rectangle(0, 0, this.Width - 1, this.Height - 1);
			using (System.Drawing.SolidBrush back = new System.Drawing.SolidBrush(this.Appearance.BackColor.IsEmpty ? System.Drawing.SystemColors.Window : this.Appearance.BackColor))
				e.Graphics.FillRectangle(back, box);
			e.Graphics.DrawRectangle(System.Drawing.SystemPens.ControlDark, box);
			System.Windows.Forms.TextRenderer.DrawText(e.Graphics, this.Text, this.Font, new System.Drawing.Rectangle(2 + left, 0, this.Width - button - 3 - left - right, this.Height), this.ForeColor, System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.Left | System.Windows.Forms.TextFormatFlags.NoPadding | System.Windows.Forms.TextFormatFlags.SingleLine | System.Windows.Forms.TextFormatFlags.EndEllipsis);
			string text = this.Text ?? string.Empty;
			int from = this.allSelected ? 0 : this.typedLength;
			if (this.Focused && from < text.Length)
			{
				// The appended part of a completed text (or the whole selected text) shows selected.
				System.Windows.Forms.TextFormatFlags flags = System.Windows.Forms.TextFormatFlags.VerticalCenter | System.Windows.Forms.TextFormatFlags.Left | System.Windows.Forms.TextFormatFlags.NoPadding;
				int x = 2 + left + System.Windows.Forms.TextRenderer.MeasureText(e.Graphics, text.Substring(0, from), this.Font, this.Size, flags).Width;
				System.Drawing.Rectangle selected = new System.Drawing.Rectangle(x, 2, System.Windows.Forms.TextRenderer.MeasureText(e.Graphics, text.Substring(from), this.Font, this.Size, flags).Width, this.Height - 4);
				e.Graphics.FillRectangle(System.Drawing.SystemBrushes.Highlight, selected);
				System.Windows.Forms.TextRenderer.DrawText(e.Graphics, text.Substring(from), this.Font, selected, System.Drawing.SystemColors.HighlightText, flags);
			}
			System.Windows.Forms.ControlPaint.DrawComboButton(e.Graphics, this.Width - button - 1, 1, button, this.Height - 2, System.Windows.Forms.ButtonState.Flat);
		}

		/// <summary>A click drops the list down (or closes it); picking a row selects it.</summary>
		protected override void OnMouseDown(System.Windows.Forms.MouseEventArgs e)
		{
			// Where the text takes typing, a click on it takes the focus (and ends a selection); the arrow drops the list down.
			this.allSelected = false;
			this.Focus();
			if (e.Button != System.Windows.Forms.MouseButtons.Left || ((this.autoSuggest.Active || this.Editable) && e.X < this.Width - 18))
			{
				base.OnMouseDown(e);
				return;
			}
			if (this.RowListShown)
				this.PerformAction(UltraComboAction.CloseDropdown);
			else
				this.ShowList();
		}

		/// <summary>Whether the list (the grid of the rows) shows under the combo.</summary>
		private bool RowListShown
		{
			get { return this.list.Parent != null && this.list.Visible; }
		}

		/// <summary>
		/// The list drops down under the combo on its form as the grid of the rows (their visible columns under their headers, sorted,
		/// filtered and sized as the layout allows), leaving the keyboard to the combo (its text takes typing, the arrow keys pick rows).
		/// </summary>
		private void ShowRowList()
		{
			this.IsDroppedDown = true;
			this.FillRowList();
			System.Windows.Forms.Application.AddMessageFilter(this);
		}

		/// <summary>While the list is open, a mouse press elsewhere on the combo's form (not on the combo or the list) closes it.</summary>
		bool System.Windows.Forms.IMessageFilter.PreFilterMessage(ref System.Windows.Forms.Message m)
		{
			if (this.RowListShown && PressedElsewhere(ref m, this, this.list))
				this.PerformAction(UltraComboAction.CloseDropdown);
			return false;
		}

		/// <summary>Places the list under the combo, MaxDropDownItems rows high, the selected row active (the list hides while there are no rows).</summary>
		private void FillRowList()
		{
			PlaceList(this.list, this, this.MaxDropDownItems, this.DropDownWidth, this.selectedRow);
			// An emptied list is hidden and no longer dropped down (rows drop it down again).
			if (this.Rows.Count == 0)
				this.IsDroppedDown = false;
		}

		/// <summary>The list shown dropped down (null while it is closed).</summary>
		private System.Windows.Forms.ToolStripDropDown listMenu;

		/// <summary>Drops the list down under the combo (with a CheckStateMember, the rows' check boxes).</summary>
		private void ShowList()
		{
			if (string.IsNullOrEmpty(this.CheckedListSettings.CheckStateMember))
			{
				this.PerformAction(UltraComboAction.Dropdown);
				return;
			}
			System.Windows.Forms.ContextMenuStrip menu = new System.Windows.Forms.ContextMenuStrip();
			this.AddCheckItems(menu);
			// The list is dropped down while the menu shows; its closing (after a pick, or dismissed) raises AfterCloseUp.
			menu.Closed += (sender, args) =>
			{
				if (args.CloseReason != System.Windows.Forms.ToolStripDropDownCloseReason.ItemClicked)
					this.PerformAction(UltraComboAction.CloseDropdown);
			};
			this.IsDroppedDown = true;
			this.listMenu = menu;
			menu.Show(this, new System.Drawing.Point(0, this.Height));
		}

		/// <summary>Text that isn't the selected row's (none, or typed) clears the selection; typed text that names a row selects it.</summary>
		protected override void OnTextChanged(EventArgs e)
		{
			if (this.selectedRow != null && this.Text != this.RowText(this.selectedRow))
				this.selectedRow = null;
			if (this.selectedRow == null && !string.IsNullOrEmpty(this.Text) && !this.ChecksMakeValue)
				foreach (UltraGridRow row in this.Rows)
					if (this.selectedRow == null && this.RowText(row) == this.Text)
						this.SelectedRow = row;
			base.OnTextChanged(e);
			this.allSelected = false;
			this.Invalidate();
		}

		/// <summary>With a CheckStateMember the list shows a check box for each row: a click checks or unchecks the row and the list stays open for the next one
		/// (unless the checks make the value, a click on a row's text where only the box checks selects the row).</summary>
		private void AddCheckItems(System.Windows.Forms.ContextMenuStrip menu)
		{
			System.Collections.Generic.List<string> texts = new System.Collections.Generic.List<string>();
			foreach (UltraGridRow row in this.Rows)
				texts.Add(this.RowText(row));
			Infragistics.Win.CheckedListDropDown.AddCheckItems(menu, this, new System.Drawing.Point(0, this.Height), texts, this.GetCheckState,
				i => this.SetCheckState(i, this.GetCheckState(i) == System.Windows.Forms.CheckState.Checked ? System.Windows.Forms.CheckState.Unchecked : System.Windows.Forms.CheckState.Checked),
				System.Drawing.ContentAlignment.MiddleLeft, this.CheckedListSettings.ItemCheckArea,
				this.ChecksMakeValue ? null : (Action<int>)(i => this.SelectRow(this.Rows[i])));
		}

		/// <summary>The row's display text: its DisplayMember (the ValueMember when none is set, else the first visible column) cell.</summary>
		private string RowText(UltraGridRow row)
		{
			string member = !string.IsNullOrEmpty(this.DisplayMember) ? this.DisplayMember : !string.IsNullOrEmpty(this.ValueMember) ? this.ValueMember
				: System.Linq.Enumerable.FirstOrDefault(System.Linq.Enumerable.Select(System.Linq.Enumerable.OrderBy(System.Linq.Enumerable.Where(row.Band.Columns, c => !c.Hidden), c => c.Header.VisiblePosition), c => c.Key));
			return Convert.ToString(RowMember(row, member));
		}
		public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
		/// <summary>Lists the member of the data source (a data set's table) as the combo's rows.</summary>
		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.DataSource = dataSource is System.Data.DataSet && !string.IsNullOrEmpty(dataMember) ? ((System.Data.DataSet)dataSource).Tables[dataMember] : dataSource;
		}
		/// <summary>Whether the list is dropped down (by the arrow or PerformAction); closing it raises AfterCloseUp.</summary>
		public bool IsDroppedDown { get; private set; }
		/// <summary>Dropdown shows the list (on a combo on screen), CloseDropdown and Enter close it.</summary>
		public bool PerformAction(UltraComboAction action)
		{
			if (action == UltraComboAction.Dropdown && !this.IsDroppedDown && this.FindForm() != null && this.Visible)
			{
				this.ShowRowList();
				return true;
			}
			bool wasDroppedDown = this.IsDroppedDown;
			this.IsDroppedDown = action == UltraComboAction.Dropdown;
			if (!this.IsDroppedDown && this.listMenu != null)
			{
				System.Windows.Forms.ToolStripDropDown menu = this.listMenu;
				this.listMenu = null;
				menu.Close();
			}
			if (!this.IsDroppedDown && this.list.Parent != null)
			{
				this.list.Visible = false;
				System.Windows.Forms.Application.RemoveMessageFilter(this);
			}
			if (wasDroppedDown && !this.IsDroppedDown && this.AfterCloseUp != null)
				this.AfterCloseUp(this, EventArgs.Empty);
			return true;
		}

		/// <summary>Raised when the drop-down list closes.</summary>
		public event EventHandler AfterCloseUp;

		/// <summary>The combo's edit portion (the stand-in keeps a text box that is not shown).</summary>
		public System.Windows.Forms.TextBox Textbox { get; } = new System.Windows.Forms.TextBox();
		public bool LimitToList { get; set; }

		/// <summary>Where the list limits the value, text that no row shows raises ItemNotInList (with the value before it) before the
		/// Validating event; then, where the handler sets RetainFocus, the validation is cancelled (the focus stays on the combo), else
		/// the combo goes back to the text of that value.</summary>
		protected override void OnValidating(CancelEventArgs e)
		{
			if (this.LimitToList && !string.IsNullOrEmpty(this.Text) && !this.IsItemInList())
			{
				Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs notInList = new Infragistics.Win.UltraWinEditors.ValidationErrorEventArgs { Control = this, InvalidText = this.Text, LastValidValue = this.Value };
				if (this.ItemNotInList != null)
					this.ItemNotInList(this, notInList);
				if (notInList.RetainFocus)
				{
					e.Cancel = true;
					return;
				}
				this.selectedRow = this.RowOfValue(this.value);
				this.Text = this.selectedRow == null ? string.Empty : this.RowText(this.selectedRow);
			}
			base.OnValidating(e);
		}

		public Appearance Appearance { get; set; } = new Appearance();
		/// <summary>Whether the text is the display text of one of the rows.</summary>
		public bool IsItemInList()
		{
			foreach (UltraGridRow row in this.Rows)
			{
				if (this.RowText(row) == this.Text)
					return true;
			}
			return false;
		}
	}
}
