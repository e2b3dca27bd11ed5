/*
 * Provides a category attribute that resolves its text through the base class and also records, in
 * one dictionary shared by every instance, each control name for which category text was
 * requested.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace Infragistics.Controls.Editors.XamColorPickerDesign
{
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        private readonly string _control;
        private readonly Assembly _assembly;

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control)
            : base(description)
        {
            this._assembly = assembly;
            this._control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string localized = base.GetLocalizedString(value);

            // Only the first request for a given control adds an entry, and later requests leave
            // the dictionary unchanged; _control must not be null, because Dictionary keys cannot
            // be null.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }

            return localized;
        }

        /// <summary>
        /// Only the keys are used, and every value stored is null.
        /// </summary>
        static Dictionary<string, object> sentItems = new Dictionary<string, object>();
    }
}
