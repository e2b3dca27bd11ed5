/*
 * Builds a plain category attribute from the given text; the control type is accepted but not
 * passed on.
 */
using System.ComponentModel;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

namespace Infragistics.Controls.Schedules.XamGanttDesign
{
    internal static class DesignMetadataHelper
    {
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }
    }
}
