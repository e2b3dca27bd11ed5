/*
 * Creates a standard CategoryAttribute that groups properties under the given category name.
 */
using System.ComponentModel;

namespace Infragistics.Controls.Interactions.XamFormulaEditorDesign
{
    internal static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
