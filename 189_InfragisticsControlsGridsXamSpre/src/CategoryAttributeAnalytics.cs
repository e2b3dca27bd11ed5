/*
 * A category attribute that returns the base localized text unchanged and, on each lookup, records
 * its control name once in a dictionary shared by all instances.
 */
using System.Collections.Generic;

using System.ComponentModel;

using System.Reflection;
using System.Windows;

using System.Windows.Controls;
using Infragistics.Controls;

namespace Infragistics.Controls.Grids.XamSpreadsheetDesign
{
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        /// <summary>
        /// Static, so recorded names persist across instances; the values are always null.
        /// </summary>
        static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        Assembly _assembly;
        string _control;

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control)
            : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string s = base.GetLocalizedString(value);
            // This check keeps Add from throwing when the same control's category is looked up
            // again.
            if (!sentItems.ContainsKey(this._control))
            {
                sentItems.Add(this._control, null);
            }

            return s;
        }
    }
}
