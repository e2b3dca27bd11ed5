/*
 * Creates design-time category attributes from a category string.
 */
using System.Runtime.CompilerServices;
using System.Windows;
using System.Windows.Media.Animation;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Automation.Peers;
using System.Windows.Automation;
using System.Windows.Markup;
using System.ComponentModel;
using System.Resources;


namespace Infragistics.Controls.Charts.XamDiagramDesign
{
    internal static class DesignMetadataHelper
    {

        /// <summary>
        /// The controlType argument is not read, so the result is a plain CategoryAttribute whose
        /// category is res exactly as passed.
        /// </summary>
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }

    }
}
