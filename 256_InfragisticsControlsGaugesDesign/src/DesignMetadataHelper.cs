/*
 * Builds design-time category attributes for control properties from a category name.
 */
namespace Infragistics.Controls.GaugesDesign
{
    /// <exclude/>
    internal static class DesignMetadataHelper
    {
        /// <exclude/>
        internal static System.ComponentModel.CategoryAttribute CreateCategory(string res, string controlType)
        {
            // The attribute's Category text comes from res, resolved through CategoryAttribute's
            // own localization lookup when first read.
            return new System.ComponentModel.CategoryAttribute(res);
        }
    }
}
