/*
 * Forwards a small set of owner-related properties of an UltraMonthViewSingleBase, the field's
 * declared type, so any control of that type or a derived one can be wrapped the same way. Every
 * getter reads the control live and every setter writes to it at once; nothing is stored besides
 * the reference. ShowOwnerHeaderResolved has no setter and so is read-only here.
 */
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win;
using System.ComponentModel;

namespace Appointment_Grouping_CS
{
    public class UltraMonthViewSingleBaseAppointmentGroupingProperties
    {
        private UltraMonthViewSingleBase ultraMonthViewSingleBase;
        /// <summary>
        /// Takes the view without a null check; a null argument only fails, with
        /// NullReferenceException, when a property is first read or written.
        /// </summary>
        public UltraMonthViewSingleBaseAppointmentGroupingProperties(UltraMonthViewSingleBase ultraMonthViewSingleBase)
        {
            this.ultraMonthViewSingleBase = ultraMonthViewSingleBase;
        }
        /// <summary>
        /// The converter lets a property browser expand the active Owner into its members.
        /// </summary>
        [TypeConverter(typeof(ExpandableObjectConverter))]
        [LocalDescription("MonthView_ActiveOwner")]
        [Category("AppointmentGrouping")]
        public Owner ActiveOwner
        {
            get
            {
                return this.ultraMonthViewSingleBase.ActiveOwner;
            }
            set
            {
                this.ultraMonthViewSingleBase.ActiveOwner = value;
            }
        }
        /// <summary>
        /// Whatever int is assigned goes to the control unchanged; limits, if any, are enforced
        /// there, not in this wrapper.
        /// </summary>
        [LocalDescription("MonthView_MaximumOwnersInView")]
        [Category("AppointmentGrouping")]
        public int MaximumOwnersInView
        {
            get
            {
                return this.ultraMonthViewSingleBase.MaximumOwnersInView;
            }
            set
            {
                this.ultraMonthViewSingleBase.MaximumOwnersInView = value;
            }
        }        
        [LocalDescription("MonthView_OwnerDisplayStyle")]
        [Category("AppointmentGrouping")]
        public OwnerDisplayStyle OwnerDisplayStyle
        {
            get
            {
                return this.ultraMonthViewSingleBase.OwnerDisplayStyle;
            }
            set
            {
                this.ultraMonthViewSingleBase.OwnerDisplayStyle = value;
            }
        }            
        [LocalDescription("MonthView_OwnerNavigationStyle")]
        [Category("AppointmentGrouping")]
        public OwnerNavigationStyle OwnerNavigationStyle
        {
            get
            {
                return this.ultraMonthViewSingleBase.OwnerNavigationStyle;
            }
            set
            {
                this.ultraMonthViewSingleBase.OwnerNavigationStyle = value;
            }
        }          
        [LocalDescription("MonthView_ShowOwnerHeader")]
        [Category("AppointmentGrouping")]
        public DefaultableBoolean ShowOwnerHeader
        {
            get
            {
                return this.ultraMonthViewSingleBase.ShowOwnerHeader;
            }
            set
            {
                this.ultraMonthViewSingleBase.ShowOwnerHeader = value;
            }
        }
        /// <summary>
        /// Getter only, so this plain bool shows beside the settable DefaultableBoolean
        /// ShowOwnerHeader without being editable.
        /// </summary>
        [LocalDescription("MonthView_ShowOwnerHeaderResolved")]
        [Category("AppointmentGrouping")]
        public bool ShowOwnerHeaderResolved
        {
            get
            {
                return this.ultraMonthViewSingleBase.ShowOwnerHeaderResolved;
            }
        }
    }
}
