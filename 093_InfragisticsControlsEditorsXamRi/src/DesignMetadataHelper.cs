/*
 * Provides a helper that builds category attributes for design-time metadata.
 */
using System.Windows;
using Microsoft.Windows.Design.Model;
using Microsoft.Windows.Design.Metadata;
using Microsoft.Windows.Design.Features;
using Microsoft.Windows.Design.PropertyEditing;
using Microsoft.Windows.Design.Interaction;

using System.Windows.Markup;
using System.ComponentModel;


namespace Infragistics.Controls.Editors.XamRichTextEditorDesign
{
    #region DesignMetadataHelper

    internal static class DesignMetadataHelper
    {
        #region Internal Methods

        /// <summary>
        /// Returns a plain CategoryAttribute named by res. controlType plays no part in the result,
        /// so nothing is added to the dictionary that CategoryAttributeAnalytics fills.
        /// </summary>
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            return new CategoryAttribute(res);
        }

        #endregion // Internal Methods
    }

    #endregion // DesignMetadataHelper

}
