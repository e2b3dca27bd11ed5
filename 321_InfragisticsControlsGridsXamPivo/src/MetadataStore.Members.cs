using Infragistics.Controls;
using Infragistics.Controls.Grids;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System;
using System.Linq;
using System.Windows;

namespace Infragistics.Controls.Grids.XamPivotGridDesign
{
    internal partial class MetadataStore : IProvideAttributeTable
    {
        #region Members

        #endregion  // Members
    }
}
