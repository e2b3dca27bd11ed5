/*
 * Shows an owner's working-hour and non-working-hour time slot appearances in a property grid.
 * Both getters return the owner's own appearance objects, so edits made in the grid act on the
 * owner directly. ToString supplies the grid's heading from a resource format string and the
 * owner's name.
 */
using System.ComponentModel;
using Infragistics.Win.UltraWinSchedule;
using Infragistics.Win.UltraWinToolbars;
using Infragistics.Win;
using System.Windows.Forms;
using Infragistics.Shared;
using Infragistics.Win.UltraWinSchedule.Samples.Properties;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
    /// <summary>
    /// Wrapper class for the working hour appearance properties that an Owner has
    /// </summary>
    public class WorkingHourAppearancePropertyGridWrapper
    {
        #region Constructor
        public WorkingHourAppearancePropertyGridWrapper(Owner owner)
        {
            this._owner = owner;
        }
        #endregion // Constructor

        #region Member Variables

        private readonly Owner _owner;

        #endregion // Member Variables

        #region Properties

        [Category("Appearance")]
        [LocalDescription("WorkingHour_WorkingHour")]
        public AppearanceBase WorkingHour
        {
            get
            {
                return this._owner.WorkingHourTimeSlotAppearance;
            }
        }

        [Category("Appearance")]
        [LocalDescription("WorkingHour_NonWorkingHour")]
        public AppearanceBase NonWorkingHour
        {
            get
            {
                return this._owner.NonWorkingHourTimeSlotAppearance;
            }
        }
        #endregion // Properties

        #region ToString
        public override string ToString()
        {
            // The display name comes from frmOwnerTimeSlotSettings.GetOwnerName, the same helper
            // the settings form uses for owners.
            string name = frmOwnerTimeSlotSettings.GetOwnerName(this._owner);

            return string.Format(Resources.TimeSlotAppearancesFor, name);
        }
        #endregion // ToString
    }
}
