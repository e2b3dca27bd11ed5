/*
 * Creates a plain category attribute from the given text; the control type does not change the
 * result.
 */
using System.ComponentModel;

namespace Infragistics.Controls.Charts.XamSurfaceChart3DDesign
{
    internal static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
