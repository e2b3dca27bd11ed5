/*
 * Resolves a design-time category through the base CategoryAttribute and records, in a dictionary
 * shared by all instances, each control name whose category was looked up.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace Infragistics.Controls.SchedulesDesign
{
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        private readonly Assembly _assembly;
        private readonly string _control;

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            var result = base.GetLocalizedString(value);

            // Add throws on a duplicate key, so this check keeps each control name stored only
            // once.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }

            return result;
        }

        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();
    }
}
