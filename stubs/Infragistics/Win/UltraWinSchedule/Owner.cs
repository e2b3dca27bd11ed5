// Stand-in for the vendor control library (not its code): a person or resource whose appointments a calendar shows.
namespace Infragistics.Win.UltraWinSchedule
{
	public class Owner
	{
		public Owner(string key, string name)
		{
			this.Key = key;
			this.Name = name;
		}

		public string Key { get; private set; }
		public string Name { get; set; }
		private bool visible = true;

		/// <summary>Whether the views show the owner; a change raises the calendar's CalendarInfoChanged (the owners
		/// collection, triggered by the owner's Visible).</summary>
		public bool Visible
		{
			get { return this.visible; }
			set
			{
				if (value == this.visible)
					return;
				this.visible = value;
				if (this.CalendarInfo != null)
					this.CalendarInfo.OnCalendarInfoChanged(new Infragistics.Shared.PropChangeInfo(this.CalendarInfo.Owners, PropertyIds.Owners, new Infragistics.Shared.PropChangeInfo(this, PropertyIds.Visible)));
			}
		}
		/// <summary>Whether this is the calendar's unassigned owner (key "").</summary>
		public bool IsUnassigned
		{
			get { return this.CalendarInfo != null && this.CalendarInfo.Owners.UnassignedOwner == this; }
		}
		public string EmailAddress { get; set; }

		/// <summary>The calendar whose owners hold this owner.</summary>
		public UltraCalendarInfo CalendarInfo { get; internal set; }

		/// <summary>The owner's color scheme in the look (the stand-in gives every owner the look's default scheme).</summary>
		public Outlook2007ColorScheme GetResolvedOutlook2007ColorScheme(UltraCalendarLook calendarLook)
		{
			return calendarLook.Outlook2007ColorSchemes.DefaultScheme;
		}

		/// <summary>The owner's own color scheme (null: the look's).</summary>
		public Outlook2007ColorScheme Outlook2007ColorScheme { get; set; }

		/// <summary>The owner's settings for each day of the week, for single dates and for recurring dates.</summary>
		public DayOfWeekSettingsCollection DayOfWeekSettings { get; } = new DayOfWeekSettingsCollection();
		public OwnerDateSettingsCollection DateSettings { get; } = new OwnerDateSettingsCollection();

		private OwnerRecurringDateSettingsCollection recurringDateSettings;

		/// <summary>A change of one of its recurrences raises SubObjectPropChanged (the settings, triggered by the recurrence).</summary>
		public OwnerRecurringDateSettingsCollection RecurringDateSettings
		{
			get
			{
				if (this.recurringDateSettings == null)
				{
					this.recurringDateSettings = new OwnerRecurringDateSettingsCollection();
					this.recurringDateSettings.RecurrenceChanged = settings =>
					{
						if (this.SubObjectPropChanged != null)
							this.SubObjectPropChanged(new Infragistics.Shared.PropChangeInfo(settings, PropertyIds.RecurringDateSettings, new Infragistics.Shared.PropChangeInfo(settings.Recurrence, PropertyIds.Recurrence)));
					};
				}
				return this.recurringDateSettings;
			}
		}

		public event Infragistics.Shared.SubObjectPropChangeEventHandler SubObjectPropChanged;

		private AppearanceBase workingHourTimeSlotAppearance;
		private AppearanceBase nonWorkingHourTimeSlotAppearance;

		public bool HasWorkingHourTimeSlotAppearance
		{
			get { return this.workingHourTimeSlotAppearance != null; }
		}

		public AppearanceBase WorkingHourTimeSlotAppearance
		{
			get { return this.workingHourTimeSlotAppearance ?? (this.workingHourTimeSlotAppearance = new Infragistics.Win.Appearance()); }
			set { this.workingHourTimeSlotAppearance = value; }
		}

		public bool HasNonWorkingHourTimeSlotAppearance
		{
			get { return this.nonWorkingHourTimeSlotAppearance != null; }
		}

		public AppearanceBase NonWorkingHourTimeSlotAppearance
		{
			get { return this.nonWorkingHourTimeSlotAppearance ?? (this.nonWorkingHourTimeSlotAppearance = new Infragistics.Win.Appearance()); }
			set { this.nonWorkingHourTimeSlotAppearance = value; }
		}

		/// <summary>Writes the day of week, date and recurring date settings (work days, working hours, time range appearances' back colors) to the stream.</summary>
		public void SaveDateSettings(System.IO.Stream stream)
		{
			System.IO.BinaryWriter writer = new System.IO.BinaryWriter(stream);
			for (int day = 0; day < 7; day++)
			{
				DayOfWeekSettings settings = this.DayOfWeekSettings[(System.DayOfWeek)day];
				writer.Write(settings.WorkDayStartTime.Ticks);
				writer.Write(settings.WorkDayEndTime.Ticks);
				WriteTimeSlotSettings(writer, settings);
			}
			writer.Write(this.DateSettings.Count);
			foreach (OwnerDateSettings settings in this.DateSettings)
			{
				writer.Write(settings.Date.Ticks);
				WriteTimeSlotSettings(writer, settings);
			}
			writer.Write(this.RecurringDateSettings.Count);
			foreach (OwnerRecurringDateSettings settings in this.RecurringDateSettings)
			{
				writer.Write(settings.Recurrence.RangeStartDate.Ticks);
				writer.Write(settings.Recurrence.RangeEndDate.Ticks);
				writer.Write((int)settings.Recurrence.PatternDaysOfWeek);
				WriteTimeSlotSettings(writer, settings);
			}
			writer.Flush();
		}

		/// <summary>Replaces the date settings with those SaveDateSettings wrote to the stream.</summary>
		public void LoadDateSettings(System.IO.Stream stream)
		{
			System.IO.BinaryReader reader = new System.IO.BinaryReader(stream);
			this.DayOfWeekSettings.Clear();
			for (int day = 0; day < 7; day++)
			{
				DayOfWeekSettings settings = this.DayOfWeekSettings[(System.DayOfWeek)day];
				settings.WorkDayStartTime = new System.DateTime(reader.ReadInt64());
				settings.WorkDayEndTime = new System.DateTime(reader.ReadInt64());
				ReadTimeSlotSettings(reader, settings);
			}
			this.DateSettings.Clear();
			for (int count = reader.ReadInt32(); count > 0; count--)
				ReadTimeSlotSettings(reader, this.DateSettings.Add(new System.DateTime(reader.ReadInt64())));
			this.RecurringDateSettings.Clear();
			for (int count = reader.ReadInt32(); count > 0; count--)
			{
				DateRecurrence recurrence = new DateRecurrence(new System.DateTime(reader.ReadInt64()));
				recurrence.RangeEndDate = new System.DateTime(reader.ReadInt64());
				recurrence.PatternDaysOfWeek = (RecurrencePatternDaysOfWeek)reader.ReadInt32();
				ReadTimeSlotSettings(reader, this.RecurringDateSettings.Add(recurrence));
			}
			// The views draw the loaded working hours.
			if (this.CalendarInfo != null)
				this.CalendarInfo.OnViewChanged();
		}

		private static void WriteTimeSlotSettings(System.IO.BinaryWriter writer, TimeSlotSettings settings)
		{
			writer.Write((int)settings.IsWorkDay);
			writer.Write(settings.WorkingHours.Count);
			foreach (TimeRange range in settings.WorkingHours)
			{
				writer.Write(range.StartTime.Ticks);
				writer.Write(range.EndTime.Ticks);
			}
			writer.Write(settings.TimeRangeAppearances.Count);
			foreach (TimeRangeAppearance item in settings.TimeRangeAppearances)
			{
				writer.Write(item.TimeRange.StartTime.Ticks);
				writer.Write(item.TimeRange.EndTime.Ticks);
				writer.Write(item.Appearance.BackColor.ToArgb());
			}
		}

		private static void ReadTimeSlotSettings(System.IO.BinaryReader reader, TimeSlotSettings settings)
		{
			settings.IsWorkDay = (DefaultableBoolean)reader.ReadInt32();
			settings.WorkingHours.Clear();
			for (int count = reader.ReadInt32(); count > 0; count--)
				settings.WorkingHours.Add(new TimeRange(new System.TimeSpan(reader.ReadInt64()), new System.TimeSpan(reader.ReadInt64())));
			settings.TimeRangeAppearances.Clear();
			for (int count = reader.ReadInt32(); count > 0; count--)
			{
				TimeRange range = new TimeRange(new System.TimeSpan(reader.ReadInt64()), new System.TimeSpan(reader.ReadInt64()));
				settings.TimeRangeAppearances.Add(range, new Infragistics.Win.Appearance()).Appearance.BackColor = System.Drawing.Color.FromArgb(reader.ReadInt32());
			}
		}

		public override string ToString()
		{
			return this.Name;
		}
	}
}
