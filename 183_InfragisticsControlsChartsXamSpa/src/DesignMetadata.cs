/*
 * Supplies category attributes for designer metadata: the analytics subclass returns the base
 * localized category text and records each control name it sees in a static dictionary shared by
 * all instances.
 */
namespace Infragistics.Controls.Charts.XamSparklineDesign
{
    using System.Collections.Generic;
    using System.ComponentModel;
    using System.Reflection;

    internal class CategoryAttributeAnalytics : System.ComponentModel.CategoryAttribute
    {
        /// <summary>
        /// Keys are control names and values are always null, so only key presence matters.
        /// </summary>
        static readonly Dictionary<string, object> sentItems = new Dictionary<string, object>();

        readonly Assembly _assembly;
        readonly string _control;

        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        protected override string GetLocalizedString(string value)
        {
            string result = base.GetLocalizedString(value);

            // Dictionary.Add throws on a duplicate key, so the check keeps repeated lookups for
            // one control to a single entry.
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
            return new CategoryAttribute(res);
        }
    }
}
