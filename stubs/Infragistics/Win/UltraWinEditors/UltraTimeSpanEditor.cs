// Stand-in for the vendor control library (not its code): an editor of a time span, shown as text in its Format's unit, typed or spun.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
	/// <summary>The time span shows as the box's text.</summary>
	public class UltraTimeSpanEditor : TextBox, ISupportInitialize
	{
		private Infragistics.Win.TimeSpanFormat format;

		public UltraTimeSpanEditor()
		{
			this.FormatInfo.Changed += (sender, e) => this.Text = this.Show(this.timeSpan);
		}

		/// <summary>The unit the span shows in (a number of minutes, hours, days or weeks; Default and HoursMinutesSeconds as d.hh:mm:ss) and spins by.</summary>
		public Infragistics.Win.TimeSpanFormat Format
		{
			get { return this.format; }
			set { this.format = value; this.Text = this.Show(this.timeSpan); }
		}

		/// <summary>One unit of the Format: a minute, hour, day or week (a second for HoursMinutesSeconds, a day for Default).</summary>
		private TimeSpan Unit
		{
			get { return UnitOf(this.format); }
		}

		private static TimeSpan UnitOf(Infragistics.Win.TimeSpanFormat format)
		{
			switch (format)
			{
				case Infragistics.Win.TimeSpanFormat.Minutes: return TimeSpan.FromMinutes(1);
				case Infragistics.Win.TimeSpanFormat.Hours: return TimeSpan.FromHours(1);
				case Infragistics.Win.TimeSpanFormat.Weeks: return TimeSpan.FromDays(7);
				case Infragistics.Win.TimeSpanFormat.HoursMinutesSeconds: return TimeSpan.FromSeconds(1);
				default: return TimeSpan.FromDays(1);
			}
		}

		private string Show(TimeSpan value)
		{
			if (this.format == Infragistics.Win.TimeSpanFormat.Default || this.format == Infragistics.Win.TimeSpanFormat.HoursMinutesSeconds)
				return value.ToString();
			return (value.Ticks / (double)this.Unit.Ticks).ToString("0.##") + " " + this.FormatInfo.TextOf(this.format);
		}

		/// <summary>Reads text typed over the shown span: a span (d.hh:mm:ss) or a number of the Format's units (or of the unit whose FormatInfo text follows it); the span is held inside MinValue..MaxValue.</summary>
		private void TakeText()
		{
			TimeSpan typed;
			double units;
			string text = this.Text.Trim();
			if (text == this.Show(this.timeSpan))
				return;
			string[] parts = text.Split(new[] { ' ' }, 2);
			string number = parts[0];
			TimeSpan unit = this.Unit;
			foreach (Infragistics.Win.TimeSpanFormat named in new[] { Infragistics.Win.TimeSpanFormat.Minutes, Infragistics.Win.TimeSpanFormat.Hours, Infragistics.Win.TimeSpanFormat.Days, Infragistics.Win.TimeSpanFormat.Weeks })
				if (parts.Length > 1 && string.Equals(parts[1].Trim(), this.FormatInfo.TextOf(named), StringComparison.CurrentCultureIgnoreCase))
					unit = UnitOf(named);
			if (text.Contains(":") && TimeSpan.TryParse(text, out typed))
				this.TimeSpan = this.Bound(typed);
			else if (double.TryParse(number, out units))
				this.TimeSpan = this.Bound(TimeSpan.FromTicks((long)(units * unit.Ticks)));
		}

		private TimeSpan Bound(TimeSpan value)
		{
			return value < this.MinValue ? this.MinValue : value > this.MaxValue ? this.MaxValue : value;
		}

		/// <summary>One spin step (direction +1 or -1) of one Format unit, held inside MinValue..MaxValue.</summary>
		private void Spin(int direction)
		{
			this.TakeText();
			TimeSpan next = this.timeSpan;
			try { next = this.timeSpan + TimeSpan.FromTicks(direction * this.Unit.Ticks); }
			catch (OverflowException) { }
			this.TimeSpan = this.Bound(next);
			this.Text = this.Show(this.timeSpan);
		}

		/// <summary>A span typed into the box is taken when the box is left.</summary>
		protected override void OnLeave(EventArgs e)
		{
			this.TakeText();
			base.OnLeave(e);
		}

		/// <summary>The Up and Down keys spin the span.</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
			{
				this.Spin(e.KeyCode == Keys.Up ? 1 : -1);
				e.Handled = true;
			}
			base.OnKeyDown(e);
		}

		private void ShowSpinButtons()
		{
			SpinButtonsStrip.Show(this, this.spinButtonVisible, this.spinButtonAlignment == Infragistics.Win.ButtonAlignment.Left, this.Spin);
		}
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsLeft { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();
		public Infragistics.Win.UltraWinEditors.EditorButtonsCollection ButtonsRight { get; } = new Infragistics.Win.UltraWinEditors.EditorButtonsCollection();

		/// <summary>The editor buttons show on the control once it is made.</summary>
		protected override void OnHandleCreated(EventArgs e)
		{
			base.OnHandleCreated(e);
			EditorButtonStrip.Show(this, this.ButtonsLeft, this.ButtonsRight, 0);
		}
		private TimeSpan timeSpan;

		public TimeSpan TimeSpan
		{
			get { return this.timeSpan; }
			set
			{
				bool changed = this.timeSpan != value;
				this.timeSpan = value;
				this.Text = this.Show(value);
				if (changed && this.ValueChanged != null)
					this.ValueChanged(this, EventArgs.Empty);
			}
		}

		public event EventHandler ValueChanged;
		public event Infragistics.Win.BeforeExitEditModeEventHandler BeforeExitEditMode;
		public TimeSpan MinValue { get; set; } = TimeSpan.MinValue;
		public TimeSpan MaxValue { get; set; } = TimeSpan.MaxValue;
		public new Infragistics.Win.UIElementBorderStyle BorderStyle { get; set; }
		public Infragistics.Win.DefaultableBoolean UseOsThemes { get; set; }
		/// <summary>The editor's look: each style draws its own back colour and border (StyleLook).</summary>
		public Infragistics.Win.EmbeddableElementDisplayStyle DisplayStyle
		{
			get { return this.displayStyle; }
			set { this.displayStyle = value; Infragistics.Win.StyleLook.Apply(this, value); }
		}
		private Infragistics.Win.EmbeddableElementDisplayStyle displayStyle;
		private Infragistics.Win.ButtonAlignment spinButtonAlignment;
		private bool spinButtonVisible;

		/// <summary>The edge the spin buttons show on.</summary>
		public Infragistics.Win.ButtonAlignment SpinButtonAlignment
		{
			get { return this.spinButtonAlignment; }
			set { this.spinButtonAlignment = value; this.ShowSpinButtons(); }
		}

		/// <summary>Whether the spin buttons show.</summary>
		public bool SpinButtonVisible
		{
			get { return this.spinButtonVisible; }
			set { this.spinButtonVisible = value; this.ShowSpinButtons(); }
		}
		/// <summary>The unit texts the span is shown and read with; a change shows the span again.</summary>
		public Infragistics.Win.TimeSpanFormatInfo FormatInfo { get; } = new Infragistics.Win.TimeSpanFormatInfo();

		/// <summary>Leaving the box takes the typed span and raises BeforeExitEditMode; a cancel keeps the focus.</summary>
		protected override void OnValidating(CancelEventArgs e)
		{
			this.TakeText();
			base.OnValidating(e);
			if (this.BeforeExitEditMode != null)
			{
				var args = new Infragistics.Win.BeforeExitEditModeEventArgs();
				this.BeforeExitEditMode(this, args);
				e.Cancel = args.Cancel;
			}
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
