// Stand-in for the vendor control library (not its code): prints a calendar's appointments (a plain page: one appointment a line, in date order, under a heading per day, week or month as the print style asks, with the footer's texts; the template views are kept, not drawn).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using Infragistics.Win.Printing;

namespace Infragistics.Win.UltraWinSchedule
{
	public class UltraSchedulePrintDocument : UltraPrintDocument
	{
		private List<string> lines;
		private int nextLine;
		private int page;

		public UltraSchedulePrintDocument()
		{
		}

		public UltraSchedulePrintDocument(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public UltraCalendarInfo CalendarInfo { get; set; }
		public UltraCalendarLook CalendarLook { get; set; }
		public SchedulePrintStyle PrintStyle { get; set; }
		/// <summary>Specified prints the appointments from StartDate's day to EndDate's day only.</summary>
		public SchedulePrintRange PrintRange { get; set; }
		public DateTime StartDate { get; set; } = DateTime.Today;
		public DateTime EndDate { get; set; } = DateTime.Today;
		public PageSection Header { get; } = new PageSection();
		public PageSection Footer { get; } = new PageSection();
		public UltraDayView TemplateDayView { get; set; }
		public UltraWeekView TemplateWeekView { get; set; }
		public UltraMonthViewSingle TemplateMonthViewSingle { get; set; }
		public UltraMonthViewMulti TemplateMonthViewMulti { get; set; }
		public bool ExcludeNonWorkingDays { get; set; }
		public WeeklyLayoutStyle WeeklyLayoutStyle { get; set; }
		public TriFoldLayoutStyle TriFoldLayoutStyle { get; set; }
		public TriFoldSectionStyle TriFoldStyleLeft { get; set; }
		public TriFoldSectionStyle TriFoldStyleCenter { get; set; }
		public TriFoldSectionStyle TriFoldStyleRight { get; set; }

		/// <summary>Puts the print settings back to their defaults, with resetPrinterSettings also the page's orientation and margins.</summary>
		public void Reset(bool resetPrinterSettings)
		{
			this.Reset();
			if (resetPrinterSettings)
			{
				this.DefaultPageSettings.Landscape = false;
				this.DefaultPageSettings.Margins = new System.Drawing.Printing.Margins();
			}
		}

		/// <summary>Puts the print settings back to their defaults.</summary>
		public void Reset()
		{
			this.PrintStyle = default(SchedulePrintStyle);
			this.ExcludeNonWorkingDays = false;
			this.WeeklyLayoutStyle = default(WeeklyLayoutStyle);
			this.TriFoldLayoutStyle = default(TriFoldLayoutStyle);
			this.TriFoldStyleLeft = this.TriFoldStyleCenter = this.TriFoldStyleRight = default(TriFoldSectionStyle);
			this.Header.TextCenter = this.Footer.TextCenter = null;
		}

		/// <summary>Writes the print settings (with the page's orientation and margins) to the stream as XML.</summary>
		public void SaveAsXml(System.IO.Stream stream)
		{
			System.Drawing.Printing.Margins margins = this.PageMargins;
			new System.Xml.Linq.XElement("SchedulePrintDocument",
				new System.Xml.Linq.XElement("Landscape", this.Landscape),
				new System.Xml.Linq.XElement("Margins", new System.Xml.Linq.XAttribute("Left", margins.Left), new System.Xml.Linq.XAttribute("Right", margins.Right), new System.Xml.Linq.XAttribute("Top", margins.Top), new System.Xml.Linq.XAttribute("Bottom", margins.Bottom)),
				new System.Xml.Linq.XElement("PrintStyle", this.PrintStyle),
				new System.Xml.Linq.XElement("ExcludeNonWorkingDays", this.ExcludeNonWorkingDays),
				new System.Xml.Linq.XElement("WeeklyLayoutStyle", this.WeeklyLayoutStyle),
				new System.Xml.Linq.XElement("TriFoldLayoutStyle", this.TriFoldLayoutStyle),
				new System.Xml.Linq.XElement("HeaderTextCenter", this.Header.TextCenter ?? string.Empty),
				new System.Xml.Linq.XElement("FooterTextCenter", this.Footer.TextCenter ?? string.Empty)).Save(stream);
		}

		/// <summary>Reads the print settings SaveAsXml wrote.</summary>
		public void LoadFromXml(System.IO.Stream stream)
		{
			System.Xml.Linq.XElement root = System.Xml.Linq.XElement.Load(stream);
			System.Xml.Linq.XElement margins = root.Element("Margins");
			this.DefaultPageSettings.Landscape = (bool)root.Element("Landscape");
			this.DefaultPageSettings.Margins = new System.Drawing.Printing.Margins((int)margins.Attribute("Left"), (int)margins.Attribute("Right"), (int)margins.Attribute("Top"), (int)margins.Attribute("Bottom"));
			this.PrintStyle = (SchedulePrintStyle)Enum.Parse(typeof(SchedulePrintStyle), (string)root.Element("PrintStyle"));
			this.ExcludeNonWorkingDays = (bool)root.Element("ExcludeNonWorkingDays");
			this.WeeklyLayoutStyle = (WeeklyLayoutStyle)Enum.Parse(typeof(WeeklyLayoutStyle), (string)root.Element("WeeklyLayoutStyle"));
			this.TriFoldLayoutStyle = (TriFoldLayoutStyle)Enum.Parse(typeof(TriFoldLayoutStyle), (string)root.Element("TriFoldLayoutStyle"));
			this.Header.TextCenter = (string)root.Element("HeaderTextCenter");
			this.Footer.TextCenter = (string)root.Element("FooterTextCenter");
		}

		protected override void OnBeginPrint(PrintEventArgs e)
		{
			base.OnBeginPrint(e);
			this.lines = new List<string>();
			if (this.CalendarInfo != null)
			{
				List<Appointment> appointments = new List<Appointment>();
				// Hidden owners' appointments aren't printed, nor with ExcludeNonWorkingDays those on days that aren't the calendar's work days.
				foreach (Appointment appointment in this.CalendarInfo.Appointments)
					if ((this.PrintRange != SchedulePrintRange.Specified || (appointment.StartDateTime.Date >= this.StartDate.Date && appointment.StartDateTime.Date <= this.EndDate.Date))
						&& (appointment.Owner == null || appointment.Owner.Visible) && (!this.ExcludeNonWorkingDays || this.CalendarInfo.DaysOfWeek[appointment.StartDateTime.DayOfWeek].IsWorkDay))
						appointments.Add(appointment);
				appointments.Sort((a, b) => a.StartDateTime.CompareTo(b.StartDateTime));
				string period = null;
				foreach (Appointment appointment in appointments)
				{
					// Daily, Weekly and Monthly put the appointments under a heading for each day, week or month.
					DateTime day = appointment.StartDateTime.Date;
					string heading = this.PrintStyle == SchedulePrintStyle.Daily ? day.ToLongDateString()
						: this.PrintStyle == SchedulePrintStyle.Weekly ? "Week of " + this.CalendarInfo.GetDateForFirstDayOfWeek(day).ToShortDateString()
						: this.PrintStyle == SchedulePrintStyle.Monthly ? day.ToString("Y") : null;
					if (heading != null && heading != period)
						this.lines.Add(period = heading);
					this.lines.Add(appointment.StartDateTime.ToString("g") + " - " + appointment.EndDateTime.ToString("g") + "   " + appointment.Subject);
				}
			}
			this.nextLine = 0;
			this.page = 0;
		}

		protected override void OnPrintPage(PrintPageEventArgs e)
		{
			base.OnPrintPage(e);
			this.page++;
			Rectangle bounds = e.MarginBounds;
			using (Font font = new Font(FontFamily.GenericSansSerif, 9f))
			{
				int lineHeight = font.Height + 2;
				int y = bounds.Top;
				while (this.lines != null && this.nextLine < this.lines.Count && y + lineHeight <= bounds.Bottom - lineHeight)
				{
					e.Graphics.DrawString(this.lines[this.nextLine++], font, Brushes.Black, bounds.Left, y);
					y += lineHeight;
				}
				e.HasMorePages = this.lines != null && this.nextLine < this.lines.Count;
				e.Graphics.DrawString(this.ReplaceTokens(this.Footer.TextCenter), font, Brushes.Black, bounds.Left + bounds.Width / 2, bounds.Bottom);
			}
		}

		/// <summary>The text with each print token replaced by its value on the current page.</summary>
		internal string ReplaceTokens(string text)
		{
			if (string.IsNullOrEmpty(text))
				return string.Empty;
			DateTime now = DateTime.Now;
			return text.Replace(DatePrintedToken, now.ToShortDateString())
				.Replace(TimePrintedToken, now.ToShortTimeString())
				.Replace(PageNumberToken, this.page.ToString())
				.Replace(UserNameToken, Environment.UserName);
		}
	}
}
