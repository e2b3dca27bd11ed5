/*
 * Registers Visual Studio designer metadata for the Gantt schedule types on an attribute table
 * builder. Callbacks keyed by type name attach new-item type lists and expandable type converters
 * to chosen properties, and attach a default-initializer feature to the control base. Three
 * settings types get an expandable converter at type level. A separate helper picks a toolbox
 * browsability attribute from host and behavior flags.
 */
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Features;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System;
using System.ComponentModel;
using System.Windows.Controls;

namespace Infragistics.Controls.Schedules.XamGanttDesign
{
    /// <summary>
    /// Provides metadata for controls of the Infragistics.Controls.Schedules.XamGantt namespace.
    /// </summary>
    internal partial class MetadataStore : IProvideAttributeTable
    {
		#region Helpers

		/// <summary>
		/// Wraps the given type names in one NewItemTypesAttribute. An empty argument list gives an
		/// attribute with no types, and the method never returns null.
		/// </summary>
		internal static NewItemTypesAttribute CreateNewItemTypes(params string[] controlTypes)
        {
            return new NewItemTypesAttribute(controlTypes);
        }
        #endregion

		#region Add Custom Properties

        /// <summary>
        /// Each AddCallback entry is registered under a type name, and its lambda only adds
        /// attributes when the designer builds metadata for that type.
        /// </summary>
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
			#region AddCustomAttributes AddCallback Project

			// Empty callbacks register the Project and ProjectViewProviderBase names without
			// adding any attributes.
			builder.AddCallback(
				"Project",
				b =>
				{
				});
			#endregion // AddCustomAttributes AddCallback Project

			#region AddCustomAttributes AddCallback ProjectViewProviderBase

			builder.AddCallback(
				"ProjectViewProviderBase",
				b =>
				{
				});
			#endregion // AddCustomAttributes AddCallback ProjectViewProviderBase

			#region AddCustomAttributes AddCallback Infragistics.Controls.Schedules.XamGantt

			builder.AddCallback(
				"Infragistics.Controls.Schedules.XamGantt",
				b =>
				{
					Attribute newItemTypeMetaData;

					// The Project property gets a new-item list holding Project, plus an
					// expandable converter, so the property grid can create the value and show its
					// sub-properties.
					newItemTypeMetaData = CreateNewItemTypes(
                        "Infragistics.Controls.Schedules.Project");

					if (null != newItemTypeMetaData)
					{
						// use a custom designer to suggest the types of controls that are allowed to be assigned for this property.
						b.AddCustomAttributes(
							"Project",
							new Attribute[] { 
								newItemTypeMetaData, 
								new TypeConverterAttribute(typeof(ExpandableObjectConverter)) });
					}

					// ViewProvider gets the same pair of attributes, with ProjectViewProviderBase
					// as the offered type.
					newItemTypeMetaData = CreateNewItemTypes(
						"Infragistics.Controls.Schedules.ProjectViewProviderBase");

					if (null != newItemTypeMetaData)
					{
						// use a custom designer to suggest the types of controls that are allowed to be assigned for this property.
						b.AddCustomAttributes(
							"ViewProvider",
							new Attribute[] { 
								newItemTypeMetaData, 
								new TypeConverterAttribute(typeof(ExpandableObjectConverter)) });
					}
				});
			#endregion // AddCustomAttributes AddCallback Infragistics.Controls.Schedules.XamGantt

			#region AddCustomAttributes AddCallback Infragistics.Controls.Schedules.ProjectControlBase

			builder.AddCallback(
				"Infragistics.Controls.Schedules.ProjectControlBase",
				b =>
				{
					// The attribute is added at type level, not on a property, and names
					// DefaultInitializerProjectControlBase as the feature for this type.
					b.AddCustomAttributes(new FeatureAttribute(typeof(DefaultInitializerProjectControlBase)));                    
				});
			#endregion // AddCustomAttributes AddCallback Infragistics.Controls.Schedules.ProjectControlBase

			#region AddCustomAttributes AddCallback Infragistics.Controls.Schedules.ProjectViewSettings

			builder.AddCallback(
				"Infragistics.Controls.Schedules.ProjectViewSettings",
				b =>
				{
					Attribute newItemTypeMetaData;

					// Timescale is handled like the XamGantt properties, offering TimescaleBase.
					newItemTypeMetaData = CreateNewItemTypes(
						"Infragistics.Controls.Schedules.TimescaleBase");

					if (null != newItemTypeMetaData)
					{
						// use a custom designer to suggest the types of controls that are allowed to be assigned for this property.
						b.AddCustomAttributes(
							"Timescale",
							new Attribute[] { 
								newItemTypeMetaData, 
								new TypeConverterAttribute(typeof(ExpandableObjectConverter)) });
					}
				});
			#endregion // AddCustomAttributes AddCallback Infragistics.Controls.Schedules.ProjectViewSettings

			#region InfragisticsCustomMetadata

			// One converter instance is shared by the three type-level entries below.
			var typeConverterMetadata = new TypeConverterAttribute(typeof(ExpandableObjectConverter));

            builder.AddCustomAttributes("ProjectSettings", typeConverterMetadata);
            builder.AddCustomAttributes("ProjectViewSettings", typeConverterMetadata);
            builder.AddCustomAttributes("ProjectColumnSettings", typeConverterMetadata);
            #endregion
		}
		#endregion // Add Custom Properties

		#region Toolbox Behavior Support
        /// <summary>
        /// The result is chosen by flags. With VS and behavior support it is a behavior-based
        /// attribute, with VS alone it is Yes or No from hideFromToolbox, and outside VS it comes
        /// from shouldAddIfNotVS. For example, isVS true, support true, hide true and manual false
        /// selects _toolBoxBrowsableBehaviur_Disabled.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            Attribute resultAttribute = null;
            object behaviorEnumInstance = null;

            if (supportsToolboxBrowsableBehavior && isVS)
            {
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Hidden but manually addable items get the CanBeAdded value, converted to an
                    // instance of ToolboxBrowsableBehaviorType.
                    behaviorEnumInstance = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    behaviorEnumInstance = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    behaviorEnumInstance = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                if (null != behaviorEnumInstance)
                {
                    // The attribute is built through reflection, passing the enum instance to a
                    // ToolboxBrowsableAttribute constructor.
                    resultAttribute = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), behaviorEnumInstance);
                }
            }
            else if (isVS)
            {
                // Without behavior support, couldBeAddedToToolboxManually and shouldAddIfNotVS are
                // ignored.
                resultAttribute = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Outside VS, only shouldAddIfNotVS counts; hideFromToolbox has no effect.
                resultAttribute = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }
            return resultAttribute;
        }
        #endregion // Toolbox Behavior Support
    }
}
