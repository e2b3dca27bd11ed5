// Stand-in for the vendor control library (not its code): a date editor with a drop-down calendar (a date-time picker).
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>Value is the picker's date (a date-time, kept within MinDate..MaxDate); setting a new one raises ValueChanged.</summary>
	public class UltraDateTimeEditor : DateTimePicker, ISupportInitialize, EditorButtonControlBase, IEditorButtonOwner, IProvidesEmbeddableEditor
	{
		/// <summary>The control's editor (the date editor on its value), for a tree or grid that embeds it.</summary>
		EmbeddableEditorBase IProvidesEmbeddableEditor.Editor
		{
			get { return ((IEditorButtonOwner)this).ButtonEditor; }
		}

		/// <summary>The control shows as a control does (by its type's name), not as the picker underneath (by its date).</summary>
		public override string ToString()
		{
			return this.GetType().FullName;
		}

		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		private bool isNull, settingValue;

		/// <summary>The date; null (or DBNull) empties the editor (the picker keeps its last date underneath). A change raises ValueChanged.</summary>
		public new object Value
		{
			get { return this.isNull ? null : (object)base.Value; }
			set
			{
				this.settingValue = true;
				try
				{
					if (value == null || value is DBNull)
					{
						if (!this.isNull)
						{
							this.isNull = true;
							this.OnValueChanged(EventArgs.Empty);
						}
						return;
					}
					bool wasNull = this.isNull;
					this.isNull = false;
					// A date outside MinDate..MaxDate is held at the nearest bound.
					DateTime date = Convert.ToDateTime(value);
					DateTime previous = base.Value;
					base.Value = date < this.MinDate ? this.MinDate : date > this.MaxDate ? this.MaxDate : date;
					if (wasNull && previous == base.Value)
						this.OnValueChanged(EventArgs.Empty);
				}
				finally
				{
					this.settingValue = false;
				}
			}
		}

		/// <summary>
		/// A date the user picks or types (the picker's own change) fills an empty editor again and, outside MinDate..MaxDate, is held
		/// as the Value setter holds it (raising ValueChanged once, with the held date); every change redraws it.
		/// </summary>
		protected override void OnValueChanged(EventArgs eventargs)
		{
			if (!this.settingValue)
			{
				this.isNull = false;
				if (base.Value < this.MinDate || base.Value > this.MaxDate)
				{
					this.Value = base.Value;
					return;
				}
			}
			this.Invalidate();
			base.OnValueChanged(eventargs);
		}

		/// <summary>
		/// The picker draws its face moved right of the left editor buttons, clipped before the right ones, and its own drop-down
		/// button where it is (DropDownButtonDisplayStyle Never: none, its place left empty); with no date (a null Value) its text area is left empty.
		/// </summary>
		protected override void OnPaint(PaintEventArgs e)
		{
			int left, right;
			EditorButtonStrip.Taken(this, out left, out right);
			left += this.spinLeft;
			bool noButton = this.DropDownButtonDisplayStyle == ButtonDisplayStyle.Never;
			if (left == 0 && !this.isNull && !noButton)
			{
				base.OnPaint(e);
				return;
			}
			int arrow = SystemInformation.VerticalScrollBarWidth + 2;
			System.Drawing.Rectangle text = System.Drawing.Rectangle.FromLTRB(left, 0, this.ClientSize.Width - arrow - right, this.ClientSize.Height);
			System.Drawing.Rectangle drop = System.Drawing.Rectangle.FromLTRB(this.ClientSize.Width - arrow, 0, this.ClientSize.Width, this.ClientSize.Height);
			System.Drawing.Graphics g = e.Graphics;
			System.Drawing.Drawing2D.GraphicsState state = g.Save();
			g.SetClip(text, System.Drawing.Drawing2D.CombineMode.Intersect);
			g.TranslateTransform(left, 0);
			base.OnPaint(new PaintEventArgs(g, this.ClientRectangle));
			g.Restore(state);
			using (System.Drawing.SolidBrush back = new System.Drawing.SolidBrush(this.BackColor == System.Drawing.SystemColors.Control ? System.Drawing.SystemColors.Window : this.BackColor))
			{
				if (this.isNull)
					g.FillRectangle(back, System.Drawing.Rectangle.Intersect(text, System.Drawing.Rectangle.Inflate(this.ClientRectangle, -2, -2)));
				state = g.Save();
				g.SetClip(drop, System.Drawing.Drawing2D.CombineMode.Intersect);
				base.OnPaint(new PaintEventArgs(g, drop));
				g.Restore(state);
				if (noButton)
					g.FillRectangle(back, System.Drawing.Rectangle.Intersect(drop, System.Drawing.Rectangle.Inflate(this.ClientRectangle, -2, -2)));
			}
		}

		/// <summary>
		/// A press on the face moved right of the left buttons reaches the picker where it drew that date part; a press on the
		/// picker's own arrow drops its calendar down only where BeforeDropDown doesn't cancel it, and not where the button doesn't show.
		/// </summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			int left, right;
			EditorButtonStrip.Taken(this, out left, out right);
			left += this.spinLeft;
			bool onArrow = e.X >= this.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 2;
			if (onArrow && e.Button == MouseButtons.Left && (this.DropDownButtonDisplayStyle == ButtonDisplayStyle.Never || !this.MayDropDown()))
				return;
			if (left > 0 && !onArrow)
				e = new MouseEventArgs(e.Button, e.Clicks, e.X - left, e.Y, e.Delta);
			base.OnMouseDown(e);
		}

		private DateTime minDate = DateTimePicker.MinimumDateTime, maxDate = DateTimePicker.MaximumDateTime;

		/// <summary>
		/// The editor's limits, kept here: the picker's own MinDate..MaxDate stay wide, as it throws on a date part typed past them
		/// (OnValueChanged holds such a date instead). A limit set past the date holds it, as the picker's own does.
		/// </summary>
		public new DateTime MinDate
		{
			get { return this.minDate; }
			set { this.minDate = value; if (base.Value < value) base.Value = value; }
		}

		public new DateTime MaxDate
		{
			get { return this.maxDate; }
			set { this.maxDate = value; if (base.Value > value) base.Value = value; }
		}

		public DateTime DateTime
		{
			get { return base.Value; }
			set { base.Value = value; }
		}

		public Infragistics.Win.UltraWinMaskedEdit.MaskMode MaskDisplayMode { get; set; }
		private ButtonDisplayStyle spinButtonDisplayStyle = ButtonDisplayStyle.Never;
		private ButtonAlignment spinButtonAlignment = ButtonAlignment.Right;

		/// <summary>Whether spin buttons show (on the right before the drop-down arrow, or at the left edge).</summary>
		public ButtonDisplayStyle SpinButtonDisplayStyle
		{
			get { return this.spinButtonDisplayStyle; }
			set { this.spinButtonDisplayStyle = value; this.ShowSpinButtons(); }
		}

		public ButtonAlignment SpinButtonAlignment
		{
			get { return this.spinButtonAlignment; }
			set { this.spinButtonAlignment = value; this.ShowSpinButtons(); }
		}

		private int spinLeft;

		/// <summary>Spin buttons on the left take their width from the face, like left editor buttons.</summary>
		private void ShowSpinButtons()
		{
			bool shown = SpinButtonsStrip.Wanted(this, this.spinButtonDisplayStyle);
			this.spinLeft = shown && this.spinButtonAlignment == ButtonAlignment.Left ? 16 : 0;
			this.Invalidate();
			SpinButtonsStrip.Show(this, shown, this.spinButtonAlignment == ButtonAlignment.Left, this.Spin, SystemInformation.VerticalScrollBarWidth + 2);
		}

		/// <summary>One spin step (direction +1 or -1) by SpinIncrement (a day while unset); past MaxDate it goes on from MinDate with SpinWrap, else stops there, and the same below MinDate.</summary>
		internal void Spin(int direction)
		{
			DateTimeIncrement i = this.SpinIncrement ?? new DateTimeIncrement(0, 0, 1, 0, 0, 0, 0);
			DateTime date = base.Value;
			try
			{
				date = date.AddYears(direction * i.Years).AddMonths(direction * i.Months).AddDays(direction * i.Days).AddHours(direction * i.Hours)
					.AddMinutes(direction * i.Minutes).AddSeconds(direction * i.Seconds).AddMilliseconds(direction * i.Milliseconds);
			}
			catch (ArgumentOutOfRangeException)
			{
				date = direction > 0 ? DateTime.MaxValue : DateTime.MinValue;
			}
			if (date > this.MaxDate)
				date = this.SpinWrap ? this.MinDate : this.MaxDate;
			else if (date < this.MinDate)
				date = this.SpinWrap ? this.MaxDate : this.MinDate;
			this.Value = date;
		}

		/// <summary>The Up and Down keys spin the date like the spin buttons; they, and Enter, first take the date part being typed.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
			{
				this.CallPicker("EndDateEdit", true);
				this.Spin(e.KeyCode == Keys.Up ? 1 : -1);
				e.Handled = true;
				return;
			}
			if (e.KeyCode == Keys.Enter)
				this.CallPicker("EndDateEdit", true);
			base.OnKeyDown(e);
		}

		/// <summary>
		/// Typing goes through the date parts as through a mask: Mono's picker types only into a selected part, so the first part is
		/// selected where none is, and a part typed full or ended by a separator hands on to the next. DropDownList takes no typing.
		/// </summary>
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			if (this.DropDownStyle == Infragistics.Win.DropDownStyle.DropDownList)
			{
				e.Handled = true;
				return;
			}
			System.Reflection.FieldInfo editing = typeof(DateTimePicker).GetField("editing_part_index", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
			if (editing == null || char.IsControl(e.KeyChar))
			{
				base.OnKeyPress(e);
				return;
			}
			bool wasEditing = (int)editing.GetValue(this) >= 0;
			if ((int)this.CallPicker("GetSelectedPartIndex") < 0)
				this.CallPicker("SelectNextPart");
			else if (wasEditing && !char.IsDigit(e.KeyChar))
				this.CallPicker("EndDateEdit", true);
			base.OnKeyPress(e);
			if ((int)editing.GetValue(this) < 0 && (wasEditing || char.IsDigit(e.KeyChar)))
				this.CallPicker("SelectNextPart");
		}

		/// <summary>Calls the Mono picker's own method of that name (null where it has none).</summary>
		private object CallPicker(string name, params object[] args)
		{
			System.Reflection.MethodInfo method = typeof(DateTimePicker).GetMethod(name, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
			return method == null ? null : method.Invoke(this, args);
		}

		public bool SpinWrap { get; set; }
		public ButtonDisplayStyle DropDownButtonDisplayStyle { get; set; }
		public Infragistics.Win.DropDownStyle DropDownStyle { get; set; }
		public DateTimeIncrement SpinIncrement { get; set; }
		private string maskInput;

		/// <summary>The mask the date shows in ({LOC}: in the culture's order and separators); one without date parts leaves the picker's format.</summary>
		public string MaskInput
		{
			get { return this.maskInput; }
			set
			{
				this.maskInput = value;
				string format = DateMask.ToFormat(value);
				if (format == null)
					return;
				// The picker reads literal text in quotes, not after backslashes.
				this.CustomFormat = System.Text.RegularExpressions.Regex.Replace(format, @"\\.(\s*\\.)*\s*", m => "'" + m.Value.Replace("\\", string.Empty) + "'");
				this.Format = DateTimePickerFormat.Custom;
			}
		}
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private EmbeddableElementDisplayStyle displayStyle;

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, SystemInformation.VerticalScrollBarWidth);
		}

		public UltraDateTimeEditor()
		{
			this.ButtonsLeft.Owner = this;
			this.ButtonsRight.Owner = this;
			ShowCalendarDays(this);
			SpinButtonsStrip.FollowPointer(this, () => this.spinButtonDisplayStyle, this.ShowSpinButtons);
		}

		/// <summary>
		/// Mono's drop-down calendar makes a day cell its font's Height high, yet draws the day names and days whole lines only,
		/// and a line of DejaVu Sans measures a pixel taller at many sizes (8.25, 9, 10 points): it draws them clipped to the cell.
		/// </summary>
		internal static void ShowCalendarDays(DateTimePicker picker)
		{
			System.Reflection.BindingFlags inner = System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic;
			object calendar = typeof(DateTimePicker).GetField("month_calendar", inner)?.GetValue(picker);
			System.Drawing.StringFormat format = typeof(MonthCalendar).GetField("centered_format", inner)?.GetValue(calendar) as System.Drawing.StringFormat;
			if (format != null)
				format.FormatFlags &= ~System.Drawing.StringFormatFlags.LineLimit;
		}

		public DefaultableBoolean UseOsThemes { get; set; }
		public event UIElementEventHandler MouseEnterElement;
		public event UIElementEventHandler MouseLeaveElement;
		public event EventHandler<EditorButtonEventArgs> EditorButtonClick;
		public event EventHandler<SpinButtonClickEventArgs> EditorSpinButtonClick;
		public event EventHandler<BeforeEditorButtonDropDownEventArgs> BeforeEditorButtonDropDown;
		public event EventHandler<EditorButtonEventArgs> AfterEditorButtonCloseUp;

		/// <summary>Raised before the editor's own calendar drops down (a cancel keeps it closed).</summary>
		public event CancelEventHandler BeforeDropDown;

		/// <summary>Drops the editor's own calendar down unless BeforeDropDown is cancelled; true when it dropped down.</summary>
		public bool DropDown()
		{
			if (!this.MayDropDown())
				return false;
			this.CallPicker("DropDownButtonClicked");
			return true;
		}

		/// <summary>Raises BeforeDropDown; true unless it was cancelled.</summary>
		private bool MayDropDown()
		{
			CancelEventArgs e = new CancelEventArgs();
			if (this.BeforeDropDown != null)
				this.BeforeDropDown(this, e);
			return !e.Cancel;
		}

		private EditorWithMask maskEditor;

		EmbeddableEditorBase IEditorButtonOwner.ButtonEditor
		{
			get
			{
				if (this.maskEditor == null)
				{
					this.maskEditor = new DateTimeEditor();
					this.maskEditor.Host(this, () => this.Value, v => this.Value = v);
				}
				return this.maskEditor;
			}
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

		void ISupportInitialize.BeginInit()
		{
		}

		void ISupportInitialize.EndInit()
		{
		}
	}
}
