using System.Collections.Generic;
using System.Reflection;
using System.ComponentModel;

namespace Infragistics.Controls.Maps.XamGeographicMapDesign
{
    /// <summary>
    /// Category attribute that records, once per control name, that a category of that control was
    /// localized.
    /// </summary>
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        private readonly Assembly _assembly;
        private readonly string _control;
        /// <summary>
        /// Shared by all instances and keyed by control name, so each control is recorded once per
        /// process; the values are always null.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) :
            base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        /// <summary>
        /// Looks up the specified object in the base context's resource manager and returns the localized string.
        /// </summary>
        /// <param name="value">The specified object to look up in the resource manager.</param>
        /// <returns>The localized string of the value object.</returns>
        protected override string GetLocalizedString(string value)
        {
            // The localized text is returned unchanged; the recording only has a side effect.
            var returnValue = base.GetLocalizedString(value);

            // Repeated lookups for the same control add nothing, because Add would throw on a
            // duplicate key.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }

            return returnValue;
        }
    }
}
