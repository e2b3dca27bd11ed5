/*
 * A property-grid category attribute that, whenever the base class localizes its category name,
 * records its control key in a dictionary that is static and so shared by every instance. The base
 * result is returned unchanged.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace Infragistics.Controls.Editors.XamPropertyGridDesign
{
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        public CategoryAttributeAnalytics(string description, Assembly assembly, string control)
            : base(description)
        {
            this._assembly = assembly;
            this._control = control;
        }

        private readonly Assembly _assembly;
        private readonly string _control;
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        protected override string GetLocalizedString(string value)
        {
            string result = base.GetLocalizedString(value);
            // Dictionary.Add throws on a duplicate key, so the check lets each control key be
            // stored once. The stored value is null; only the key matters.
            if (!CategoryAttributeAnalytics.sentItems.ContainsKey(this._control))
            {
                CategoryAttributeAnalytics.sentItems.Add(this._control, null);
            }
            return result;
        }
    }
}
