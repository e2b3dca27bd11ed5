/*
 * Supplies the designer with an attribute table and picks a control's toolbox visibility. The
 * picker turns its flags into a ToolboxBrowsableAttribute, built from a behavior enum value by
 * reflection when that form is supported in Visual Studio, otherwise using the fixed Yes or No
 * instances.
 */
#pragma warning disable 1591
using System;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
namespace Infragistics.DataVisualizationDesign {
    internal partial class MetadataStore :     IProvideAttributeTable    {
        // The table getter is missing from the first commit; the shortest one returns the table of a new builder (no part adds anything to it).
        public AttributeTable AttributeTable {
            // Each read builds a fresh table, so callers get a new empty instance every time.
            get { return new AttributeTableBuilder().CreateTable(); }
        }
#region Metadata
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS) {
            Attribute _result = null;
            object _behaviorInstance = null;
            if( supportsToolboxBrowsableBehavior && isVS ) {
                if( hideFromToolbox && couldBeAddedToToolboxManually ) {
                    // Hidden but manually addable wins over plain hidden;
                    // couldBeAddedToToolboxManually matters only when hideFromToolbox is true.
                    _behaviorInstance = Enum.ToObject( ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded );
                }
                else if( hideFromToolbox ) {
                    _behaviorInstance = Enum.ToObject( ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled );
                }
                else {
                    _behaviorInstance = Enum.ToObject( ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault );
                }

                if( _behaviorInstance != null ) {
                    // The boxed enum value makes Activator pick the constructor taking the
                    // behavior type at run time.
                    _result =  (Attribute) Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), _behaviorInstance );
                }
            }
            else if( isVS ) {
                _result = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else {
                // Outside Visual Studio hideFromToolbox is ignored; only shouldAddIfNotVS decides.
                _result = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }
            return _result;
        }


#endregion
    }
}
