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
    /// Wrapper class for the properies that a TimeRangeAppearance has
    /// </summary>
    public class TimeRangeAppearancePropertyGridWrapper
    {
        #region Constructor
        /// <summary>
        /// Shows a time range appearance in the grid with the range itself hidden and only its
        /// appearance editable.
        /// </summary>
        public TimeRangeAppearancePropertyGridWrapper(TimeRangeAppearance timeRangeAppearance)
        {
            this.timeRangeAppearance = timeRangeAppearance;
        }
        #endregion // Constructor

        #region Member Variables
        protected TimeRangeAppearance timeRangeAppearance;
        #endregion // Member Variables

        #region Properties

        internal TimeRangeAppearance TimeRangeAppearance
        {
            get
            {
                return this.timeRangeAppearance;
            }
        }

        /// <summary>
        /// Hidden from both the grid and designer serialization; still available to code that needs
        /// the range.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [Browsable(false)]
        public TimeRange TimeRange
        {
            get
            {
                return this.timeRangeAppearance.TimeRange;
            }
        }

        /// <summary>
        /// Getter only, but it returns the settings' own appearance object, so edits to its members
        /// act on that appearance directly. Its category is not named like it: Mono's property grid
        /// shows nothing for a property whose category has its own name.
        /// </summary>
        [Category("Time Range")]
        [LocalDescription("TimeRange_Appearance")]
        public AppearanceBase Appearance
        {
            get
            {
                return this.timeRangeAppearance.Appearance;
            }
        }
        #endregion // Properties

        #region ToString
        /// <summary>
        /// Caption for the object in the grid: the range's text placed into the "{0} Appearance
        /// Properties" resource.
        /// </summary>
        public override string ToString()
        {
            return string.Format(Resources.AppearancePropertiesFor, this.timeRangeAppearance.TimeRange.ToString(true));
        }
        #endregion // ToString
    }
}
