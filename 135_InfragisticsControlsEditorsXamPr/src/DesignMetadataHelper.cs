/*
 * Wraps the res string in a plain CategoryAttribute and returns it as the category.
 */
using System.ComponentModel;

namespace Infragistics.Controls.Editors.XamPropertyGridDesign
{
    internal static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
