using System;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using Infragistics.Win.UltraWinSchedule;

namespace UltraWinSchedule_Outlook_CS
{
	/// <summary>
	/// The header of the calendar in the Office2007 style: arrows that move the selected dates, the
	/// selected range as text, buttons for the Day, Work Week, Week and Month views and, in the week and
	/// month views, a box that shows or hides the activity details. Each click is raised as ButtonClick
	/// with the action it stands for; the form does the work.
	/// </summary>
	public class Outlook2007Navigator : UserControl
	{
		private readonly Button btnLeft = new Button();
		private readonly Button btnRight = new Button();
		private readonly Label lblRange = new Label();
		private readonly Button btnDay = new Button();
		private readonly Button btnWorkWeek = new Button();
		private readonly Button btnWeek = new Button();
		private readonly Button btnMonth = new Button();
		private readonly CheckBox chkDetails = new CheckBox();
		private readonly FlowLayoutPanel pnlButtons = new FlowLayoutPanel();

		private Outlook2007NavigatorDateMode dateMode = Outlook2007NavigatorDateMode.Day;
		private bool showWorkWeek;
		private Color highlightColor = SystemColors.Highlight;

		public event ButtonClickHandler ButtonClick;

		public Outlook2007Navigator()
		{
			this.btnLeft.Name = "btnLeft";
			this.btnLeft.Text = "<";
			this.btnLeft.Size = new Size(24, 24);
			this.btnLeft.Location = new Point(4, 40);
			this.btnLeft.Click += new EventHandler(this.OnArrowClick);
			this.btnRight.Name = "btnRight";
			this.btnRight.Text = ">";
			this.btnRight.Size = new Size(24, 24);
			this.btnRight.Location = new Point(30, 40);
			this.btnRight.Click += new EventHandler(this.OnArrowClick);
			this.lblRange.Name = "lblRange";
			this.lblRange.AutoSize = true;
			this.lblRange.Font = new Font(this.Font.FontFamily, 12f, FontStyle.Bold);
			this.lblRange.Location = new Point(60, 42);

			this.btnDay.Name = "btnDay";
			this.btnDay.Text = "Day";
			this.btnWorkWeek.Name = "btnWorkWeek";
			this.btnWorkWeek.Text = "Work Week";
			this.btnWeek.Name = "btnWeek";
			this.btnWeek.Text = "Week";
			this.btnMonth.Name = "btnMonth";
			this.btnMonth.Text = "Month";
			foreach (Button button in new Button[] { this.btnDay, this.btnWorkWeek, this.btnWeek, this.btnMonth })
			{
				button.FlatStyle = FlatStyle.Flat;
				button.Size = new Size(80, 24);
				button.Click += new EventHandler(this.OnViewButtonClick);
				this.pnlButtons.Controls.Add(button);
			}
			this.chkDetails.Name = "chkDetails";
			this.chkDetails.Text = "Show details";
			this.chkDetails.AutoSize = true;
			this.chkDetails.Checked = true;
			this.chkDetails.CheckedChanged += new EventHandler(this.OnDetailsCheckedChanged);
			this.pnlButtons.Controls.Add(this.chkDetails);
			this.pnlButtons.Name = "pnlButtons";
			this.pnlButtons.Dock = DockStyle.Top;
			this.pnlButtons.Height = 32;

			this.Controls.Add(this.btnLeft);
			this.Controls.Add(this.btnRight);
			this.Controls.Add(this.lblRange);
			this.Controls.Add(this.pnlButtons);
			this.Size = new Size(400, 73);
			this.UpdateButtons();
		}

		/// <summary>The view shown as current; the arrows move by a day, a week or a month accordingly.</summary>
		public Outlook2007NavigatorDateMode DateMode
		{
			get { return this.dateMode; }
			set
			{
				this.dateMode = value;
				this.UpdateButtons();
			}
		}

		/// <summary>In the Day mode, whether the five days of a work week are shown (the Work Week button is current).</summary>
		public bool ShowWorkWeek
		{
			get { return this.showWorkWeek; }
			set
			{
				this.showWorkWeek = value;
				this.UpdateButtons();
			}
		}

		/// <summary>The text of the selected range as last shown.</summary>
		public string DateRangeText
		{
			get { return this.lblRange.Text; }
		}

		/// <summary>Colours the navigator from the look's default Office2007 colour scheme.</summary>
		public void SetAppearances(UltraCalendarLook calendarLook)
		{
			if (calendarLook == null)
				return;

			Color baseColor = calendarLook.Outlook2007ColorSchemes.DefaultScheme.BaseColor;
			this.BackColor = ControlPaint.LightLight(baseColor);
			this.pnlButtons.BackColor = ControlPaint.Light(baseColor);
			this.highlightColor = baseColor;
			this.UpdateButtons();
		}

		/// <summary>
		/// Shows the selected dates: in the Month mode the month and year of the first date; otherwise one
		/// date, or the first and last date of the ranges (the first without its year when both are in one year).
		/// </summary>
		public void OnSelectedDaysChanged(UltraCalendarInfo calendarInfo, SelectedDateRanges selectedDateRanges)
		{
			if (selectedDateRanges == null || selectedDateRanges.Count == 0)
			{
				this.lblRange.Text = string.Empty;
				return;
			}

			DateTime first = selectedDateRanges[0].StartDate.Date;
			DateTime last = selectedDateRanges[selectedDateRanges.Count - 1].EndDate.Date;

			if (this.dateMode == Outlook2007NavigatorDateMode.Month)
				this.lblRange.Text = first.ToString("MMMM yyyy");
			else if (first == last)
				this.lblRange.Text = first.ToString("D");
			else
			{
				StringBuilder text = new StringBuilder();
				text.Append(first.ToString(first.Year == last.Year ? "M" : "D"));
				text.Append(" - ");
				text.Append(last.ToString("D"));
				this.lblRange.Text = text.ToString();
			}
		}

		/// <summary>The action an arrow stands for in the current mode (a work week moves by whole weeks).</summary>
		internal Outlook2007NavigatorAction GetArrowAction(bool left)
		{
			switch (this.dateMode)
			{
				case Outlook2007NavigatorDateMode.Month:
					return left ? Outlook2007NavigatorAction.NavigateLeftMonth : Outlook2007NavigatorAction.NavigateRightMonth;
				case Outlook2007NavigatorDateMode.Week:
					return left ? Outlook2007NavigatorAction.NavigateLeftWeek : Outlook2007NavigatorAction.NavigateRightWeek;
				default:
					if (this.showWorkWeek)
						return left ? Outlook2007NavigatorAction.NavigateLeftWeek : Outlook2007NavigatorAction.NavigateRightWeek;
					return left ? Outlook2007NavigatorAction.NavigateLeftDay : Outlook2007NavigatorAction.NavigateRightDay;
			}
		}

		protected virtual void OnButtonClick(ButtonClickEventArgs e)
		{
			if (this.ButtonClick != null)
				this.ButtonClick(this, e);
		}

		private void OnArrowClick(object sender, EventArgs e)
		{
			this.OnButtonClick(new ButtonClickEventArgs(this.GetArrowAction(sender == this.btnLeft)));
		}

		private void OnViewButtonClick(object sender, EventArgs e)
		{
			Outlook2007NavigatorAction action;
			if (sender == this.btnWorkWeek)
				action = Outlook2007NavigatorAction.ShowWorkWeek;
			else if (sender == this.btnWeek)
				action = Outlook2007NavigatorAction.ShowWeek;
			else if (sender == this.btnMonth)
				action = Outlook2007NavigatorAction.ShowMonth;
			else
				action = Outlook2007NavigatorAction.ShowDay;

			this.OnButtonClick(new ButtonClickEventArgs(action));
		}

		private void OnDetailsCheckedChanged(object sender, EventArgs e)
		{
			this.OnButtonClick(new ButtonClickEventArgs(this.chkDetails.Checked ?
				Outlook2007NavigatorAction.ShowSingleWeekMediumMode : Outlook2007NavigatorAction.ShowSingleWeekDenseMode));
		}

		/// <summary>Marks the current view's button; the details box is offered in the week and month views only.</summary>
		private void UpdateButtons()
		{
			Button current;
			if (this.dateMode == Outlook2007NavigatorDateMode.Month)
				current = this.btnMonth;
			else if (this.dateMode == Outlook2007NavigatorDateMode.Week)
				current = this.btnWeek;
			else
				current = this.showWorkWeek ? this.btnWorkWeek : this.btnDay;

			foreach (Button button in new Button[] { this.btnDay, this.btnWorkWeek, this.btnWeek, this.btnMonth })
				button.BackColor = button == current ? this.highlightColor : SystemColors.Control;

			this.chkDetails.Visible = this.dateMode != Outlook2007NavigatorDateMode.Day;
		}
	}
}
