// Stand-in for the vendor control library (not its code): the month and week views' more-items indicator, drawn on a day with more activities than its cell shows.
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	public abstract partial class UltraMonthViewSingleBase
	{
		/// <summary>How many activity lines a day's cell shows under its date line.</summary>
		private int LinesShown
		{
			get { return this.CellSize.Height / LineHeight - 1; }
		}

		/// <summary>The indicator's place: the lower right corner of the day's cell.</summary>
		private static Rectangle MoreItemsGlyph(Rectangle cell)
		{
			return new Rectangle(cell.Right - 16, cell.Bottom - 10, 12, 8);
		}

		/// <summary>Draws the indicator (a down-pointing triangle) on the cell where the day has more activities than it shows.</summary>
		private void DrawMoreItems(Graphics g, Rectangle cell, int activities)
		{
			Rectangle r = MoreItemsGlyph(cell);
			if (activities > this.LinesShown)
				g.FillPolygon(SystemBrushes.ControlText, new[] { new Point(r.Left, r.Top), new Point(r.Right, r.Top), new Point(r.Left + r.Width / 2, r.Bottom) });
		}

		/// <summary>The activities of the day whose indicator is at the point (null where there is none).</summary>
		private List<object> MoreItemsAt(int x, int y)
		{
			int row, column;
			if (!this.HitCell(x, y, out row, out column) || row < 0)
				return null;
			Size cell = this.CellSize;
			int area = this.AreaOwners().IndexOf(this.areaOwner);
			Rectangle bounds = new Rectangle(area * this.AreaWidth + this.WeekHeaderWidth + column * cell.Width, this.OwnerHeaderHeight + HeaderHeight + row * cell.Height, cell.Width, cell.Height);
			List<object> activities = this.GetActivities(this.FirstShownDate.AddDays(row * 7 + column));
			return activities.Count > this.LinesShown && MoreItemsGlyph(bounds).Contains(x, y) ? activities : null;
		}

		private ContextMenuStrip moreItemsMenu;

		/// <summary>A click on a day's indicator lists all the day's activities under it; choosing an appointment there opens its dialog. False where the point is on no indicator.</summary>
		private bool ShowMoreItems(Point point)
		{
			List<object> activities = this.MoreItemsAt(point.X, point.Y);
			if (activities == null)
				return false;
			if (this.moreItemsMenu != null)
				this.moreItemsMenu.Dispose();
			this.moreItemsMenu = new ContextMenuStrip();
			foreach (object activity in activities)
			{
				Appointment appointment = activity as Appointment;
				this.moreItemsMenu.Items.Add(ActivityText(activity), null, delegate
				{
					if (appointment == null)
						return;
					this.CalendarInfo.DisplayAppointmentDialog(appointment);
					this.Invalidate();
				});
			}
			this.moreItemsMenu.Show(this, point);
			return true;
		}

		/// <summary>The text an activity's line shows: a holiday's name, an appointment's subject, a note's description.</summary>
		private static string ActivityText(object activity)
		{
			return activity is Holiday ? ((Holiday)activity).Name : activity is Appointment ? ((Appointment)activity).Subject : ((Note)activity).Description;
		}
	}
}
