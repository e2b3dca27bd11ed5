// Stand-in for the vendor control library (not its code): the notes of a calendar; the calendar redraws its views on each change.
using System;
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinSchedule
{
	public class NotesCollection : ObservableCollection<Note>
	{
		public Note Add(DateTime date, string description)
		{
			Note note = new Note(date, description);
			this.Add(note);
			return note;
		}
	}
}
