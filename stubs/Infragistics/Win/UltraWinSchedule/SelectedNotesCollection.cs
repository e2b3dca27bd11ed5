// Stand-in for the vendor control library (not its code): the selected notes of a calendar; a change raises AfterSelectedNotesChange.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinSchedule
{
	public class SelectedNotesCollection : IEnumerable<Note>
	{
		private readonly List<Note> notes = new List<Note>();
		private readonly UltraCalendarInfo calendarInfo;

		internal SelectedNotesCollection(UltraCalendarInfo calendarInfo)
		{
			this.calendarInfo = calendarInfo;
		}

		public int Count
		{
			get { return this.notes.Count; }
		}

		public Note this[int index]
		{
			get { return this.notes[index]; }
		}

		public void Add(Note note)
		{
			if (this.notes.Contains(note))
				return;
			this.notes.Add(note);
			this.calendarInfo.OnAfterSelectedNotesChange();
		}

		public void Clear()
		{
			if (this.notes.Count == 0)
				return;
			this.notes.Clear();
			this.calendarInfo.OnAfterSelectedNotesChange();
		}

		public IEnumerator<Note> GetEnumerator()
		{
			return this.notes.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
