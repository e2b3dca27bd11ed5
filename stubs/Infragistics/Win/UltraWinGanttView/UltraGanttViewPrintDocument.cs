// Stand-in for the vendor control library (not its code): prints a Gantt view: a copy of the view is handed to InitializeGanttView, then its tasks are printed one to a line with the legend's texts.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using Infragistics.Win.UltraWinGanttView.Printing;
using Infragistics.Win.UltraWinSchedule;

namespace Infragistics.Win.UltraWinGanttView
{
	public class UltraGanttViewPrintDocument : Infragistics.Win.Printing.UltraPrintDocument
	{
		public const string HorizontalPageNumberToken = "[Horizontal Page #]";
		public const string VerticalPageNumberToken = "[Vertical Page #]";

		private List<string> lines;
		private int nextLine;
		private int page;

		public UltraGanttViewPrintDocument()
		{
		}

		public UltraGanttViewPrintDocument(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public event Infragistics.Win.UltraWinGanttView.Printing.InitializeGanttViewEventHandler InitializeGanttView;

		public UltraGanttView GanttView { get; set; }
		public GanttViewLegendSettings LegendSettings { get; } = new GanttViewLegendSettings();
		public AutoSizeGrid AutoSizeGrid { get; set; }
		public AutoSizeTimelineColumns AutoSizeTimelineColumns { get; set; }
		public ColorRenderMode PrintColorStyle { get; set; }
		public int PrintXColumnsOnEveryPage { get; set; }
		public bool ExpandAllTasks { get; set; }

		/// <summary>The copy of the Gantt view the last printing printed from.</summary>
		internal UltraGanttView PrintGanttView { get; private set; }

		protected override void OnBeginPrint(PrintEventArgs e)
		{
			base.OnBeginPrint(e);
			UltraGanttView copy = new UltraGanttView();
			if (this.GanttView != null)
			{
				copy.CalendarInfo = this.GanttView.CalendarInfo;
				copy.Project = this.GanttView.Project;
				copy.GridSettings.ColumnSettings.CopyFrom(this.GanttView.GridSettings.ColumnSettings);
			}
			this.PrintGanttView = copy;
			if (this.InitializeGanttView != null)
				this.InitializeGanttView(this, new InitializeGanttViewEventArgs(copy));

			this.lines = new List<string>();
			if (copy.CalendarInfo != null)
				this.AddTasks(copy.CalendarInfo.Tasks, copy.Project, 0);
			this.nextLine = 0;
			this.page = 0;
		}

		// The project's tasks, child tasks below their parent where it is expanded (all of them with ExpandAllTasks).
		private void AddTasks(TasksCollection tasks, Project project, int level)
		{
			foreach (Task task in tasks)
			{
				if (project != null && task.Project != project)
					continue;
				this.lines.Add(new string(' ', level * 4) + task.Name + "   " + task.StartDateTime.ToShortDateString() + " - " + task.EndDateTime.ToShortDateString());
				if (this.ExpandAllTasks || task.Expanded)
					this.AddTasks(task.Tasks, null, level + 1);
			}
		}

		protected override void OnPrintPage(PrintPageEventArgs e)
		{
			base.OnPrintPage(e);
			this.page++;
			Rectangle bounds = e.MarginBounds;
			using (Font font = new Font(FontFamily.GenericSansSerif, 9f))
			{
				int lineHeight = font.Height + 2;
				ShowLegend show = this.LegendSettings.ShowLegend;
				int bottom = show != ShowLegend.None ? bounds.Bottom - 2 * lineHeight : bounds.Bottom;
				int y = bounds.Top;
				// Every page holds as many lines as fit above the legend: the count of pages follows from the lines.
				int perPage = System.Math.Max(1, (bottom - y) / lineHeight), pages = System.Math.Max(1, (this.lines.Count + perPage - 1) / perPage);
				while (this.nextLine < this.lines.Count && y + lineHeight <= bottom)
				{
					e.Graphics.DrawString(this.lines[this.nextLine++], font, Brushes.Black, bounds.Left, y);
					y += lineHeight;
				}
				e.HasMorePages = this.nextLine < this.lines.Count;
				bool legend = show == ShowLegend.FirstPage ? this.page == 1
					: show == ShowLegend.LastPage ? !e.HasMorePages
					: show != ShowLegend.None;
				if (legend)
				{
					GanttViewLegendDetailsAreaSettings details = this.LegendSettings.DetailsAreaSettings;
					e.Graphics.DrawString(this.ReplaceTokens(details.TextCenter, pages), font, Brushes.Black, bounds.Left + bounds.Width / 2, bottom + lineHeight);
					e.Graphics.DrawString(this.ReplaceTokens(details.TextRight, pages), font, Brushes.Black, bounds.Right - bounds.Width / 4, bottom + lineHeight);
				}
			}
		}

		/// <summary>The text with each print token replaced by its value on the current page (of the printout's pages).</summary>
		private string ReplaceTokens(string text, int pages)
		{
			if (string.IsNullOrEmpty(text))
				return string.Empty;
			DateTime now = DateTime.Now;
			return text.Replace(DatePrintedToken, now.ToShortDateString())
				.Replace(TimePrintedToken, now.ToShortTimeString())
				.Replace(PageNumberToken, this.page.ToString())
				.Replace(TotalPagesToken, pages.ToString())
				.Replace(VerticalPageNumberToken, this.page.ToString())
				.Replace(HorizontalPageNumberToken, "1")
				.Replace(UserNameToken, Environment.UserName);
		}
	}
}
