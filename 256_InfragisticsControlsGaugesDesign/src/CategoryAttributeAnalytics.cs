using System.ComponentModel.Design;
using System.ComponentModel.Design.Serialization;
using System.Reflection;

namespace Infragistics.Controls.GaugesDesign
{
    /// <exclude/>
    /// <summary>
    /// The CategoryAttribute identifies the category (such as Behavior) that a property or event belongs to.
    /// </summary>
    internal class CategoryAttributeAnalytics : System.ComponentModel.CategoryAttribute
    {
        /// <summary>
        /// Shared across all instances, keyed by control name; a key is added once and never
        /// removed, so it records each control type only on its first lookup per process.
        /// </summary>
        private static System.Collections.Generic.Dictionary<string, object> sentItems = new System.Collections.Generic.Dictionary<string, object>();
        private readonly Assembly _assembly;
        private readonly string _control;

        /// <summary>
        /// Initializes a new instance of the Infragistics.Controls.GaugesDesign.CategoryAttributeAnalytics class.
        /// </summary>
        /// <param name="description">Description that will appear in the PropertyGrid.</param>
        /// <param name="assembly">data sample assembly</param>
        /// <param name="control">data sample local name</param>
        public CategoryAttributeAnalytics(string description, Assembly assembly, string control) : base(description)
        {
            _assembly = assembly;
            _control = control;
        }

        /// <summary>
        /// See: <see cref="M:System.ComponentModel.CategoryAttribute.GetLocalizedString(System.String)"/>
        /// </summary>
        protected override string GetLocalizedString(string value)
        {
            // The base lookup runs first so the label returned to the property grid is the same
            // whether or not the control was already recorded.
            var localized = base.GetLocalizedString(value);

            // Checking before Add keeps a second lookup for the same control from throwing on a
            // duplicate key.
            if (!sentItems.ContainsKey(_control))
            {
                sentItems.Add(_control, null);
            }
            return localized;
        }

    }
}
