/*
 * Part of the design metadata store that supplies attribute tables, holding byte codes for toolbox
 * browsable behaviors and the behavior type found at runtime.
 */
using System;
using System.Linq;

using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;


namespace Infragistics.Controls.SchedulesDesign
{
	internal partial class MetadataStore : IProvideAttributeTable
	{
		public MetadataStore()
		{
		}

		static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;

		static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;

		static byte _toolBoxBrowsableBehaviur_Disabled = 2;


		/// <summary>
		/// The type is matched by name among the exported types of the assembly that defines
		/// ToolboxBrowsableAttribute, and is null when no type has that name.
		/// </summary>
		internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

	}
}
