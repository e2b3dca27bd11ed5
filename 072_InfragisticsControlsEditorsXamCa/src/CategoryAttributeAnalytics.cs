/*
 * Supplies a category attribute that returns the base localized text unchanged and records each
 * control name on its first lookup, in a dictionary shared by all instances.
 */
namespace Infragistics.Controls.Editors.XamCalendarDesign {
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.Collections.Generic;
    using System.Windows;
    using System.Reflection;

    internal class CategoryAttributeAnalytics : CategoryAttribute {
        private readonly Assembly _assembly;
        private readonly string _control;

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) :base(description) {
            this._assembly = assembly;
            this._control = control;
        }

        /// <summary>
        /// Keyed by control name; the values stay null, so only the presence of a key matters.
        /// </summary>
        private static global::System.Collections.Generic.Dictionary<string, object> sentItems = new global::System.Collections.Generic.Dictionary<string,object>();

        protected override string GetLocalizedString(string value) {
            string retVal = base.GetLocalizedString(value);
            // Checking first stops repeat lookups from throwing on a duplicate key.
            if (!sentItems.ContainsKey(this._control)) {
                sentItems.Add(this._control, null);
            }
            return retVal; }
    }
}
