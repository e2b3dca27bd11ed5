using System.Collections.Generic;
using System.ComponentModel;
using System.Windows;

namespace Infragistics.Controls.Layouts.XamTileManagerDesign
{
    /// <summary>
    /// Provides implementation for the <see cref="CategoryAttribute"/>.
    /// </summary>
	/// <remarks>
	/// <para class="body">
	/// This is an internal class.
	/// </para>
	/// </remarks>
	/// <seealso cref="CategoryAttribute"/>
    internal class CategoryAttributeAnalytics : CategoryAttribute
    {
        private readonly System.Reflection.Assembly _assembly;
        private readonly string _control;

        /// <summary>
        /// Cache of controls whose category has already been looked up
        /// </summary>
        private static Dictionary<string, object> sentItems = new Dictionary<string, object>();

        /// <summary>
        /// Initializes a new instance of the <see cref="CategoryAttributeAnalytics"/> class.
        /// </summary>
        /// <param name="description">The description for the category attribute.</param>
        /// <param name="assembly">The assembly.</param>
        /// <param name="control">The control.</param>
        public CategoryAttributeAnalytics(string description, System.Reflection.Assembly assembly, string control)
            : base(description)
        {
            this._assembly = assembly;
            this._control = control;
        }

        /// <summary>
        /// Gets the localized value of the specified value.
        /// </summary>
        /// <param name="value">The value.</param>
        /// <returns>The localized category name.</returns>
        protected override string GetLocalizedString(string value)
        {
            // The category text is whatever the base lookup gives. Recording the control below
            // never changes it.
            var result = base.GetLocalizedString(value);

            // The dictionary is static, so it keeps one entry per control name for the whole
            // process, shared by every instance. Add throws on a duplicate key, so the check must
            // come first. A null control name would throw here.
            if (!sentItems.ContainsKey(this._control))
            {
                // Only the presence of the key matters, so the stored value is null.
                sentItems.Add(this._control, null);
            }

            return result;
        }
    }

    /// <summary>
    /// Provides helper methods that are related to the design-time attribute table functionality.
    /// </summary>
    internal static class DesignMetadataHelper
    {
        /// <summary>
        /// Gets the specified category attribute.
        /// </summary>
        /// <param name="res">Resource in string</param>
        /// <param name="controlType">Control type</param>
        /// <returns>A category attribute for the given resource.</returns>
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            // This returns a plain CategoryAttribute, so categories made here are never recorded
            // in the lookup cache.
            return new CategoryAttribute(res);
        }
    }
}
