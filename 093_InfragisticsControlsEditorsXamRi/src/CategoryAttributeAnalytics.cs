/*
 * Defines a category attribute that, when its category name is localized, records its control name
 * in a static dictionary shared by every instance. The base class still produces the returned
 * string.
 */
using global::System;
using global::System.Collections.Generic;
using global::System.Linq;
using global::System.Reflection;
using global::System.ComponentModel;

namespace Infragistics.Controls.Editors.XamRichTextEditorDesign
{
    #region CategoryAttributeAnalytics

    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) : base(description)
        {
            this._assembly = assembly;
            this._control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string result = base.GetLocalizedString(value);

            // The check keeps Add from throwing on a key that is already present, so each control
            // name is stored only once however often localization runs.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(this._control, null);
            }

            return result;
        }

        /// <summary>
        /// Static, so it is shared by every instance. Values are always null, so only the keys
        /// carry information.
        /// </summary>
        static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        #region Private Members

        private readonly Assembly _assembly;
        private readonly string _control;
        #endregion // Private Members
    }

    #endregion // CategoryAttributeAnalytics
}
