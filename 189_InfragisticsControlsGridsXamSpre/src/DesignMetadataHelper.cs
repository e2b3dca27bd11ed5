/*
 * Wraps the given text in a standard CategoryAttribute, without the control-name recording that
 * CategoryAttributeAnalytics does.
 */
using System.ComponentModel;

using System.Resources;


using System.Windows.Controls;

namespace Infragistics.Controls.Grids.XamSpreadsheetDesign
{
    internal static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
