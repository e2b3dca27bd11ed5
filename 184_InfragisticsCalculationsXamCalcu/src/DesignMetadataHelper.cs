/*
 * Creates the category attributes used in design metadata, passing the given text straight to
 * CategoryAttribute.
 */
using System.ComponentModel;

namespace Infragistics.Calculations.XamCalculationManagerDesign
{
    static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
