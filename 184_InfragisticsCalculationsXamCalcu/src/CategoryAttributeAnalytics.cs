/*
 * Supplies a design-time category attribute that returns the base localized category text
 * unchanged. On each lookup, it also records its control name in a static set shared by all
 * instances, so each name is stored once per process.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace Infragistics.Calculations.XamCalculationManagerDesign
{
    class CategoryAttributeAnalytics : CategoryAttribute
    {
        private Assembly _assembly;
        private string _control;
        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        /// <summary>
        /// Static, so it is shared by every instance; it works as a set whose values are always
        /// null.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();
        protected override string GetLocalizedString(string value)
        {
            string returnValue = base.GetLocalizedString(value);

            // Add throws on a duplicate key, so the check keeps repeat lookups for the same
            // control from failing.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }
            return returnValue;
        }
    }
}
