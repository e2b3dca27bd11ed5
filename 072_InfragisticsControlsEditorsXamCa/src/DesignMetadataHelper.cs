/*
 * Builds category attributes: CreateCategory returns a new standard CategoryAttribute whose
 * category name is the passed res text, so lookups use the framework's own localization.
 */
namespace Infragistics.Controls.Editors.XamCalendarDesign {
    using System.ComponentModel;
    using System.ComponentModel.Design;
    using System.Windows;
    using Infragistics.Windows.Helpers;
    using System.Windows.Controls;
    using Infragistics.Controls.Editors;

    internal static class DesignMetadataHelper {
        internal static CategoryAttribute CreateCategory(string res, string controlType) {
            return new CategoryAttribute(res);
        }
    }
}
