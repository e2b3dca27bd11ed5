// Stand-in for the vendor control library (not its code): header captions edited by the user (the rest of the grid is in UltraGrid.cs).
// Where the override's AllowEditingColumnHeaders, AllowEditingBandHeaders or AllowEditingGroupHeaders (the band's, else the layout's)
// is True, a click on a header makes it the active header; a second click on the active header, F2 while a header is active, or a
// double click on a header opens EditHeader's edit box over it. EditHeader edits only the headers those settings allow.
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinGrid
{
	public partial class UltraGrid
	{
		/// <summary>Whether the header's kind of header may be edited: its band's override, else the layout's, says True.</summary>
		private bool AllowsHeaderEditing(HeaderBase header)
		{
			System.Func<UltraGridOverride, AllowHeaderEditing> setting = header is GroupHeader ? (System.Func<UltraGridOverride, AllowHeaderEditing>)(o => o.AllowEditingGroupHeaders)
				: header is BandHeader ? (o => o.AllowEditingBandHeaders) : (System.Func<UltraGridOverride, AllowHeaderEditing>)(o => o.AllowEditingColumnHeaders);
			AllowHeaderEditing allow = header.Band != null && setting(header.Band.Override) != AllowHeaderEditing.Default ? setting(header.Band.Override) : setting(this.displayLayout.Override);
			return allow == AllowHeaderEditing.True;
		}

		/// <summary>The column, group or band header shown at the point, or null.</summary>
		private HeaderBase AnyHeaderAt(Point point)
		{
			HeaderBase column = this.HeaderAt(point);
			if (column != null)
				return column;
			int y;
			object line = this.GetLineAt(point, out y);
			GroupHeaderLine groupLine = line as GroupHeaderLine;
			if (groupLine != null)
				return this.GetGroupBounds(groupLine.Rows.Band, y).Where(s => s.Value.Contains(point)).Select(s => (HeaderBase)s.Key.Header).FirstOrDefault();
			BandHeaderLine bandLine = line as BandHeaderLine;
			if (bandLine != null)
			{
				Rectangle? shown = this.BandOrGroupHeaderRect(bandLine.Rows.Band.Header);
				if (shown.HasValue && point.X >= shown.Value.Left && point.X < shown.Value.Right)
					return bandLine.Rows.Band.Header;
			}
			return null;
		}

		/// <summary>A left press: on the active header that may be edited opens its edit box (returns true); on another such header makes it the active header; elsewhere no header stays active.</summary>
		private bool OnEditableHeaderMouseDown(Point point)
		{
			if (this.headerEditBox != null)
				return false;
			HeaderBase header = this.AnyHeaderAt(point);
			if (header != null && header == this.DisplayLayout.ActiveHeader && this.AllowsHeaderEditing(header))
			{
				this.EditHeader(header);
				return true;
			}
			this.DisplayLayout.ActiveHeader = header != null && this.AllowsHeaderEditing(header) ? header : null;
			return false;
		}

		/// <summary>A double click on a header that may be edited opens its edit box (unless its press already did).</summary>
		private void OnEditableHeaderDoubleClick(Point point)
		{
			HeaderBase header = this.AnyHeaderAt(point);
			if (header != null && this.headerEditBox == null && this.AllowsHeaderEditing(header))
				this.EditHeader(header);
		}

		/// <summary>F2 while a header that may be edited is active opens its edit box; another key leaves no header active.</summary>
		private bool OnEditableHeaderKey(Keys key)
		{
			HeaderBase header = this.DisplayLayout.ActiveHeader;
			if (this.headerEditBox != null || header == null)
				return false;
			if (key != Keys.F2 || !this.AllowsHeaderEditing(header))
			{
				this.DisplayLayout.ActiveHeader = null;
				return false;
			}
			this.EditHeader(header);
			return true;
		}
	}
}
