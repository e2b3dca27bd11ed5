/*
 * Returns the base class's localized category text unchanged, and on the side records each control
 * name, once, in a static set shared by every instance.
 */
using System.Collections.Generic;

namespace Infragistics.Controls.Charts.XamSurfaceChart3DDesign
{
    internal class CategoryAttributeAnalytics : System.ComponentModel.CategoryAttribute
    {
        private readonly System.Reflection.Assembly _assembly;
        private readonly string _control;
        /// <summary>
        /// Values are always null, so the dictionary serves as a set of control names.
        /// </summary>
        static Dictionary<string, object> sentItems = new Dictionary<string, object>();


        public CategoryAttributeAnalytics(string description, System.Reflection.Assembly assembly, string control)
            : base(description)
        {
            this._assembly = assembly;
            this._control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string localizedString = base.GetLocalizedString(value);

            // The check keeps Add from throwing when a control's category is localized again.
            if (!sentItems.ContainsKey(this._control))
            {
                sentItems.Add(this._control, null);
            }
        
            return localizedString;
        }
    }
}
