/*
 * Supplies design-time category attributes: a helper wraps a resource string in a plain
 * CategoryAttribute, and a subclass records its control name once, in a dictionary shared by all
 * instances, whenever its category text is localized.
 */
using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;

namespace Infragistics.Documents.RichTextDocumentDesign
{
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        private readonly Assembly _assembly;
        private readonly string   _control;
        /// <summary>
        /// Only the keys are used; every value stays null.
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string result = base.GetLocalizedString(value);
            // Dictionary.Add throws on a duplicate key, so this check lets several attributes for
            // the same control localize without failing.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }

            return result;
        }
    }

    internal static class DesignMetadataHelper
    {        
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {     
            // Uses res alone; controlType is not passed on.
            return new CategoryAttribute(res);
        }
    }
}
