/*
 * Wraps one UltraDayView and re-exposes a chosen set of its grouping, column and miscellaneous
 * properties through plain forwarding getters and setters, so this object can be browsed on its
 * own in place of the whole control. No value is cached: each get reads the control at that moment
 * and each set writes straight into it, so changes made elsewhere show up and edits here take
 * effect at once. Properties with only a getter, such as the Resolved and count members, are
 * read-only through this wrapper. The component-model attributes decide how a property browser
 * groups, describes and expands each entry.
 */
using Infragistics.Win.UltraWinSchedule;
using System.ComponentModel;
using Infragistics.Win;

namespace Appointment_Grouping_CS
{
    public class UltraDayViewAppointmentGroupingProperties
    {
        /// <summary>
        /// The only state; every property reads and writes through this reference, which is set
        /// once in the constructor and never replaced.
        /// </summary>
        private UltraDayView ultraDayView;
        /// <summary>
        /// Expects a non-null view; it is not checked, so a null one surfaces as a
        /// NullReferenceException on the first property access rather than here.
        /// </summary>
        public UltraDayViewAppointmentGroupingProperties(UltraDayView ultraDayView)
        {
            this.ultraDayView = ultraDayView;
        }
        /// <summary>
        /// ExpandableObjectConverter lets a property browser open the Owner into its own
        /// sub-properties instead of showing it as one opaque value.
        /// </summary>
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [LocalDescription("DayView_ActiveOwner")]
        [Category("AppointmentGrouping")]
        public Owner ActiveOwner
        {
            get
            {
                return this.ultraDayView.ActiveOwner;
            }
            set
            {
                this.ultraDayView.ActiveOwner = value;
            }
        }
        /// <summary>
        /// Category places this entry under the AppointmentGrouping heading alongside the other
        /// grouping members; the last two properties below use Misc instead.
        /// </summary>
        [LocalDescription("DayView_AllowColumnResizing")]
        [Category("AppointmentGrouping")]
        public DefaultableBoolean AllowColumnResizing
        {
            get
            {
                return this.ultraDayView.AllowColumnResizing;
            }
            set
            {
                this.ultraDayView.AllowColumnResizing = value;
            }
        }
        /// <summary>
        /// Read-only, since there is no setter; it is a plain bool rather than the
        /// DefaultableBoolean of AllowColumnResizing above, and is whatever the control reports at
        /// read time.
        /// </summary>
        [LocalDescription("DayView_AllowColumnResizingResolved")]
        [Category("AppointmentGrouping")]
        public bool AllowColumnResizingResolved
        {
            get
            {
                return this.ultraDayView.AllowColumnResizingResolved;
            }
        }
        [LocalDescription("DayView_ColumnScrolling")]
        [Category("AppointmentGrouping")]
        public DayViewColumnScrolling ColumnScrolling
        {
            get
            {
                return this.ultraDayView.ColumnScrolling;
            }
            set
            {
                this.ultraDayView.ColumnScrolling = value;
            }
        }
        [LocalDescription("DayView_GroupingStyle")]
        [Category("AppointmentGrouping")]
        public DayViewGroupingStyle GroupingStyle
        {
            get
            {
                return this.ultraDayView.GroupingStyle;
            }
            set
            {
                this.ultraDayView.GroupingStyle = value;
            }
        }
        /// <summary>
        /// Hands back whatever the control's InViewColumns returns; the converter lets it expand in
        /// a property browser, and the lack of a setter only stops the property itself being
        /// assigned.
        /// </summary>
        [LocalDescription("DayView_InViewColumns")]
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [Category("AppointmentGrouping")]
        public InViewColumnsCollection InViewColumns
        {
            get
            {
                return this.ultraDayView.InViewColumns;
            }
        }
        /// <summary>
        /// This and the next two counts are read-only; each read goes to the control again, so the
        /// number can differ between reads as the view changes.
        /// </summary>
        [LocalDescription("DayView_InViewColumnCount")]
        [Category("AppointmentGrouping")]
        public int InViewColumnCount
        {
            get
            {
                return this.ultraDayView.InViewColumnCount;
            }
        }
        [LocalDescription("DayView_InViewGroupCount")]
        [Category("AppointmentGrouping")]
        public int InViewGroupCount
        {
            get
            {
                return this.ultraDayView.InViewGroupCount;
            }
        }
        [LocalDescription("DayView_LogicalColumnCount")]
        [Category("AppointmentGrouping")]
        public int LogicalColumnCount
        {
            get
            {
                return this.ultraDayView.LogicalColumnCount;
            }
        }
        /// <summary>
        /// The setter passes the value straight to the control with no range check here; any
        /// validation or rejection is the control's.
        /// </summary>
        [LocalDescription("DayView_MaximumVisibleDays")]
        [Category("AppointmentGrouping")]
        public int MaximumVisibleDays
        {
            get
            {
                return this.ultraDayView.MaximumVisibleDays;
            }
            set
            {
                this.ultraDayView.MaximumVisibleDays = value;
            }
        }
        [LocalDescription("DayView_MaximumVisibleDaysResolved")]
        [Category("AppointmentGrouping")]
        public int MaximumVisibleDaysResolved
        {
            get
            {
                return this.ultraDayView.MaximumVisibleDaysResolved;
            }
        }
        [LocalDescription("DayView_MinimumColumnWidth")]
        [Category("AppointmentGrouping")]
        public int MinimumColumnWidth
        {
            get
            {
                return this.ultraDayView.MinimumColumnWidth;
            }
            set
            {
                this.ultraDayView.MinimumColumnWidth = value;
            }
        }
        [LocalDescription("DayView_PreferredColumnWidth")]
        [Category("AppointmentGrouping")]
        public int PreferredColumnWidth
        {
            get
            {
                return this.ultraDayView.PreferredColumnWidth;
            }
            set
            {
                this.ultraDayView.PreferredColumnWidth = value;
            }
        }
        [LocalDescription("DayView_PreferredInViewColumnCount")]
        [Category("AppointmentGrouping")]
        public int PreferredInViewColumnCount
        {
            get
            {
                return this.ultraDayView.PreferredInViewColumnCount;
            }
            set
            {
                this.ultraDayView.PreferredInViewColumnCount = value;
            }
        }
        [LocalDescription("DayView_PreferredInViewGroupCount")]
        [Category("AppointmentGrouping")]
        public int PreferredInViewGroupCount
        {
            get
            {
                return this.ultraDayView.PreferredInViewGroupCount;
            }
            set
            {
                this.ultraDayView.PreferredInViewGroupCount = value;
            }
        }
        [LocalDescription("DayView_ShowOwnerHeader")]
        [Category("AppointmentGrouping")]
        public DefaultableBoolean ShowOwnerHeader
        {
            get
            {
                return this.ultraDayView.ShowOwnerHeader;
            }
            set
            {
                this.ultraDayView.ShowOwnerHeader = value;
            }
        }
        [LocalDescription("DayView_ShowOwnerHeaderResolved")]
        [Category("AppointmentGrouping")]
        public bool ShowOwnerHeaderResolved
        {
            get
            {
                return this.ultraDayView.ShowOwnerHeaderResolved;
            }
        } 
        /// <summary>
        /// Misc category keeps this apart from the grouping entries in a categorized property
        /// browser.
        /// </summary>
        [LocalDescription("DayView_AutoAppointmentCreate")]
        [Category("Misc")]
        public bool AutoAppointmentCreate
        {
            get
            {
                return this.ultraDayView.AutoAppointmentCreate;
            }
            set
            {
                this.ultraDayView.AutoAppointmentCreate = value;
            }
        }
        [LocalDescription("DayView_TimeSlotDescriptorLabelStyle")]
        [Category("Misc")]
        public TimeSlotDescriptorLabelStyle TimeSlotDescriptorLabelStyle
        {
            get
            {
                return this.ultraDayView.TimeSlotDescriptorLabelStyle;
            }
            set
            {
                this.ultraDayView.TimeSlotDescriptorLabelStyle = value;
            }
        }
    }
}
