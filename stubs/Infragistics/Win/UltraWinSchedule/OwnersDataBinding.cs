// Stand-in for the vendor control library (not its code): how a calendar's owners are bound to a data source.
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinSchedule
{
	/// <summary>
	/// Each row of the bound list becomes an owner of the calendar, raising OwnerDataInitialized; a row whose key is
	/// missing or already taken raises OwnerDataError instead. The owners are made again when the binding, a member or
	/// the list changes.
	/// </summary>
	public class OwnersDataBinding
	{
		private readonly List<Owner> bound = new List<Owner>();
		private IBindingList listWatched;
		private string keyMember, nameMember, emailAddressMember, visibleMember;

		public Control BindingContextControl { get; set; }

		/// <summary>The calendar the owners are made in.</summary>
		internal UltraCalendarInfo CalendarInfo { get; set; }

		private object dataSource;

		/// <summary>The list of owner rows (a data set without a data member gives its first table); setting it makes the owners again.</summary>
		public object DataSource { get { return this.dataSource; } set { this.dataSource = value; this.Bind(); } }
		public string DataMember { get; private set; }

		public string KeyMember { get { return this.keyMember; } set { this.keyMember = value; this.Bind(); } }
		public string NameMember { get { return this.nameMember; } set { this.nameMember = value; this.Bind(); } }
		public string EmailAddressMember { get { return this.emailAddressMember; } set { this.emailAddressMember = value; this.Bind(); } }
		public string VisibleMember { get { return this.visibleMember; } set { this.visibleMember = value; this.Bind(); } }
		public string AllPropertiesMember { get; set; }

		public void SetDataBinding(object dataSource, string dataMember)
		{
			this.dataSource = dataSource;
			this.DataMember = dataMember;
			this.Bind();
		}

		private void OnListChanged(object sender, ListChangedEventArgs e)
		{
			this.Bind();
		}

		/// <summary>Makes the calendar's bound owners again from the list's rows.</summary>
		private void Bind()
		{
			UltraCalendarInfo calendar = this.CalendarInfo;
			if (calendar == null || this.DataSource == null || string.IsNullOrEmpty(this.keyMember))
				return;
			IList list = NotesDataBinding.GetRows(this.DataSource, this.DataMember);
			if (this.listWatched != null)
				this.listWatched.ListChanged -= this.OnListChanged;
			this.listWatched = list as IBindingList;
			if (this.listWatched != null)
				this.listWatched.ListChanged += this.OnListChanged;
			// An owner whose key is still listed is kept (the same object, with what the calendar set on it that no member binds).
			System.Collections.Generic.Dictionary<string, Owner> previous = new System.Collections.Generic.Dictionary<string, Owner>();
			foreach (Owner owner in this.bound)
			{
				previous[owner.Key] = owner;
				calendar.Owners.Remove(owner);
			}
			this.bound.Clear();
			if (list == null)
				return;
			PropertyDescriptorCollection properties = ListBindingHelper.GetListItemProperties(list);
			foreach (object row in list)
			{
				string key = AppointmentsDataBinding.Value(properties, row, this.keyMember) as string;
				if (string.IsNullOrEmpty(key) || calendar.Owners.Exists(key))
				{
					calendar.OnOwnerDataError(new OwnerDataErrorEventArgs(OwnersDataBindingPropertyId.Key, key, "The owner key '" + key + "' is missing or already used."));
					continue;
				}
				Owner owner;
				if (previous.TryGetValue(key, out owner))
				{
					previous.Remove(key);
					if (!string.IsNullOrEmpty(this.nameMember))
						owner.Name = AppointmentsDataBinding.Value(properties, row, this.nameMember) as string;
					if (!string.IsNullOrEmpty(this.emailAddressMember))
						owner.EmailAddress = AppointmentsDataBinding.Value(properties, row, this.emailAddressMember) as string;
					if (!string.IsNullOrEmpty(this.visibleMember))
						owner.Visible = AppointmentsDataBinding.Value(properties, row, this.visibleMember) as bool? ?? true;
				}
				else
				{
					owner = new Owner(key, AppointmentsDataBinding.Value(properties, row, this.nameMember) as string);
					owner.EmailAddress = AppointmentsDataBinding.Value(properties, row, this.emailAddressMember) as string;
					owner.Visible = AppointmentsDataBinding.Value(properties, row, this.visibleMember) as bool? ?? true;
				}
				calendar.OnOwnerDataInitialized(new OwnerDataInitializedEventArgs(owner));
				calendar.Owners.Add(owner);
				this.bound.Add(owner);
			}
		}
	}
}
