using System.ComponentModel;

namespace Infragistics.Controls.Maps.XamGeographicMapDesign
{
    /// <summary>
    /// A helper class for creating metadata attributes.
    /// </summary>
    internal static class DesignMetadataHelper
    {
        #region Methods

        /// <summary>
        /// Creates a CategoryAttribute with the given category name.
        /// </summary>
        /// <param name="res">The category name.</param>
        /// <param name="controlType">The control type; not used.</param>
        /// <returns>Returns the category attribute.</returns>
        internal static CategoryAttribute CreateCategory(string res, string controlType)
        {
            // controlType is ignored, so the result is a plain CategoryAttribute that never
            // records anything.
            return new CategoryAttribute(res);
        }

        #endregion
    }
}
