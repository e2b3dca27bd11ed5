// Stand-in for the vendor control library (not its code): the calendar combo's drop-down, a multi-month view of the combo's calendar
// laid out by the combo's settings, with the date buttons under it.
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule.CalendarCombo;

namespace Infragistics.Win.UltraWinSchedule
{
	public partial class UltraCalendarCombo
	{
		private ToolStripDropDown dropDown;
		private UltraMonthViewMulti dropDownView;
		private DateTime pickedFirst, pickedLast;

		/// <summary>Whether the date stays as it is: a pick in the drop-down, the spin buttons and the keys leave it.</summary>
		public new bool ReadOnly { get; set; }

		/// <summary>Whether the drop-down lines up with the combo's right edge rather than its left.</summary>
		public bool DropDownAlignRight { get; set; }

		/// <summary>Whether a pick in the drop-down closes it.</summary>
		public bool AutoCloseUp { get; set; } = true;

		private Size textPadding;

		/// <summary>The space between the combo's edges and its text; a change redraws it.</summary>
		public Size TextPadding
		{
			get { return this.textPadding; }
			set
			{
				this.textPadding = value;
				this.Invalidate();
			}
		}

		private Appearance appearance;

		/// <summary>The combo's look: its font draws the date (and the drop-down's days); a change redraws it.</summary>
		public Appearance Appearance
		{
			get { return this.appearance; }
			set
			{
				if (this.appearance != null)
					this.appearance.Changed -= this.OnAppearanceChanged;
				this.appearance = value ?? new Appearance();
				this.appearance.Changed += this.OnAppearanceChanged;
				this.Invalidate();
			}
		}

		private void OnAppearanceChanged(object sender, EventArgs e)
		{
			this.Invalidate();
		}

		/// <summary>A left press on the drop-down arrow drops the combo's own calendar down (or closes it); other presses go to the picker.</summary>
		protected override void OnMouseDown(MouseEventArgs e)
		{
			if (e.Button == MouseButtons.Left && e.X >= this.ClientSize.Width - SystemInformation.VerticalScrollBarWidth - 2)
			{
				if (this.CanFocus)
					this.Focus();
				this.ToggleDropDown();
				return;
			}
			base.OnMouseDown(e);
		}

		/// <summary>A read-only combo takes no typed character.</summary>
		protected override void OnKeyPress(KeyPressEventArgs e)
		{
			if (this.ReadOnly)
			{
				e.Handled = true;
				return;
			}
			base.OnKeyPress(e);
		}

		private void ToggleDropDown()
		{
			if (this.dropDown != null && this.dropDown.Visible)
				this.CloseDropDown();
			else
				this.ShowDropDown();
		}

		/// <summary>Closes the drop-down as its Escape closes it, which lets go of the keyboard (after Mono's Close() the hidden drop-down still takes every key).</summary>
		private void CloseDropDown()
		{
			Message escape = Message.Create(this.dropDown.Handle, 0x100, (IntPtr)Keys.Escape, IntPtr.Zero);
			if (!this.dropDown.PreProcessMessage(ref escape))
				this.dropDown.Close();
		}

		/// <summary>The days a pick of the date selects by DateSelectionType: the day, its week or its month.</summary>
		private void PickedRange(DateTime date, UltraCalendarInfo info, out DateTime first, out DateTime last)
		{
			first = last = date.Date;
			if (this.DateSelectionType == DateSelectionType.Week)
			{
				first = info.GetDateForFirstDayOfWeek(date.Date);
				last = first.AddDays(6);
			}
			else if (this.DateSelectionType == DateSelectionType.Month)
			{
				first = new DateTime(date.Year, date.Month, 1);
				last = first.AddMonths(1).AddDays(-1);
			}
		}

		/// <summary>Drops down a multi-month view of the combo's calendar (its own where it has none) that follows the combo's settings,
		/// at the combo's left or right edge, with the date buttons under it.</summary>
		private void ShowDropDown()
		{
			this.OnDropDown(EventArgs.Empty);
			UltraMonthViewMulti view = new UltraMonthViewMulti();
			view.CalendarInfo = this.CalendarInfo ?? new UltraCalendarInfo { MinDate = this.MinDate, MaxDate = this.MaxDate };
			if (this.CalendarLook != null)
				view.CalendarLook = this.CalendarLook;
			view.Appearance = this.Appearance;
			view.BackColor = SystemColors.Window;
			view.MonthDimensions = this.MonthDimensions.Width > 0 && this.MonthDimensions.Height > 0 ? this.MonthDimensions : new Size(1, 1);
			view.ResizeMode = ResizeMode.Fixed;
			view.WeekNumbersVisible = this.WeekNumbersVisible;
			view.TrailingDaysVisible = this.TrailingDaysVisible;
			view.PlaceHoldersVisible = this.PlaceHoldersVisible;
			view.MonthHeadersVisible = this.MonthHeadersVisible;
			view.MonthScrollButtonsVisible = this.MonthScrollButtonsVisible;
			view.YearScrollButtonsVisible = this.YearScrollButtonsVisible;
			view.AllowWeekSelection = this.AllowWeekSelection;
			view.AllowMonthSelection = this.AllowMonthSelection;
			view.AllowMonthPopup = this.AllowMonthPopup;
			view.UseAlternateMonthAppearances = this.UseAlternateMonthAppearances;
			view.MonthPadding = this.MonthPadding;
			view.MonthHeaderPadding = this.MonthHeaderPadding;
			view.MinimumDaySize = this.MinimumDaySize;
			view.MonthOrientation = this.MonthOrientation;
			view.MonthHeaderCaptionStyle = this.MonthHeaderCaptionStyle;
			view.DayOfWeekDisplayStyle = this.DayOfWeekDisplayStyle;
			view.DayOfWeekCaptionStyle = this.DayOfWeekCaptionStyle;
			view.DayDisplayStyle = this.DayDisplayStyle;
			view.BorderStyleDay = this.BorderStyleDay;
			view.BorderStyleMonthHeader = this.BorderStyleMonthHeader;
			view.BorderStyleMonthPopup = this.BorderStyleMonthPopup;
			view.AllowFocus = false;
			// An empty combo shows the month of the date it held last.
			DateTime shown = base.Value;
			view.FirstMonth = new DateTime(shown.Year, shown.Month, 1);
			if (this.isNull)
				this.pickedFirst = this.pickedLast = DateTime.MinValue;
			else
				this.PickedRange(base.Value, view.CalendarInfo, out this.pickedFirst, out this.pickedLast);
			view.PickedDate = date => date >= this.pickedFirst && date <= this.pickedLast && !this.isNull;
			view.PickDays = this.PickDays;
			view.Size = view.GetControlSize(view.MonthDimensions.Width, view.MonthDimensions.Height);

			// A BorderStyleDropDown set is drawn round the drop-down, the calendar and date buttons moved in from its edge.
			int edge = this.BorderStyleDropDown == UIElementBorderStyle.Default ? 0 : 2;
			view.Location = new Point(edge, edge);
			Panel panel = new Panel { BackColor = SystemColors.Window, Size = view.Size + new Size(2 * edge, 2 * edge), Font = this.Font };
			panel.Paint += (sender, e) => AppearancePainting.DrawBorder(e.Graphics, panel.ClientRectangle, this.BorderStyleDropDown, Color.Empty);
			panel.Controls.Add(view);
			if (this.DateButtonAreaVisible && this.DateButtons.Count > 0)
			{
				int height = this.Font.Height + 10, width = view.Width / this.DateButtons.Count;
				panel.Height += height;
				for (int i = 0; i < this.DateButtons.Count; i++)
				{
					DateButton dateButton = this.DateButtons[i];
					Button button = new Button { Text = string.IsNullOrEmpty(dateButton.Caption) && dateButton.Type == DateButtonType.Today ? "Today" : dateButton.Caption, Bounds = new Rectangle(edge + i * width, edge + view.Height, width, height), BackColor = SystemColors.Control };
					button.Click += delegate { this.ClickDateButton(dateButton); };
					panel.Controls.Add(button);
				}
			}
			this.dropDownView = view;
			this.dropDown = new ToolStripDropDown { AutoClose = true, Padding = Padding.Empty };
			ToolStripControlHost host = new ToolStripControlHost(panel) { Margin = Padding.Empty, Padding = Padding.Empty, AutoSize = false, Size = panel.Size };
			this.dropDown.Items.Add(host);
			ToolStripDropDown closing = this.dropDown;
			this.dropDown.Closed += (sender, e) =>
			{
				// Closed by a pick or a key, it gives the keyboard back to the combo (a click elsewhere keeps it where it went).
				if (e.CloseReason != ToolStripDropDownCloseReason.AppClicked && this.CanFocus)
					this.Focus();
				if (this.dropDown == closing)
				{
					this.dropDown = null;
					this.dropDownView = null;
				}
				view.PickDays = null;
				view.CalendarInfo = null;
				this.OnCloseUp(EventArgs.Empty);
			};
			this.dropDown.Show(this, new Point(this.DropDownAlignRight ? this.Width - panel.Width - 2 : 0, this.Height));
		}

		/// <summary>A disposed combo disposes its open drop-down (left to the finalizer, its date buttons crash Mono's X11 driver).</summary>
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.dropDown != null)
				this.dropDown.Dispose();
			base.Dispose(disposing);
		}

		/// <summary>A pick in the drop-down (a day, a week's number or a month's header) makes the date the first of the days the
		/// DateSelectionType selects (none with None); a read-only combo keeps its date. AutoCloseUp closes the drop-down.</summary>
		private void PickDays(DateTime first, DateTime last)
		{
			if (this.ReadOnly || this.DateSelectionType == DateSelectionType.None)
				return;
			if (first == last)
				this.PickedRange(first, this.dropDownView != null ? this.dropDownView.CalendarInfo : new UltraCalendarInfo(), out first, out last);
			this.pickedFirst = first;
			this.pickedLast = last;
			this.Value = first;
			if (this.AutoCloseUp && this.dropDown != null)
				this.CloseDropDown();
			else if (this.dropDownView != null)
				this.dropDownView.Invalidate();
		}

		/// <summary>A click on a date button picks its date (today for a Today button), activates or selects that day of the CalendarInfo as its Action says, and closes the drop-down.</summary>
		private void ClickDateButton(DateButton button)
		{
			DateTime date = button.Type == DateButtonType.Today ? DateTime.Today : button.Date.Date;
			if (this.CalendarInfo != null && button.Action != DateButtonAction.None)
				this.CalendarInfo.ActivateDay(date);
			if (this.CalendarInfo != null && button.Action == DateButtonAction.SelectDay)
				this.CalendarInfo.GetDay(date, true).Selected = true;
			if (!this.ReadOnly)
				this.Value = date;
			if (this.dropDown != null)
				this.CloseDropDown();
		}
	}
}
