/*
 * Part of the attribute-table metadata store that finds the designer type named
 * ToolboxBrowsableBehavior by reflection when the class is statically initialized, and holds three
 * byte codes next to it.
 */
using System.Linq;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Services;
using Microsoft.VisualStudio.DesignTools.TaskListInteraction;
using System;
using System.Linq.Expressions;
using System.Reflection;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Ink;
using System.Windows.Media.Animation;

namespace Infragistics.DataVisualizationDesign
{
    internal partial class MetadataStore : IProvideAttributeTable
    {
        public MetadataStore()
        {

        }

        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;

        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;

        private static byte _toolBoxBrowsableBehaviur_Disabled = 2;

        /// <summary>
        /// The search covers only the exported types of the assembly that defines
        /// ToolboxBrowsableAttribute, and yields null when no type has that name.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType =  typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");
    }
}
