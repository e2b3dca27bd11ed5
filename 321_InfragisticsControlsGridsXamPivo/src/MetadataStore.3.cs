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

        /// <summary>
        /// Toolbox visibility codes, kept distinct: 0 shown by default, 1 can be added, 2 disabled.
        /// </summary>
        static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0x00;
        static byte _toolBoxBrowsableBehavior_CanBeAdded = 0x01;
        static byte _toolBoxBrowsableBehaviur_Disabled = 0x02;

        /// <summary>
        /// Found by type name in the exported types of the assembly that defines
        /// ToolboxBrowsableAttribute; FirstOrDefault leaves this null when no such type exists, so
        /// callers must check.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes()
                    .FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");
        #endregion  // Members
    }
}
