/*
 * Builds the category attributes used in design metadata, so that designers group properties under
 * the given category text.
 */
using System.ComponentModel;
using System.ComponentModel.Design;

namespace Infragistics.Controls.Editors.XamColorPickerDesign
{
    internal static class DesignMetadataHelper
    {
        internal static System.ComponentModel.CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new System.ComponentModel.CategoryAttribute(res);
        }
    }
}
