using System.Collections.Generic;
using System.ComponentModel;

namespace Infragistics.Controls.Schedules.XamGanttDesign
{
    /// <summary>
    ///     Keeps track of the controls that requested a group name.
    /// </summary>
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        /// <summary>
        ///     Keeps track of each control already recorded to avoid duplicated entries.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        private readonly System.Reflection.Assembly _assembly;
        private readonly string _control;

        /// <summary>
        ///     Initializes the track with the group name specified and the control requesting it.
        /// </summary>
        /// <param name="description">Group name requested in Category attribute by the control.</param>
        /// <param name="control">Control name that is requesting the group name change.</param>
        public CategoryAttributeAnalytics(string description, System.Reflection.Assembly assembly, string control) :
            base(description)
        {
			_assembly = assembly;
            _control = control;
        }

        /// <summary>
        ///     Overrides GetLocalizedString to record the control as a key.
        /// </summary>
        /// <param name="value">Category attribute value that was set as description.</param>
        /// <returns>The localized string of the base attribute.</returns>
        protected override string GetLocalizedString(string value)
        {
            // The localized text comes entirely from the base attribute; recording the control
            // does not change the returned value.
            string localizedString = base.GetLocalizedString(value);

            // check if the control was added previously
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }
            return localizedString;
        }
    }
}
