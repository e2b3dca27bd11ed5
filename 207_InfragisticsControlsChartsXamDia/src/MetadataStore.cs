/*
 * Supplies design-time metadata for the XamDiagram control as part of the partial MetadataStore
 * class. AddCustomAttributes attaches NewItemTypesAttribute to two collection properties, naming
 * the item types the designer may create for each. ConstructToolboxBrowsableAttribute picks a
 * ToolboxBrowsableAttribute from the host and visibility flags.
 */
using System;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.Windows;
namespace Infragistics.Controls.Charts.XamDiagramDesign
{
    internal partial class MetadataStore : IProvideAttributeTable
    {
        #region AddCustomAttributes
        // Associate attributes with the members.
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
            // Types and properties are named by string, so a renamed member is not caught at
            // compile time.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ConnectionDefinitions", new Attribute[] { new NewItemTypesAttribute(new string[] { "Infragistics.Controls.Charts.ConnectionDefinition", "Infragistics.Controls.Charts.ConnectionSourceDefinition" }) });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "Items", new Attribute[] { new NewItemTypesAttribute(new string[] { "Infragistics.Controls.Charts.DiagramNode", "Infragistics.Controls.Charts.DiagramConnection" }) });
        }
        #endregion
        #region ConstructToolboxBrowsableAttribute
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            Attribute tbba = null;
            object tbb = null;

            // In this branch the enum value is made with Enum.ToObject and the attribute with
            // Activator.CreateInstance, so the constructor taking that value is bound at run time.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // Hidden and manually addable gives CanBeAdded, hidden only gives Disabled, and
                // not hidden gives AddedByDefault. For example, hideFromToolbox true with
                // couldBeAddedToToolboxManually false yields Disabled.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    tbb = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox )
                {
                    tbb = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    tbb = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                if (tbb != null)
                {
                    tbba = (Attribute)Activator.CreateInstance(typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute), new object[] { tbb });
                }
            }
            else
            if (isVS)
            {
                // Without behaviour support only hideFromToolbox counts, and
                // couldBeAddedToToolboxManually is ignored.
                tbba = hideFromToolbox ?
                    Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No :
                    Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Outside Visual Studio only shouldAddIfNotVS decides, so hideFromToolbox has no
                // effect here.
                tbba = shouldAddIfNotVS ?
                    Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes :
                    Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No;
            }

            return tbba;
        }
        #endregion
    } 
}
