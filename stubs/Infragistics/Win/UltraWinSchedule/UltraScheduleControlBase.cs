// Stand-in for the vendor control library (not its code): the base of the schedule controls (their calendar and look).
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public abstract class UltraScheduleControlBase : Control, ISupportInitialize
	{
		private UltraCalendarInfo calendarInfo;

		/// <summary>The calendar shown; a control given none makes its own. The control follows the calendar's changes of what the views show.</summary>
		public UltraCalendarInfo CalendarInfo
		{
			get
			{
				if (this.calendarInfo == null)
					this.CalendarInfo = new UltraCalendarInfo();
				return this.calendarInfo;
			}
			set
			{
				if (this.calendarInfo != null)
					this.calendarInfo.ViewChanged -= this.OnCalendarViewChanged;
				this.calendarInfo = value;
				if (value != null)
					value.ViewChanged += this.OnCalendarViewChanged;
				this.OnCalendarViewChanged();
			}
		}

		private void OnCalendarViewChanged(object sender, System.EventArgs e)
		{
			this.OnCalendarViewChanged();
		}

		/// <summary>Called when the calendar changed what the views show (selected or active day, first day of the week, appointments): draws again.</summary>
		protected virtual void OnCalendarViewChanged()
		{
			this.Invalidate();
		}

		private UltraCalendarLook calendarLook;

		/// <summary>The look; a control given none makes its own.</summary>
		public UltraCalendarLook CalendarLook
		{
			get { return this.calendarLook ?? (this.calendarLook = new UltraCalendarLook()); }
			set { this.calendarLook = value; }
		}

		public bool UseAppStyling { get; set; } = true;

		/// <summary>Holds painting until EndUpdate (the stand-in repaints at EndUpdate).</summary>
		public virtual void BeginUpdate()
		{
		}

		public virtual void EndUpdate()
		{
			this.Invalidate();
		}

		private IUIElementDrawFilter drawFilter;
		private IUIElementCreationFilter creationFilter;

		/// <summary>The filter asked about the elements the views draw (a day view's headings and time slots, the days of the week and
		/// month views); a change draws the control again.</summary>
		public IUIElementDrawFilter DrawFilter
		{
			get { return this.drawFilter; }
			set { this.drawFilter = value; this.Invalidate(); }
		}

		/// <summary>The filter asked as elements make their children (a day view's appointments); a change draws the control again.</summary>
		public IUIElementCreationFilter CreationFilter
		{
			get { return this.creationFilter; }
			set { this.creationFilter = value; this.Invalidate(); }
		}

		/// <summary>Asks the draw filter about the element for the phase, where it takes that phase: true when the filter drew the element
		/// itself. The appearance is what the element is drawn with; the filter may change it.</summary>
		internal bool FilterDraw(UIElement element, System.Drawing.Graphics graphics, DrawPhase phase, ref AppearanceData appearance)
		{
			if (this.drawFilter == null)
				return false;
			UIElementDrawParams drawParams = new UIElementDrawParams { Graphics = graphics, Element = element, ElementDrawingRect = element.Rect, AppearanceData = appearance, DrawPhase = phase };
			if ((this.drawFilter.GetPhasesToFilter(ref drawParams) & phase) == 0)
				return false;
			bool drawn = this.drawFilter.DrawElement(phase, ref drawParams);
			appearance = drawParams.AppearanceData;
			return drawn;
		}

		private readonly System.Collections.Generic.HashSet<Appearance> watchedAppearances = new System.Collections.Generic.HashSet<Appearance>();

		/// <summary>Fills the rectangle with the look's appearance (its back colour, gradient, image); a later change of the appearance draws the view again.</summary>
		internal void FillWith(System.Drawing.Graphics g, System.Drawing.Rectangle rect, Appearance appearance)
		{
			if (appearance != null && this.watchedAppearances.Add(appearance))
				appearance.Changed += (sender, e) => this.Invalidate();
			AppearancePainting.FillBackground(g, rect, appearance);
		}

		/// <summary>Fills the rectangle with the back colour the draw filter set, if any.</summary>
		internal void FillLook(System.Drawing.Graphics g, System.Drawing.Rectangle rect, AppearanceData look)
		{
			if (!look.BackColor.IsEmpty)
				using (System.Drawing.SolidBrush brush = new System.Drawing.SolidBrush(look.BackColor))
					g.FillRectangle(brush, rect);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
