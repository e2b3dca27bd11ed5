/*
 * Exposes an owner's time slot settings to a property grid through wrapper objects whose
 * properties forward to the wrapped settings, so grid edits change those settings directly.
 * CreateInstance picks the wrapper class from the runtime type of the settings, and each subclass
 * adds the members of its settings type. Working hours and time range appearances are shown as
 * read-only lists of text, rebuilt on every read. A recurrence is edited in a modal
 * RecurrenceDialog, and the result is copied into the settings' existing recurrence.
 */
using System;
using System.ComponentModel;
using System.Collections.Generic;
using Infragistics.Shared;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using System.Windows.Forms;
using System.Drawing.Design;
using Infragistics.Win.UltraWinSchedule.Samples.Properties;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
    /// <summary>
    /// Wrapper class for the properties that a TimeSlotSettings object has
    /// </summary>
    public class OwnerTimeSlotSettingsPropertyGridWrapper
    {
        #region TimeRangesTypeConverter, TimeRangeStrings

        /// <summary>
        /// Names each expanded item in the grid by its position, so the item at index 2 is labelled
        /// "this[2]".
        /// </summary>
        public class TimeRangesTypeConverter : ExpandableCollectionConverter
        {
            protected override string GetItemName(int index, object item, int count)
            {
                return string.Format("this[{0}]", index);
            }
        }

        /// <summary>
        /// The attached editor reports no edit style, so the grid shows the list only as expandable
        /// text, with no button to open a collection editor.
        /// </summary>
        [Editor(typeof(NoEllipsisTypeEditor), typeof(UITypeEditor))]
        public class TimeRangesStringCollection : List<string>
        {
            /// <summary>
            /// Stores the range's text form, the same ToString(true) call used for grid headings,
            /// so the list holds text rather than live TimeRange objects.
            /// </summary>
            public void Add(TimeRange timeRange)
            {
                this.Add(timeRange.ToString(true));
            }

            /// <summary>
            /// Gives the summary shown on the collapsed row: 0 items yields "(none)", 1 yields "1
            /// TimeRange" and 3 yields "3 TimeRanges".
            /// </summary>
            public override string ToString()
            {
                int count = this.Count;
                string s = count > 1 ? "s" : string.Empty;
                return count == 0 ? "(none)" : string.Format("{0} TimeRange{1}", count, s);
            }
        }

        /// <summary>
        /// An edit style of None means the grid shows neither a drop-down arrow nor an ellipsis
        /// button for the value.
        /// </summary>
        public class NoEllipsisTypeEditor : UITypeEditor
        {
            public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
            {
                return UITypeEditorEditStyle.None;
            }
        }
        #endregion // TimeRangesTypeConverter, TimeRangeStrings

        #region Member Variables

        /// <summary>
        /// Shared with the subclasses; every forwarding property in this class reads or writes this
        /// object.
        /// </summary>
        protected OwnerTimeSlotSettings Settings;

        /// <summary>
        /// Each list is created once and then cleared and refilled on every read, so it always
        /// matches the current settings; changes made to a returned list are never written back.
        /// </summary>
        TimeRangesStringCollection _workingHourStrings;
        TimeRangesStringCollection _timeRangeAppearancesStrings;

        #endregion // Member Variables

        #region Constructor
        public OwnerTimeSlotSettingsPropertyGridWrapper(OwnerTimeSlotSettings settings)
        {
            this.Settings = settings;
        }
        #endregion // Constructor

        #region Properties

        /// <summary>
        /// Reads and writes IsWorkDay on the settings object with no conversion.
        /// </summary>
        [Category("WorkDay")]
        [LocalDescription("OwnerTimeSlot_IsWorkDay")]
        public DefaultableBoolean IsWorkDay
        {
            get
            {
                return this.Settings.IsWorkDay;
            }
            set
            {
                this.Settings.IsWorkDay = value;
            }
        }

        [Category("Info")]
        [LocalDescription("OwnerTimeSlot_WorkingHours")]
        [TypeConverter(typeof(TimeRangesTypeConverter))]
        public TimeRangesStringCollection WorkingHours
        {
            // A second read clears the list returned by the first read, so a caller holding the
            // earlier list sees its contents replaced.
            get
            {
                if (null == this._workingHourStrings)
                {
                    this._workingHourStrings = new TimeRangesStringCollection();
                }
                else
                {
                    this._workingHourStrings.Clear();
                }

                // Items appear in the order the settings enumerate their working hours.
                foreach (TimeRange workRange in this.Settings.WorkingHours)
                {
                    this._workingHourStrings.Add(workRange);
                }

                return this._workingHourStrings;
            }
        }

        [Category("Info")]
        [LocalDescription("OwnerTimeSlot_TimeRangeAppearances")]
        [TypeConverter(typeof(TimeRangesTypeConverter))]
        public TimeRangesStringCollection TimeRangeAppearances
        {
            get
            {
                if (null == this._timeRangeAppearancesStrings)
                {
                    this._timeRangeAppearancesStrings = new TimeRangesStringCollection();
                }
                else
                {
                    this._timeRangeAppearancesStrings.Clear();
                }

                // Only the time range of each appearance is listed, not its appearance values.
                foreach (TimeRangeAppearance timeRangeAppearance in this.Settings.TimeRangeAppearances)
                {
                    this._timeRangeAppearancesStrings.Add(timeRangeAppearance.TimeRange);
                }

                return this._timeRangeAppearancesStrings;
            }
        }
        #endregion // Properties

        #region CreateInstance

        /// <summary>
        /// Returns null for null input. Recognised settings types get the subclass that adds their
        /// own members, and any other type gets this base wrapper, which has only IsWorkDay and the
        /// two lists.
        /// </summary>
        public static OwnerTimeSlotSettingsPropertyGridWrapper CreateInstance(OwnerTimeSlotSettings ownerTimeSlotSettings)
        {
            if (null == ownerTimeSlotSettings)
                return null;

            if (ownerTimeSlotSettings is DayOfWeekSettings)
                return new OwnerDayOfWeekSettingsPropertyGridWrapper(ownerTimeSlotSettings as DayOfWeekSettings);

            if (ownerTimeSlotSettings is OwnerDateSettings)
                return new OwnerDateSettingsPropertyGridWrapper(ownerTimeSlotSettings as OwnerDateSettings);

            if (ownerTimeSlotSettings is OwnerRecurringDateSettings)
                return new OwnerRecurringDateSettingsPropertyGridWrapper(ownerTimeSlotSettings as OwnerRecurringDateSettings);

            return new OwnerTimeSlotSettingsPropertyGridWrapper(ownerTimeSlotSettings);
        }
        #endregion // CreateInstance
    }


    /// <summary>
    /// Wrapper class for the properties that a DayOfWeekSettings object has
    /// </summary>
    public class OwnerDayOfWeekSettingsPropertyGridWrapper : OwnerTimeSlotSettingsPropertyGridWrapper
    {
        #region Member Variables

        /// <summary>
        /// Typed copy of the same object held in Settings, so day-of-week members can be reached
        /// without casting.
        /// </summary>
        private readonly DayOfWeekSettings _dayOfWeekSettings;

        #endregion // Member Variables

        #region Constructor
        public OwnerDayOfWeekSettingsPropertyGridWrapper(DayOfWeekSettings dayOfWeekSettings)
            : base(dayOfWeekSettings)
        {
            this._dayOfWeekSettings = dayOfWeekSettings;
        }
        #endregion // Constructor

        #region Properties

        /// <summary>
        /// Both times pass straight through to the settings. The type converter and drop-down
        /// editor control how the grid shows and edits the value.
        /// </summary>
        [Category("WorkDay")]
        [LocalDescription("OwnerDayOfWeek_WorkDayStartTime")]
        [TypeConverter(typeof(TimeTypeConverter))]
        [Editor(typeof(TimeUIEditorDropdown), typeof(UITypeEditor))]
        public DateTime WorkDayStartTime
        {
            get { return this._dayOfWeekSettings.WorkDayStartTime; }
            set { this._dayOfWeekSettings.WorkDayStartTime = value; }
        }

        [Category("WorkDay")]
        [LocalDescription("OwnerDayOfWeek_WorkDayEndTime")]
        [TypeConverter(typeof(TimeTypeConverter))]
        [Editor(typeof(TimeUIEditorDropdown), typeof(UITypeEditor))]
        public DateTime WorkDayEndTime
        {
            get { return this._dayOfWeekSettings.WorkDayEndTime; }
            set { this._dayOfWeekSettings.WorkDayEndTime = value; }
        }

        /// <summary>
        /// Getter only, so the grid shows the day but cannot change it.
        /// </summary>
        [Category("Info")]
        [LocalDescription("OwnerDayOfWeek_DayOfTheWeek")]
        public DayOfWeek DayOfTheWeek
        {
            get { return this._dayOfWeekSettings.DayOfTheWeek; }
        }
        #endregion // Properties
    }


    /// <summary>
    /// Wrapper class for the properties that an OwnerDateSettings object has
    /// </summary>
    public class OwnerDateSettingsPropertyGridWrapper : OwnerTimeSlotSettingsPropertyGridWrapper
    {
        #region Member Variables
     
        private readonly OwnerDateSettings _dateSettings;

        #endregion Member Variables

        #region Constructor

        public OwnerDateSettingsPropertyGridWrapper(OwnerDateSettings dateSettings)
            : base(dateSettings)
        {
            this._dateSettings = dateSettings;
        }
        
        #endregion // Constructor

        #region Properties

        
        /// <summary>
        /// Getter only; the grid shows the date but cannot change it.
        /// </summary>
        [Category("Info")]
        [LocalDescription("OwnerDate_Date")]
        public DateTime Date
        {
            get { return this._dateSettings.Date; }
        }

        #endregion // Properties
    }


    /// <summary>
    /// Wrapper class for the properties that an OwnerRecurringDateSettings object has
    /// </summary>
    public class OwnerRecurringDateSettingsPropertyGridWrapper : OwnerTimeSlotSettingsPropertyGridWrapper
    {
        #region Member Variables
     
        private readonly OwnerRecurringDateSettings _dateSettings;

        #endregion Member Variables

        #region Constructor

        public OwnerRecurringDateSettingsPropertyGridWrapper(OwnerRecurringDateSettings dateSettings)
            : base(dateSettings)
        {
            this._dateSettings = dateSettings;
        }
        
        #endregion // Constructor

        #region Properties

        /// <summary>
        /// Read from the live recurrence on every get, so the text follows edits made through the
        /// Recurrence property.
        /// </summary>
        [Category("Info")]
        [LocalDescription("OwnerRecurring_RecurrenceDescription")]
        public string RecurrenceDescription
        {
            get { return this._dateSettings.Recurrence.Description; }
        }
	
        [Category("Recurrence")]
        [LocalDescription("OwnerRecurring_Recurrence")]
        [Editor(typeof(RecurrenceTypeEditor), typeof(UITypeEditor))]
        public DateRecurrence Recurrence
        {
            get { return this._dateSettings.Recurrence; }
            // The settings keep their own recurrence object: null resets it, and any other value
            // has its settings copied in rather than replacing the object.
            set
            {
                if (null == value)
                {
                    this._dateSettings.Recurrence.Reset();
                    return;
                }

                this._dateSettings.Recurrence.InitializeFrom(value);
            }
        }

        /// <summary>
        /// Returning false from this ShouldSerialize method marks Recurrence as never differing
        /// from its default, so the grid does not show it in bold.
        /// </summary>
        protected bool ShouldSerializeRecurrence()
        {
            return false;
        }

        #endregion // Properties

        #region RecurrenceTypeEditor
        public class RecurrenceTypeEditor : UITypeEditor
        {
            public override UITypeEditorEditStyle GetEditStyle(ITypeDescriptorContext context)
            {
                return UITypeEditorEditStyle.Modal;
            }

            /// <summary>
            /// Only a DateRecurrence opens the dialog. OK returns the dialog's recurrence, which
            /// the grid then passes to the Recurrence setter; Cancel, or any other kind of value,
            /// returns the value unchanged.
            /// </summary>
            public override object EditValue(ITypeDescriptorContext context, IServiceProvider provider, object value)
            {
                if (value is DateRecurrence)
                {
                    using (RecurrenceDialog dlg = new RecurrenceDialog(value as DateRecurrence))
                    {
                        // The return value of ShowDialog is ignored; the dialog's own Result
                        // property decides whether the edit is kept.
                        dlg.ShowDialog();

                        if (RecurrenceDialogResult.OK == dlg.Result)
                            return dlg.DateRecurrence;
                    }
                }
                
                return value;
            }
        }
        #endregion // RecurrenceTypeEditor
    }
}
