/*
 * Puts the owner-grouping properties of an UltraTimelineView behind a separate object holding only
 * a reference to that control. Each accessor forwards in one step, so reads are always current and
 * writes apply immediately, and the read-only OwnerHeadersVisibleResolved sits next to the
 * settable OwnerHeadersVisible.
 */
using Infragistics.Win.UltraWinSchedule;
using System.ComponentModel;
using Infragistics.Win;

namespace Appointment_Grouping_CS
{
    public class UltraTimelineViewAppointmentGroupingProperties
    {
        private UltraTimelineView ultraTimelineView;
        /// <summary>
        /// No null check; a null view makes each later property access throw
        /// NullReferenceException.
        /// </summary>
        public UltraTimelineViewAppointmentGroupingProperties(UltraTimelineView ultraTimelineView)
        {
            this.ultraTimelineView = ultraTimelineView;
        }
        /// <summary>
        /// Expandable so the Owner's own properties can be opened in a property browser.
        /// </summary>
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [LocalDescription("Timeline_ActiveOwner")]
        [Category("AppointmentGrouping")]
        public Owner ActiveOwner
        {
            get
            {
                return this.ultraTimelineView.ActiveOwner;
            }
            set
            {
                this.ultraTimelineView.ActiveOwner = value;
            }
        }
        /// <summary>
        /// Passed to the control as given; this class adds no bounds of its own.
        /// </summary>
        [LocalDescription("Timeline_MaximumOwnersInView")]
        [Category("AppointmentGrouping")]
        public int MaximumOwnersInView
        {
            get
            {
                return this.ultraTimelineView.MaximumOwnersInView;
            }
            set
            {
                this.ultraTimelineView.MaximumOwnersInView = value;
            }
        }   
        [LocalDescription("Timeline_OwnerGroupingStyle")]
        [Category("AppointmentGrouping")]
        public TimelineViewOwnerGroupingStyle OwnerGroupingStyle
        {
            get
            {
                return this.ultraTimelineView.OwnerGroupingStyle;
            }
            set
            {
                this.ultraTimelineView.OwnerGroupingStyle = value;
            }
        }    
        [LocalDescription("Timeline_OwnerHeadersVisible")]
        [Category("AppointmentGrouping")]
        public DefaultableBoolean OwnerHeadersVisible
        {
            get
            {
                return this.ultraTimelineView.OwnerHeadersVisible;
            }
            set
            {
                this.ultraTimelineView.OwnerHeadersVisible = value;
            }
        } 
        /// <summary>
        /// Has no setter, so a property browser shows it as read-only.
        /// </summary>
        [LocalDescription("Timeline_OwnerHeadersVisibleResolved")]
        [Category("AppointmentGrouping")]
        public bool OwnerHeadersVisibleResolved
        {
            get
            {
                return this.ultraTimelineView.OwnerHeadersVisibleResolved;
            }
        } 
    }
}
