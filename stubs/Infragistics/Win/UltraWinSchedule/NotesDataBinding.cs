// Stand-in for the vendor control library (not its code): how a calendar's notes are bound to a data source.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// Each row of the bound list becomes a note of the calendar (its date, description, data key and the owner whose key
	/// the row names). The notes are made again when the data source or a member changes, and when the list changes.
	/// </summary>
	public class NotesDataBinding
	{
		private readonly List<Note> bound = new List<Note>();
		private object dataSource;
		private string dateMember, descriptionMember, dataKeyMember, ownerKeyMember;

		public Control BindingContextControl { get; set; }

		/// <summary>The calendar the notes are made in.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }

		public object DataSource { get { return this.dataSource; } set { this.dataSource = value; this.Bind(); } }
		public string DateMember { get { return this.dateMember; } set { this.dateMember = value; this.Bind(); } }
		public string DescriptionMember { get { return this.descriptionMember; } set { this.descriptionMember = value; this.Bind(); } }
		public string DataKeyMember { get { return this.dataKeyMember; } set { this.dataKeyMember = value; this.Bind(); } }
		public string OwnerKeyMember { get { return this.ownerKeyMember; } set { this.ownerKeyMember = value; this.Bind(); } }

		/// <summary>The rows of a data source: the member's list, or a data set's first table when no member is named.</summary>
		internal static IList GetRows(object dataSource, string dataMember)
		{
			DataSet dataSet = dataSource as DataSet;
			if (dataSet != null && string.IsNullOrEmpty(dataMember) && dataSet.Tables.Count > 0)
				return ((IListSource)dataSet.Tables[0]).GetList();
			return ListBindingHelper.GetList(dataSource, dataMember) as IList;
		}

		private IBindingList boundList;

		private void OnListChanged(object sender, ListChangedEventArgs e)
		{
			if (e.ListChangedType != ListChangedType.PropertyDescriptorAdded && e.ListChangedType != ListChangedType.PropertyDescriptorChanged && e.ListChangedType != ListChangedType.PropertyDescriptorDeleted)
				this.Bind();
		}

		private void Bind()
		{
			UltraCalendarInfo calendar = this.CalendarInfo;
			if (calendar == null || this.dataSource == null || string.IsNullOrEmpty(this.dateMember))
				return;
			foreach (Note note in this.bound)
				calendar.Notes.Remove(note);
			this.bound.Clear();
			IList list = GetRows(this.dataSource, null);
			// The notes follow the list: a row added, removed or changed there makes them again.
			if (this.boundList != list)
			{
				if (this.boundList != null)
					this.boundList.ListChanged -= this.OnListChanged;
				this.boundList = list as IBindingList;
				if (this.boundList != null)
					this.boundList.ListChanged += this.OnListChanged;
			}
			if (list == null)
				return;
			PropertyDescriptorCollection properties = ListBindingHelper.GetListItemProperties(list);
			foreach (object row in list)
			{
				object date = AppointmentsDataBinding.Value(properties, row, this.dateMember);
				if (!(date is DateTime))
					continue;
				Note note = new Note((DateTime)date, AppointmentsDataBinding.Value(properties, row, this.descriptionMember) as string);
				note.DataKey = AppointmentsDataBinding.Value(properties, row, this.dataKeyMember);
				string ownerKey = AppointmentsDataBinding.Value(properties, row, this.ownerKeyMember) as string;
				note.Owner = ownerKey == null ? null : calendar.Owners[ownerKey];
				calendar.Notes.Add(note);
				this.bound.Add(note);
			}
		}
	}
}
