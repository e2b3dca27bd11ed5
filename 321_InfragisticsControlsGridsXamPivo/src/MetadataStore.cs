using System;
using System.Linq;
using System.Windows.Media;
using Infragistics.Controls;
using Infragistics.Controls.Grids;
using Infragistics.Controls.Primitives;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

namespace Infragistics.Controls.Grids.XamPivotGridDesign
{
	/// <summary>
	/// Provides design-time metadata for the XamPivotGrid controls and supporting types.
	/// </summary>
	internal partial class MetadataStore : IProvideAttributeTable
	{
		/// <summary>
		/// Indicates that a control/type is always added to the toolbox provided that it is accessible from XAML.
		/// </summary>
		static private byte _toolBoxBrowsableBehaviur_AddedByDefault = 0x00;

		/// <summary>
		/// Indicates that a control/type can be added to the toolbox manually and once added, it won't be shown everywhere. 
		/// </summary>
		static private byte _toolBoxBrowsableBehavior_CanBeAdded = 0x01;

		/// <summary>
		/// Indicates that a control/type should never be shown in the toolbox.
		/// </summary>
		static private byte _toolBoxBrowsableBehaviur_Disabled = 0x02;

		/// <summary>
		/// Represents ToolboxBrowsableBehavior type.
		/// </summary>
		internal static System.Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes()
			.FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

		/// <summary>
		/// A helper method that constructs a ToolboxBrowsableAttribute attribute to be passed to Metadata.AddAttributes() method.
		/// </summary>
		/// <param name="isVS">Indicates that the current host is Visual Studio.</param>
		/// <param name="supportsToolboxBrowsableBehavior">TRUE if the host supports ToolboxBrowsableBehavior.</param>
		/// <param name="hideFromToolbox">Indicates whether to show the control / type on the toolbox or to hide it.</param>
		/// <param name="couldBeAddedToToolboxManually">Indicates that a control/type can be added to the toolbox manually.</param>
		/// <param name="shouldAddIfNotVS">Indicates that a control/type should be added when the current host is Blend.</param>
		private static Attribute ConstructToolboxBrowsableAttribute(
			bool isVS,
			bool supportsToolboxBrowsableBehavior,
			bool hideFromToolbox,
			bool couldBeAddedToToolboxManually,
			bool shouldAddIfNotVS)
		{
			// Stays null only if the behavior value is null; callers should expect a possible null
			// attribute.
			Attribute result = null;
			object toolboxBrowsableBehavior = null;

			//use ToolboxBrowsableBehavior only for VS hosts that support it
			if (supportsToolboxBrowsableBehavior && isVS)
			{
				// The byte fields are converted with Enum.ToObject into values of
				// ToolboxBrowsableBehaviorType, which must be set before this path runs.
				if (hideFromToolbox && couldBeAddedToToolboxManually)
				{
					// Hidden but manually addable takes priority over plain hiding, so this branch
					// must be tested before the hideFromToolbox-only case.
					toolboxBrowsableBehavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
				}
				else if (hideFromToolbox)
				{
					toolboxBrowsableBehavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
				}
				else
				{
					toolboxBrowsableBehavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
				}

				if (toolboxBrowsableBehavior != null)
				{
					// The enum type is only known at run time, so the attribute is built through
					// reflection with the boxed enum value as its constructor argument.
					result = (Attribute) Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), toolboxBrowsableBehavior);
				}
			}
			//use ToolboxBrowsableAttribute only for VS
			else if (isVS)
			{
				// Without behavior support there is no manual-add option, so
				// couldBeAddedToToolboxManually has no effect and a hidden control simply gets No.
				result = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
			}
			//for Blend do Browsable(true / false)
			else
			{
				// Outside Visual Studio only shouldAddIfNotVS decides visibility; hideFromToolbox
				// and couldBeAddedToToolboxManually are ignored.
				result = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
			}

			return result;
		}
	}
}
