/*
 * Builds the design-time category attribute for a control's properties, using the given resource
 * text as the category name.
 */
using System.ComponentModel;
using static System.ComponentModel.TypeDescriptor;

namespace Infragistics.Controls.SchedulesDesign
{
    internal static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
