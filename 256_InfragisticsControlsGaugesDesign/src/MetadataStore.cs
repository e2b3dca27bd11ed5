/*
 * Supplies design-time metadata for the gauge controls and their supporting types by implementing
 * IProvideAttributeTable. Every read of AttributeTable creates an AttributeTableBuilder, registers
 * attributes against types named by full-name strings, and returns the built table. Before any
 * registration, the getter works out two facts: whether the host process's main module is
 * devenv.exe, and whether the extensibility assembly exports a ToolboxBrowsableBehavior type.
 * ConstructToolboxBrowsableAttribute combines those facts with per-type flags into the toolbox
 * attribute attached to each type. Properties get a description from SR.GetString, a display name
 * equal to the property name, and, on the three Xam gauge controls and the two Xam range types, a
 * category; the private AddCustomAttributes runs last and adds Brush as the new item type for the
 * range brush collections.
 */
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;

namespace Infragistics.Controls.GaugesDesign {
    /// <summary>
    /// Carries no instance fields. Apart from the builder it creates on each read, it depends only
    /// on static state: the three byte codes and the reflected ToolboxBrowsableBehavior type.
    /// Separate instances in the same host therefore produce the same registrations.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable {
        #region IProvideAttributeTable Members

        /// <summary>
        /// Adds NewItemTypesAttribute naming System.Windows.Media.Brush to the RangeBrushes and
        /// RangeOutlines properties of the three gauge controls, which tells a designer collection
        /// editor to offer Brush when a new entry is added. The AttributeTable getter calls it last
        /// on the same builder, so these six properties carry this attribute in addition to the
        /// description, display name and category registered earlier. Despite sharing the builder
        /// method's name, it is this class's own instance method and takes the builder as an
        /// argument.
        /// </summary>
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
             // XamBulletGraph
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeBrushes", new NewItemTypesAttribute("System.Windows.Media.Brush"));
            // RangeOutlines gets the same Brush item type as RangeBrushes. The item type is named
            // by a string, the same way the control types are named throughout this class.
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeOutlines", new NewItemTypesAttribute("System.Windows.Media.Brush"));
            // XamLinearGauge
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeBrushes", new NewItemTypesAttribute("System.Windows.Media.Brush"));
            // The XamLinearGauge pair is identical to the XamBulletGraph pair except for the type
            // name. Registrations are keyed by that exact string, so each control needs its own
            // two lines.
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeOutlines", new NewItemTypesAttribute("System.Windows.Media.Brush"));
            // XamRadialGauge
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "RangeBrushes", new NewItemTypesAttribute("System.Windows.Media.Brush"));
            // XamRadialGauge completes the set. These six calls are the class's only
            // NewItemTypesAttribute registrations, and every one names the same Brush type.
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "RangeOutlines", new NewItemTypesAttribute("System.Windows.Media.Brush"));
        }

        /// <summary>
        /// Chooses the toolbox attribute for one type and returns it, keeping no state between
        /// calls. With the behavior enum available and devenv.exe as host, it turns one of three
        /// byte codes into an enum value and builds the attribute from it by reflection. Inside
        /// devenv.exe without the enum, it returns ToolboxBrowsableAttribute.Yes or No according to
        /// hideFromToolbox. Outside devenv.exe, it returns Yes or No according to shouldAddIfNotVS
        /// and ignores hideFromToolbox. couldBeAddedToToolboxManually is read only in the first
        /// case.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            // Assigned by whichever branch below runs. In the reflection branch it is assigned
            // only once a behavior value exists, which Enum.ToObject either produces or fails by
            // throwing.
            Attribute result = 
            null;
            // Typed as object because the enum is known only as a runtime Type. Enum.ToObject
            // returns the value boxed, and it stays boxed until it is handed to the attribute
            // constructor.
            object tbAttr = null;

            // The three-way behavior needs both conditions: the enum must exist so a value of it
            // can be passed to the attribute, and the host must be devenv.exe. Traced for
            // XamLinearGraphRange, which passes hideFromToolbox true and
            // couldBeAddedToToolboxManually false: the first inner test fails, the second passes,
            // and the Disabled code 0x02 becomes the enum value.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // The combined test must stay before the plain hideFromToolbox test; in the other
                // order, a hidden type that may be added by hand would get Disabled instead of
                // CanBeAdded. Enum.ToObject converts by numeric value without checking that a
                // member with that value is defined. A wrong byte code would therefore produce an
                // undefined enum value here rather than an exception.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                    tbAttr = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                else if (hideFromToolbox)
                    tbAttr = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                else
                    tbAttr = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);

                // Activator.CreateInstance selects the ToolboxBrowsableAttribute constructor that
                // accepts the boxed enum argument. The enum cannot be named in source here, so the
                // constructor is reached through reflection instead of new. If no constructor
                // matches, CreateInstance throws MissingMethodException, which ends the whole
                // table build. Each call creates a separate attribute instance.
                if (tbAttr != null )
                    result = (Attribute)Activator.CreateInstance(typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute), new object[] { tbAttr });
            
            }
            else if (isVS)
                result = hideFromToolbox ? Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No : Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes;
            else
                result = shouldAddIfNotVS ? Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes : Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No;

         
            // The caller receives either a constructed attribute from the reflection branch or the
            // library's ToolboxBrowsableAttribute.Yes or .No from the other two branches. The
            // getter attaches whichever it gets to a type without inspecting it.
            return result;
        }

	    /// <summary>
	    /// Builds the table from scratch on every read: new builder, host checks, registrations
	    /// type by type, the Brush item types last, then CreateTable. Nothing is cached in a field,
	    /// so each read repeats the process lookup, the ConstructToolboxBrowsableAttribute calls
	    /// and every SR.GetString call. All registrations are made before CreateTable, whose result
	    /// is what the caller receives.
	    /// </summary>
	    public AttributeTable AttributeTable 
        {
		    // The getter has no exception handling. A failure in the process lookup, in the
		    // reflection call or in any SR.GetString or DesignMetadataHelper.CreateCategory call
		    // propagates out of this property to whatever read it.
		    get 
            {
                // Only the main module's file name, without its folder, is compared. The result
                // depends on the executable's name, not on the folder it was started from.
                string processName;
                // The using block disposes the Process object that GetCurrentProcess returns as
                // soon as the name has been read. The string copied into processName stays usable
                // afterwards.
                using (Process currentProcess = Process.GetCurrentProcess())
                    processName = currentProcess.MainModule.ModuleName;
                // string.Equals with one argument compares ordinally and is case-sensitive.
                // devenv.exe sets isInVisualStudio to true, while Devenv.exe or any other spelling
                // sets it to false and sends every type to the non-devenv branch of
                // ConstructToolboxBrowsableAttribute.
                bool isInVisualStudio = processName.Equals("devenv.exe");
                // By the time this static field is read, the class's static initializers have run,
                // including the exported-type scan. Null means no exported type named
                // ToolboxBrowsableBehavior was found, and ConstructToolboxBrowsableAttribute then
                // falls back to the fixed Yes and No values inside devenv.exe.
                bool supportsToolboxBrowsableBehavior = ToolboxBrowsableBehaviorType != null;

			    // The builder is a local variable, so each read of the property, including
			    // overlapping reads, fills its own builder and gets its own table.
			    AttributeTableBuilder builder = new AttributeTableBuilder();

                // Reused for every type-level registration. Each one is preceded by a fresh
                // ConstructToolboxBrowsableAttribute call, so no type is registered with the
                // attribute computed for the type before it.
                Attribute tbAttr = null;
                // XamBulletGraph passes hideFromToolbox false and couldBeAddedToToolboxManually
                // false. Traced: inside devenv.exe with the behavior enum, neither hide test
                // passes and the AddedByDefault code 0x00 is used; inside devenv.exe without it,
                // the result is ToolboxBrowsableAttribute.Yes; in any other host, the last
                // argument alone decides between Yes and No.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(""));

			    // The overload without a member name attaches the attribute to the type itself.
			    // The member overload used on the following lines attaches attributes to one named
			    // property.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", tbAttr);
			    // Each member registration passes three attributes: a DescriptionAttribute holding
			    // what SR.GetString returns for the key TypeName_PropertyName_Property, a
			    // DisplayNameAttribute set to the literal property name, and the result of
			    // DesignMetadataHelper.CreateCategory. The property name appears three times per
			    // line: as member name, inside the key and as display name. Renaming a control
			    // property means updating all three, plus the matching resource key.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Animating", new DescriptionAttribute(SR.GetString("XamBulletGraph_Animating_Property")), new DisplayNameAttribute("Animating"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
			    // Every XamBulletGraph registration passes the same key,
			    // XamBulletGraph_Properties, and the same type name to CreateCategory, so all its
			    // properties receive identically built category attributes. 71 property
			    // registrations follow the type-level one for this control.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TransitionProgress", new DescriptionAttribute(SR.GetString("XamBulletGraph_TransitionProgress_Property")), new DisplayNameAttribute("TransitionProgress"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // Orientation is registered on XamBulletGraph and XamLinearGauge. XamRadialGauge's
                // list has no property of that name.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Orientation", new DescriptionAttribute(SR.GetString("XamBulletGraph_Orientation_Property")), new DisplayNameAttribute("Orientation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // Ranges is registered on all three controls, each time under its own key. On
                // XamRadialGauge it sits after the backing entries rather than beside RangeBrushes
                // and RangeOutlines.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Ranges", new DescriptionAttribute(SR.GetString("XamBulletGraph_Ranges_Property")), new DisplayNameAttribute("Ranges"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // RangeBrushes is registered twice for this control: here with description,
                // display name and category, and again in the private AddCustomAttributes with
                // NewItemTypesAttribute. Both calls name the member by the same string, so a
                // rename has to change both places.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeBrushes", new DescriptionAttribute(SR.GetString("XamBulletGraph_RangeBrushes_Property")), new DisplayNameAttribute("RangeBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // RangeOutlines takes its description from key
                // XamBulletGraph_RangeOutlines_Property. Together with the later NewItemTypes
                // registration, the member receives four attributes across two calls.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeOutlines", new DescriptionAttribute(SR.GetString("XamBulletGraph_RangeOutlines_Property")), new DisplayNameAttribute("RangeOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // MinimumValue and MaximumValue each have an ActualMinimumValue or
                // ActualMaximumValue registration. ActualMinimumValue sits right after
                // MinimumValue, while ActualMaximumValue is registered near the end of the list.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MinimumValue", new DescriptionAttribute(SR.GetString("XamBulletGraph_MinimumValue_Property")), new DisplayNameAttribute("MinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ActualMinimumValue", new DescriptionAttribute(SR.GetString("XamBulletGraph_ActualMinimumValue_Property")), new DisplayNameAttribute("ActualMinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MaximumValue", new DescriptionAttribute(SR.GetString("XamBulletGraph_MaximumValue_Property")), new DisplayNameAttribute("MaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TargetValue and the other TargetValue-prefixed properties occur only in this
                // control's list among the three controls. XamBulletGraph in turn registers no
                // Needle-prefixed property, while the other two controls do.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValue", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValue_Property")), new DisplayNameAttribute("TargetValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // Value is registered on all three controls and on several visual data types
                // further down. Each registration is keyed by its own type name, so the
                // description for each type comes from that type's own resource key.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Value", new DescriptionAttribute(SR.GetString("XamBulletGraph_Value_Property")), new DisplayNameAttribute("Value"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ValueName here and TargetValueName near the end are this control's Name-suffixed
                // properties. XamLinearGauge registers NeedleName, and XamRadialGauge registers no
                // Name-suffixed property.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueName", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueName_Property")), new DisplayNameAttribute("ValueName"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeInnerExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_RangeInnerExtent_Property")), new DisplayNameAttribute("RangeInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeOuterExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_RangeOuterExtent_Property")), new DisplayNameAttribute("RangeOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ValueInnerExtent and ValueOuterExtent belong to XamBulletGraph only.
                // RangeInnerExtent and RangeOuterExtent, just above, also appear in
                // XamLinearGauge's list.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueInnerExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueInnerExtent_Property")), new DisplayNameAttribute("ValueInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueOuterExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueOuterExtent_Property")), new DisplayNameAttribute("ValueOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // The group from Interval through MinorTickCount appears with the same names in
                // the same order in XamLinearGauge's list. XamRadialGauge registers Interval,
                // LabelInterval, LabelExtent and MinorTickCount, but none of the PostInitial or
                // PreTerminal names.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Interval", new DescriptionAttribute(SR.GetString("XamBulletGraph_Interval_Property")), new DisplayNameAttribute("Interval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TicksPostInitial and TicksPreTerminal pair with LabelsPostInitial and
                // LabelsPreTerminal a few lines down. All four exist on XamBulletGraph and
                // XamLinearGauge only.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TicksPostInitial", new DescriptionAttribute(SR.GetString("XamBulletGraph_TicksPostInitial_Property")), new DisplayNameAttribute("TicksPostInitial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TicksPreTerminal", new DescriptionAttribute(SR.GetString("XamBulletGraph_TicksPreTerminal_Property")), new DisplayNameAttribute("TicksPreTerminal"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "LabelInterval", new DescriptionAttribute(SR.GetString("XamBulletGraph_LabelInterval_Property")), new DisplayNameAttribute("LabelInterval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "LabelExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_LabelExtent_Property")), new DisplayNameAttribute("LabelExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "LabelsPostInitial", new DescriptionAttribute(SR.GetString("XamBulletGraph_LabelsPostInitial_Property")), new DisplayNameAttribute("LabelsPostInitial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "LabelsPreTerminal", new DescriptionAttribute(SR.GetString("XamBulletGraph_LabelsPreTerminal_Property")), new DisplayNameAttribute("LabelsPreTerminal"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // MinorTickCount is registered on all three controls. Here and on XamLinearGauge
                // it comes before TickStartExtent, while on XamRadialGauge it follows the minor
                // tick styling entries.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MinorTickCount", new DescriptionAttribute(SR.GetString("XamBulletGraph_MinorTickCount_Property")), new DisplayNameAttribute("MinorTickCount"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TickStartExtent through TickBrush are registered on all three controls with
                // matching names, each under a key prefixed by its own control, for example
                // XamBulletGraph_TickBrush_Property and XamRadialGauge_TickBrush_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TickStartExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_TickStartExtent_Property")), new DisplayNameAttribute("TickStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TickEndExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_TickEndExtent_Property")), new DisplayNameAttribute("TickEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TickStrokeThickness", new DescriptionAttribute(SR.GetString("XamBulletGraph_TickStrokeThickness_Property")), new DisplayNameAttribute("TickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TickBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_TickBrush_Property")), new DisplayNameAttribute("TickBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // FontBrush, like the tick brushes, is registered on all three controls, each with
                // a key prefixed by its own control name.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "FontBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_FontBrush_Property")), new DisplayNameAttribute("FontBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ValueBrush, ValueOutline and ValueStrokeThickness exist only in this list.
                // XamLinearGauge and XamRadialGauge register NeedleBrush, NeedleOutline and
                // NeedleStrokeThickness.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueBrush_Property")), new DisplayNameAttribute("ValueBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueOutline", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueOutline_Property")), new DisplayNameAttribute("ValueOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueStrokeThickness", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueStrokeThickness_Property")), new DisplayNameAttribute("ValueStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // MinorTickStartExtent through MinorTickBrush are four consecutive registrations.
                // The same four names appear consecutively on both other controls.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MinorTickStartExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_MinorTickStartExtent_Property")), new DisplayNameAttribute("MinorTickStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MinorTickEndExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_MinorTickEndExtent_Property")), new DisplayNameAttribute("MinorTickEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MinorTickStrokeThickness", new DescriptionAttribute(SR.GetString("XamBulletGraph_MinorTickStrokeThickness_Property")), new DisplayNameAttribute("MinorTickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "MinorTickBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_MinorTickBrush_Property")), new DisplayNameAttribute("MinorTickBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // IsScaleInverted is shared with XamLinearGauge. It also appears on
                // LinearGraphNeedleParameters further down, under that type's own key and without
                // a category.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "IsScaleInverted", new DescriptionAttribute(SR.GetString("XamBulletGraph_IsScaleInverted_Property")), new DisplayNameAttribute("IsScaleInverted"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // The five registrations from BackingBrush through BackingOuterExtent appear on
                // all three controls. XamRadialGauge also registers BackingOversweep,
                // BackingCornerRadius and BackingShape, which neither other control registers.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "BackingBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_BackingBrush_Property")), new DisplayNameAttribute("BackingBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "BackingOutline", new DescriptionAttribute(SR.GetString("XamBulletGraph_BackingOutline_Property")), new DisplayNameAttribute("BackingOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "BackingStrokeThickness", new DescriptionAttribute(SR.GetString("XamBulletGraph_BackingStrokeThickness_Property")), new DisplayNameAttribute("BackingStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "BackingInnerExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_BackingInnerExtent_Property")), new DisplayNameAttribute("BackingInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "BackingOuterExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_BackingOuterExtent_Property")), new DisplayNameAttribute("BackingOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ScaleStartExtent and ScaleEndExtent appear on all three controls. XamLinearGauge
                // also registers ScaleInnerExtent and ScaleOuterExtent, which this list does not.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ScaleStartExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_ScaleStartExtent_Property")), new DisplayNameAttribute("ScaleStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ScaleEndExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_ScaleEndExtent_Property")), new DisplayNameAttribute("ScaleEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TargetValueBrush through TargetValueStrokeThickness are six consecutive
                // registrations. Together with TargetValue, TargetValueToolTipFormatter,
                // TargetValueToolTip and TargetValueName, they make up TargetValue metadata that
                // only this control has among the three.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueBrush_Property")), new DisplayNameAttribute("TargetValueBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TargetValueBreadth is the only Breadth property in this list. XamLinearGauge
                // registers NeedleBreadth, and XamRadialGauge registers neither.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueBreadth", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueBreadth_Property")), new DisplayNameAttribute("TargetValueBreadth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueInnerExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueInnerExtent_Property")), new DisplayNameAttribute("TargetValueInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueOuterExtent", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueOuterExtent_Property")), new DisplayNameAttribute("TargetValueOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueOutline", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueOutline_Property")), new DisplayNameAttribute("TargetValueOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueStrokeThickness", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueStrokeThickness_Property")), new DisplayNameAttribute("TargetValueStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // LabelFormat and the six title registrations that follow, Title through
                // TitlesHorizontalRatio, occur on XamBulletGraph and XamLinearGauge and on no
                // other type in this class.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "LabelFormat", new DescriptionAttribute(SR.GetString("XamBulletGraph_LabelFormat_Property")), new DisplayNameAttribute("LabelFormat"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // Title and Subtitle take their descriptions from keys
                // XamBulletGraph_Title_Property and XamBulletGraph_Subtitle_Property. Their
                // display names are the literal member names and are not looked up.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Title", new DescriptionAttribute(SR.GetString("XamBulletGraph_Title_Property")), new DisplayNameAttribute("Title"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "Subtitle", new DescriptionAttribute(SR.GetString("XamBulletGraph_Subtitle_Property")), new DisplayNameAttribute("Subtitle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TitlesPosition", new DescriptionAttribute(SR.GetString("XamBulletGraph_TitlesPosition_Property")), new DisplayNameAttribute("TitlesPosition"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TitleStyle", new DescriptionAttribute(SR.GetString("XamBulletGraph_TitleStyle_Property")), new DisplayNameAttribute("TitleStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "SubtitleStyle", new DescriptionAttribute(SR.GetString("XamBulletGraph_SubtitleStyle_Property")), new DisplayNameAttribute("SubtitleStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TitlesHorizontalRatio ends the title group on both controls that register it.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TitlesHorizontalRatio", new DescriptionAttribute(SR.GetString("XamBulletGraph_TitlesHorizontalRatio_Property")), new DisplayNameAttribute("TitlesHorizontalRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // TransitionDuration is registered on all three controls. XamRadialGauge alone
                // also registers TransitionEasingFunction.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TransitionDuration", new DescriptionAttribute(SR.GetString("XamBulletGraph_TransitionDuration_Property")), new DisplayNameAttribute("TransitionDuration"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ShowToolTipTimeout, the formatter and tooltip properties, and ShowToolTip occur
                // on XamBulletGraph and XamLinearGauge. XamRadialGauge registers none of them.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ShowToolTipTimeout", new DescriptionAttribute(SR.GetString("XamBulletGraph_ShowToolTipTimeout_Property")), new DisplayNameAttribute("ShowToolTipTimeout"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // RangeToolTipFormatter and RangeToolTip have the same names on XamLinearGauge.
                // The Value and TargetValue formatter and tooltip entries here have no namesakes
                // there.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeToolTipFormatter", new DescriptionAttribute(SR.GetString("XamBulletGraph_RangeToolTipFormatter_Property")), new DisplayNameAttribute("RangeToolTipFormatter"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueToolTipFormatter", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueToolTipFormatter_Property")), new DisplayNameAttribute("ValueToolTipFormatter"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueToolTipFormatter", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueToolTipFormatter_Property")), new DisplayNameAttribute("TargetValueToolTipFormatter"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "RangeToolTip", new DescriptionAttribute(SR.GetString("XamBulletGraph_RangeToolTip_Property")), new DisplayNameAttribute("RangeToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ValueToolTip", new DescriptionAttribute(SR.GetString("XamBulletGraph_ValueToolTip_Property")), new DisplayNameAttribute("ValueToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueToolTip", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueToolTip_Property")), new DisplayNameAttribute("TargetValueToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ShowToolTip", new DescriptionAttribute(SR.GetString("XamBulletGraph_ShowToolTip_Property")), new DisplayNameAttribute("ShowToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "TargetValueName", new DescriptionAttribute(SR.GetString("XamBulletGraph_TargetValueName_Property")), new DisplayNameAttribute("TargetValueName"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ActualMaximumValue is registered near the end rather than beside MaximumValue.
                // Each call names its member explicitly, so the position within the list does not
                // decide which member the attributes go to.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ActualMaximumValue", new DescriptionAttribute(SR.GetString("XamBulletGraph_ActualMaximumValue_Property")), new DisplayNameAttribute("ActualMaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                // ScaleBackgroundBrush, ScaleBackgroundOutline and ScaleBackgroundThickness are
                // the last XamBulletGraph registrations. No other type in this class registers
                // these names.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ScaleBackgroundBrush", new DescriptionAttribute(SR.GetString("XamBulletGraph_ScaleBackgroundBrush_Property")), new DisplayNameAttribute("ScaleBackgroundBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ScaleBackgroundOutline", new DescriptionAttribute(SR.GetString("XamBulletGraph_ScaleBackgroundOutline_Property")), new DisplayNameAttribute("ScaleBackgroundOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraph", "ScaleBackgroundThickness", new DescriptionAttribute(SR.GetString("XamBulletGraph_ScaleBackgroundThickness_Property")), new DisplayNameAttribute("ScaleBackgroundThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBulletGraph_Properties"), "Infragistics.Controls.Gauges.XamBulletGraph"));

                // XamLinearGraphRange passes hideFromToolbox true with
                // couldBeAddedToToolboxManually false. Traced: inside devenv.exe with the behavior
                // enum, the result is the Disabled code 0x02; inside devenv.exe without it,
                // ToolboxBrowsableAttribute.No; in any other host, Yes or No from the last
                // argument, with hideFromToolbox ignored.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // Although this range type is kept off the toolbox inside devenv.exe, it still
			    // gets full property metadata with a category, as XamRadialGaugeRange does. The
			    // other hidden types in this getter get descriptions and display names only.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", tbAttr);
			    // Caption is registered only on XamLinearGraphRange. XamRadialGaugeRange's list
			    // starts at Brush; otherwise its nine names match the nine here in the same order.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "Caption", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_Caption_Property")), new DisplayNameAttribute("Caption"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "Brush", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_Brush_Property")), new DisplayNameAttribute("Brush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "Outline", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_Outline_Property")), new DisplayNameAttribute("Outline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                // StartValue and EndValue recur on XamRadialGaugeRange and on LinearGraphScaler,
                // each under its own key prefix. On the scaler they carry no category.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "StartValue", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_StartValue_Property")), new DisplayNameAttribute("StartValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "EndValue", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_EndValue_Property")), new DisplayNameAttribute("EndValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                // InnerStartExtent, InnerEndExtent, OuterStartExtent and OuterEndExtent match
                // XamRadialGaugeRange's names exactly, so the corresponding resource keys of the
                // two types differ only in their prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "InnerStartExtent", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_InnerStartExtent_Property")), new DisplayNameAttribute("InnerStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "InnerEndExtent", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_InnerEndExtent_Property")), new DisplayNameAttribute("InnerEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "OuterStartExtent", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_OuterStartExtent_Property")), new DisplayNameAttribute("OuterStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "OuterEndExtent", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_OuterEndExtent_Property")), new DisplayNameAttribute("OuterEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));
                // StrokeThickness is the last registration for this type, as it is for
                // XamRadialGaugeRange.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGraphRange", "StrokeThickness", new DescriptionAttribute(SR.GetString("XamLinearGraphRange_StrokeThickness_Property")), new DisplayNameAttribute("StrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGraphRange_Properties"), "Infragistics.Controls.Gauges.XamLinearGraphRange"));

                // LinearGraphTooltipDataContext is hidden the same way as the range type above:
                // hideFromToolbox true and couldBeAddedToToolboxManually false give 0x02 or No
                // inside devenv.exe.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", tbAttr);
			    // This type's six property registrations omit the category and pass only
			    // DescriptionAttribute and DisplayNameAttribute. Every frame, visual data,
			    // preparer, parameter and scaler type below uses the same two-attribute form.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", "Item", new DescriptionAttribute(SR.GetString("LinearGraphTooltipDataContext_Item_Property")), new DisplayNameAttribute("Item"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", "ItemName", new DescriptionAttribute(SR.GetString("LinearGraphTooltipDataContext_ItemName_Property")), new DisplayNameAttribute("ItemName"));
			    // Outline and Brush here use keys prefixed with LinearGraphTooltipDataContext. The
			    // visual data type further down is spelled LinearGraphToolTipVisualData, with
			    // ToolTip, and registers ItemBrush rather than Brush.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", "Outline", new DescriptionAttribute(SR.GetString("LinearGraphTooltipDataContext_Outline_Property")), new DisplayNameAttribute("Outline"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", "Brush", new DescriptionAttribute(SR.GetString("LinearGraphTooltipDataContext_Brush_Property")), new DisplayNameAttribute("Brush"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", "Thickness", new DescriptionAttribute(SR.GetString("LinearGraphTooltipDataContext_Thickness_Property")), new DisplayNameAttribute("Thickness"));
                // Label is registered only on this type. Thickness just above shares its name with
                // the Thickness property on LinearGraphToolTipVisualData.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphTooltipDataContext", "Label", new DescriptionAttribute(SR.GetString("LinearGraphTooltipDataContext_Label_Property")), new DisplayNameAttribute("Label"));

                // XamLinearGauge passes the same flags as XamBulletGraph, false and false. Inside
                // devenv.exe this resolves to the AddedByDefault code 0x00, or to
                // ToolboxBrowsableAttribute.Yes when the behavior enum is absent.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", tbAttr);
			    // XamLinearGauge has 72 property registrations, all using category key
			    // XamLinearGauge_Properties and keys prefixed XamLinearGauge_. Its first nine
			    // names match XamBulletGraph's first nine in order.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Animating", new DescriptionAttribute(SR.GetString("XamLinearGauge_Animating_Property")), new DisplayNameAttribute("Animating"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TransitionProgress", new DescriptionAttribute(SR.GetString("XamLinearGauge_TransitionProgress_Property")), new DisplayNameAttribute("TransitionProgress"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Orientation", new DescriptionAttribute(SR.GetString("XamLinearGauge_Orientation_Property")), new DisplayNameAttribute("Orientation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Ranges", new DescriptionAttribute(SR.GetString("XamLinearGauge_Ranges_Property")), new DisplayNameAttribute("Ranges"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeBrushes", new DescriptionAttribute(SR.GetString("XamLinearGauge_RangeBrushes_Property")), new DisplayNameAttribute("RangeBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // As on XamBulletGraph, RangeBrushes and RangeOutlines here receive a second
                // registration from the private AddCustomAttributes that adds the Brush item type.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeOutlines", new DescriptionAttribute(SR.GetString("XamLinearGauge_RangeOutlines_Property")), new DisplayNameAttribute("RangeOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MinimumValue", new DescriptionAttribute(SR.GetString("XamLinearGauge_MinimumValue_Property")), new DisplayNameAttribute("MinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ActualMinimumValue", new DescriptionAttribute(SR.GetString("XamLinearGauge_ActualMinimumValue_Property")), new DisplayNameAttribute("ActualMinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MaximumValue", new DescriptionAttribute(SR.GetString("XamLinearGauge_MaximumValue_Property")), new DisplayNameAttribute("MaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // Value follows MaximumValue directly here. On XamBulletGraph, TargetValue comes
                // between them.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Value", new DescriptionAttribute(SR.GetString("XamLinearGauge_Value_Property")), new DisplayNameAttribute("Value"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // NeedleShape and NeedleName start this control's needle group. NeedleShape is
                // also registered on XamRadialGauge and on LinearGraphNeedleParameters, each under
                // its own prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleShape", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleShape_Property")), new DisplayNameAttribute("NeedleShape"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleName", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleName_Property")), new DisplayNameAttribute("NeedleName"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // RangeInnerExtent and RangeOuterExtent are shared with XamBulletGraph.
                // XamRadialGauge registers neither name.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeInnerExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_RangeInnerExtent_Property")), new DisplayNameAttribute("RangeInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // ScaleInnerExtent and ScaleOuterExtent are registered only on this control. The
                // scale extents shared by all three controls are ScaleStartExtent and
                // ScaleEndExtent further down.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleInnerExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleInnerExtent_Property")), new DisplayNameAttribute("ScaleInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeOuterExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_RangeOuterExtent_Property")), new DisplayNameAttribute("RangeOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleOuterExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleOuterExtent_Property")), new DisplayNameAttribute("ScaleOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // NeedleInnerExtent through NeedleOuterPointExtent are eight consecutive
                // registrations. Without the Needle prefix, their names match
                // LinearGraphNeedleParameters' InnerExtent through OuterPointExtent; that type
                // lists OuterExtent before InnerExtent.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleInnerExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleInnerExtent_Property")), new DisplayNameAttribute("NeedleInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleOuterExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleOuterExtent_Property")), new DisplayNameAttribute("NeedleOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleInnerBaseWidth", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleInnerBaseWidth_Property")), new DisplayNameAttribute("NeedleInnerBaseWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleOuterBaseWidth", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleOuterBaseWidth_Property")), new DisplayNameAttribute("NeedleOuterBaseWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleInnerPointWidth", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleInnerPointWidth_Property")), new DisplayNameAttribute("NeedleInnerPointWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleOuterPointWidth", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleOuterPointWidth_Property")), new DisplayNameAttribute("NeedleOuterPointWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleInnerPointExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleInnerPointExtent_Property")), new DisplayNameAttribute("NeedleInnerPointExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleOuterPointExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleOuterPointExtent_Property")), new DisplayNameAttribute("NeedleOuterPointExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // The group from Interval through MinorTickCount repeats XamBulletGraph's eight
                // names in the same order, each under an XamLinearGauge key.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Interval", new DescriptionAttribute(SR.GetString("XamLinearGauge_Interval_Property")), new DisplayNameAttribute("Interval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TicksPostInitial", new DescriptionAttribute(SR.GetString("XamLinearGauge_TicksPostInitial_Property")), new DisplayNameAttribute("TicksPostInitial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TicksPreTerminal", new DescriptionAttribute(SR.GetString("XamLinearGauge_TicksPreTerminal_Property")), new DisplayNameAttribute("TicksPreTerminal"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "LabelInterval", new DescriptionAttribute(SR.GetString("XamLinearGauge_LabelInterval_Property")), new DisplayNameAttribute("LabelInterval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "LabelExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_LabelExtent_Property")), new DisplayNameAttribute("LabelExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "LabelsPostInitial", new DescriptionAttribute(SR.GetString("XamLinearGauge_LabelsPostInitial_Property")), new DisplayNameAttribute("LabelsPostInitial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "LabelsPreTerminal", new DescriptionAttribute(SR.GetString("XamLinearGauge_LabelsPreTerminal_Property")), new DisplayNameAttribute("LabelsPreTerminal"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MinorTickCount", new DescriptionAttribute(SR.GetString("XamLinearGauge_MinorTickCount_Property")), new DisplayNameAttribute("MinorTickCount"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TickStartExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_TickStartExtent_Property")), new DisplayNameAttribute("TickStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TickEndExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_TickEndExtent_Property")), new DisplayNameAttribute("TickEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TickStrokeThickness", new DescriptionAttribute(SR.GetString("XamLinearGauge_TickStrokeThickness_Property")), new DisplayNameAttribute("TickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TickBrush", new DescriptionAttribute(SR.GetString("XamLinearGauge_TickBrush_Property")), new DisplayNameAttribute("TickBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "FontBrush", new DescriptionAttribute(SR.GetString("XamLinearGauge_FontBrush_Property")), new DisplayNameAttribute("FontBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // NeedleBrush, NeedleOutline and NeedleStrokeThickness sit between FontBrush and
                // MinorTickStartExtent, the same position that ValueBrush, ValueOutline and
                // ValueStrokeThickness hold in XamBulletGraph's list.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleBrush", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleBrush_Property")), new DisplayNameAttribute("NeedleBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleOutline", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleOutline_Property")), new DisplayNameAttribute("NeedleOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleStrokeThickness", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleStrokeThickness_Property")), new DisplayNameAttribute("NeedleStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MinorTickStartExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_MinorTickStartExtent_Property")), new DisplayNameAttribute("MinorTickStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MinorTickEndExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_MinorTickEndExtent_Property")), new DisplayNameAttribute("MinorTickEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MinorTickStrokeThickness", new DescriptionAttribute(SR.GetString("XamLinearGauge_MinorTickStrokeThickness_Property")), new DisplayNameAttribute("MinorTickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "MinorTickBrush", new DescriptionAttribute(SR.GetString("XamLinearGauge_MinorTickBrush_Property")), new DisplayNameAttribute("MinorTickBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "IsScaleInverted", new DescriptionAttribute(SR.GetString("XamLinearGauge_IsScaleInverted_Property")), new DisplayNameAttribute("IsScaleInverted"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // The five Backing registrations follow the same order as on XamBulletGraph:
                // Brush, Outline, StrokeThickness, InnerExtent, OuterExtent.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "BackingBrush", new DescriptionAttribute(SR.GetString("XamLinearGauge_BackingBrush_Property")), new DisplayNameAttribute("BackingBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "BackingOutline", new DescriptionAttribute(SR.GetString("XamLinearGauge_BackingOutline_Property")), new DisplayNameAttribute("BackingOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "BackingStrokeThickness", new DescriptionAttribute(SR.GetString("XamLinearGauge_BackingStrokeThickness_Property")), new DisplayNameAttribute("BackingStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "BackingInnerExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_BackingInnerExtent_Property")), new DisplayNameAttribute("BackingInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "BackingOuterExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_BackingOuterExtent_Property")), new DisplayNameAttribute("BackingOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // ScaleStartExtent and ScaleEndExtent, together with ScaleInnerExtent and
                // ScaleOuterExtent above, give this control four scale extent registrations.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleStartExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleStartExtent_Property")), new DisplayNameAttribute("ScaleStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleEndExtent", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleEndExtent_Property")), new DisplayNameAttribute("ScaleEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // ScaleBrush, ScaleOutline and ScaleStrokeThickness sit between ScaleEndExtent and
                // LabelFormat, where XamBulletGraph lists its six TargetValue styling entries.
                // ScaleBrush is also registered on XamRadialGauge.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleBrush", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleBrush_Property")), new DisplayNameAttribute("ScaleBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleOutline", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleOutline_Property")), new DisplayNameAttribute("ScaleOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ScaleStrokeThickness", new DescriptionAttribute(SR.GetString("XamLinearGauge_ScaleStrokeThickness_Property")), new DisplayNameAttribute("ScaleStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // LabelFormat and the six title registrations that follow match XamBulletGraph's
                // names and order.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "LabelFormat", new DescriptionAttribute(SR.GetString("XamLinearGauge_LabelFormat_Property")), new DisplayNameAttribute("LabelFormat"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Title", new DescriptionAttribute(SR.GetString("XamLinearGauge_Title_Property")), new DisplayNameAttribute("Title"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "Subtitle", new DescriptionAttribute(SR.GetString("XamLinearGauge_Subtitle_Property")), new DisplayNameAttribute("Subtitle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TitlesPosition", new DescriptionAttribute(SR.GetString("XamLinearGauge_TitlesPosition_Property")), new DisplayNameAttribute("TitlesPosition"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TitleStyle", new DescriptionAttribute(SR.GetString("XamLinearGauge_TitleStyle_Property")), new DisplayNameAttribute("TitleStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "SubtitleStyle", new DescriptionAttribute(SR.GetString("XamLinearGauge_SubtitleStyle_Property")), new DisplayNameAttribute("SubtitleStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TitlesHorizontalRatio", new DescriptionAttribute(SR.GetString("XamLinearGauge_TitlesHorizontalRatio_Property")), new DisplayNameAttribute("TitlesHorizontalRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // TransitionDuration's key here is XamLinearGauge_TransitionDuration_Property.
                // XamRadialGauge registers the same name under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "TransitionDuration", new DescriptionAttribute(SR.GetString("XamLinearGauge_TransitionDuration_Property")), new DisplayNameAttribute("TransitionDuration"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // The tooltip group from ShowToolTipTimeout through ShowToolTip has six entries
                // here, against eight on XamBulletGraph. Needle formatter and tooltip entries
                // appear where that list has Value and TargetValue ones.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ShowToolTipTimeout", new DescriptionAttribute(SR.GetString("XamLinearGauge_ShowToolTipTimeout_Property")), new DisplayNameAttribute("ShowToolTipTimeout"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeToolTipFormatter", new DescriptionAttribute(SR.GetString("XamLinearGauge_RangeToolTipFormatter_Property")), new DisplayNameAttribute("RangeToolTipFormatter"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleToolTipFormatter", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleToolTipFormatter_Property")), new DisplayNameAttribute("NeedleToolTipFormatter"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "RangeToolTip", new DescriptionAttribute(SR.GetString("XamLinearGauge_RangeToolTip_Property")), new DisplayNameAttribute("RangeToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleToolTip", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleToolTip_Property")), new DisplayNameAttribute("NeedleToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ShowToolTip", new DescriptionAttribute(SR.GetString("XamLinearGauge_ShowToolTip_Property")), new DisplayNameAttribute("ShowToolTip"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // NeedleBreadth, ActualMaximumValue and IsNeedleDraggingEnabled close this list.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "NeedleBreadth", new DescriptionAttribute(SR.GetString("XamLinearGauge_NeedleBreadth_Property")), new DisplayNameAttribute("NeedleBreadth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "ActualMaximumValue", new DescriptionAttribute(SR.GetString("XamLinearGauge_ActualMaximumValue_Property")), new DisplayNameAttribute("ActualMaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));
                // IsNeedleDraggingEnabled is also registered on XamRadialGauge, which additionally
                // registers IsNeedleDraggingConstrained.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGauge", "IsNeedleDraggingEnabled", new DescriptionAttribute(SR.GetString("XamLinearGauge_IsNeedleDraggingEnabled_Property")), new DisplayNameAttribute("IsNeedleDraggingEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamLinearGauge_Properties"), "Infragistics.Controls.Gauges.XamLinearGauge"));

                // XamRadialGauge also passes false and false, so all three Xam gauge controls
                // resolve through the same branches. Changing their toolbox visibility means
                // changing the hideFromToolbox argument at each of the three calls.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(""));

			    // 65 property registrations follow, each with category key
			    // XamRadialGauge_Properties. Unlike the other two controls, this list begins with
			    // RangeBrushes and RangeOutlines and ends with Animating and TransitionProgress.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", tbAttr);
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "RangeBrushes", new DescriptionAttribute(SR.GetString("XamRadialGauge_RangeBrushes_Property")), new DisplayNameAttribute("RangeBrushes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "RangeOutlines", new DescriptionAttribute(SR.GetString("XamRadialGauge_RangeOutlines_Property")), new DisplayNameAttribute("RangeOutlines"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // MinimumValue, MaximumValue and Interval keep the names used on the other two
                // controls. ActualMinimumValue and ActualMaximumValue are registered near the end
                // of this list.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MinimumValue", new DescriptionAttribute(SR.GetString("XamRadialGauge_MinimumValue_Property")), new DisplayNameAttribute("MinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MaximumValue", new DescriptionAttribute(SR.GetString("XamRadialGauge_MaximumValue_Property")), new DisplayNameAttribute("MaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "Interval", new DescriptionAttribute(SR.GetString("XamRadialGauge_Interval_Property")), new DisplayNameAttribute("Interval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // CenterX and CenterY, and ScaleStartAngle, ScaleEndAngle and ScaleSweepDirection
                // below them, are registered on no other type in this class.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "CenterX", new DescriptionAttribute(SR.GetString("XamRadialGauge_CenterX_Property")), new DisplayNameAttribute("CenterX"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "CenterY", new DescriptionAttribute(SR.GetString("XamRadialGauge_CenterY_Property")), new DisplayNameAttribute("CenterY"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "Value", new DescriptionAttribute(SR.GetString("XamRadialGauge_Value_Property")), new DisplayNameAttribute("Value"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleStartAngle", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleStartAngle_Property")), new DisplayNameAttribute("ScaleStartAngle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleEndAngle", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleEndAngle_Property")), new DisplayNameAttribute("ScaleEndAngle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleSweepDirection", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleSweepDirection_Property")), new DisplayNameAttribute("ScaleSweepDirection"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // TransitionDuration is registered early in this list, while
                // TransitionEasingFunction, which only this control registers, appears near the
                // end.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TransitionDuration", new DescriptionAttribute(SR.GetString("XamRadialGauge_TransitionDuration_Property")), new DisplayNameAttribute("TransitionDuration"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleBrush_Property")), new DisplayNameAttribute("NeedleBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleOutline", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleOutline_Property")), new DisplayNameAttribute("NeedleOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // NeedleStartExtent and NeedleEndExtent share names with LinearGraphNeedleFrame's
                // properties. Here they use XamRadialGauge keys with a category; there they use
                // LinearGraphNeedleFrame keys without one.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleStartExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleStartExtent_Property")), new DisplayNameAttribute("NeedleStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleEndExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleEndExtent_Property")), new DisplayNameAttribute("NeedleEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // NeedleShape here and on XamLinearGauge uses separate keys:
                // XamRadialGauge_NeedleShape_Property and XamLinearGauge_NeedleShape_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleShape", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleShape_Property")), new DisplayNameAttribute("NeedleShape"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // The ratio, feature and pivot entries from NeedleStartWidthRatio through
                // NeedlePivotShape are registered on no other type in this class.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleStartWidthRatio", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleStartWidthRatio_Property")), new DisplayNameAttribute("NeedleStartWidthRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleEndWidthRatio", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleEndWidthRatio_Property")), new DisplayNameAttribute("NeedleEndWidthRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleBaseFeatureWidthRatio", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleBaseFeatureWidthRatio_Property")), new DisplayNameAttribute("NeedleBaseFeatureWidthRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleBaseFeatureExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleBaseFeatureExtent_Property")), new DisplayNameAttribute("NeedleBaseFeatureExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePointFeatureWidthRatio", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePointFeatureWidthRatio_Property")), new DisplayNameAttribute("NeedlePointFeatureWidthRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePointFeatureExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePointFeatureExtent_Property")), new DisplayNameAttribute("NeedlePointFeatureExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePivotWidthRatio", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePivotWidthRatio_Property")), new DisplayNameAttribute("NeedlePivotWidthRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePivotInnerWidthRatio", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePivotInnerWidthRatio_Property")), new DisplayNameAttribute("NeedlePivotInnerWidthRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePivotShape", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePivotShape_Property")), new DisplayNameAttribute("NeedlePivotShape"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // ScaleStartExtent is placed among the needle entries, apart from ScaleEndExtent.
                // Both still receive XamRadialGauge keys and the category like the rest of the
                // list.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleStartExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleStartExtent_Property")), new DisplayNameAttribute("ScaleStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // NeedlePivotBrush, NeedlePivotOutline and NeedlePivotStrokeThickness appear only
                // on this control.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePivotBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePivotBrush_Property")), new DisplayNameAttribute("NeedlePivotBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePivotOutline", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePivotOutline_Property")), new DisplayNameAttribute("NeedlePivotOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedleStrokeThickness", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedleStrokeThickness_Property")), new DisplayNameAttribute("NeedleStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "NeedlePivotStrokeThickness", new DescriptionAttribute(SR.GetString("XamRadialGauge_NeedlePivotStrokeThickness_Property")), new DisplayNameAttribute("NeedlePivotStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleEndExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleEndExtent_Property")), new DisplayNameAttribute("ScaleEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // LabelExtent and LabelInterval appear in reverse order compared with the other
                // two controls. The tick registrations after them match those controls by name.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "LabelExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_LabelExtent_Property")), new DisplayNameAttribute("LabelExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "LabelInterval", new DescriptionAttribute(SR.GetString("XamRadialGauge_LabelInterval_Property")), new DisplayNameAttribute("LabelInterval"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TickStartExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_TickStartExtent_Property")), new DisplayNameAttribute("TickStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TickEndExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_TickEndExtent_Property")), new DisplayNameAttribute("TickEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TickStrokeThickness", new DescriptionAttribute(SR.GetString("XamRadialGauge_TickStrokeThickness_Property")), new DisplayNameAttribute("TickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TickBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_TickBrush_Property")), new DisplayNameAttribute("TickBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "FontBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_FontBrush_Property")), new DisplayNameAttribute("FontBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MinorTickStartExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_MinorTickStartExtent_Property")), new DisplayNameAttribute("MinorTickStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MinorTickEndExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_MinorTickEndExtent_Property")), new DisplayNameAttribute("MinorTickEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MinorTickStrokeThickness", new DescriptionAttribute(SR.GetString("XamRadialGauge_MinorTickStrokeThickness_Property")), new DisplayNameAttribute("MinorTickStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MinorTickBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_MinorTickBrush_Property")), new DisplayNameAttribute("MinorTickBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // MinorTickCount follows the minor tick styling entries here, while the other two
                // controls register it before TickStartExtent.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "MinorTickCount", new DescriptionAttribute(SR.GetString("XamRadialGauge_MinorTickCount_Property")), new DisplayNameAttribute("MinorTickCount"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // ScaleBrush is the only scale styling property this control shares with
                // XamLinearGauge. ScaleOutline and ScaleStrokeThickness are not registered here.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleBrush_Property")), new DisplayNameAttribute("ScaleBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingBrush", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingBrush_Property")), new DisplayNameAttribute("BackingBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingOutline", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingOutline_Property")), new DisplayNameAttribute("BackingOutline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingStrokeThickness", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingStrokeThickness_Property")), new DisplayNameAttribute("BackingStrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingOuterExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingOuterExtent_Property")), new DisplayNameAttribute("BackingOuterExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // BackingOversweep, ScaleOversweep, ScaleOversweepShape, BackingCornerRadius and
                // BackingShape are registered only on this control.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingOversweep", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingOversweep_Property")), new DisplayNameAttribute("BackingOversweep"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleOversweep", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleOversweep_Property")), new DisplayNameAttribute("ScaleOversweep"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ScaleOversweepShape", new DescriptionAttribute(SR.GetString("XamRadialGauge_ScaleOversweepShape_Property")), new DisplayNameAttribute("ScaleOversweepShape"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingCornerRadius", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingCornerRadius_Property")), new DisplayNameAttribute("BackingCornerRadius"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // BackingInnerExtent is registered after the oversweep and corner entries, apart
                // from BackingOuterExtent above it.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingInnerExtent", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingInnerExtent_Property")), new DisplayNameAttribute("BackingInnerExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "BackingShape", new DescriptionAttribute(SR.GetString("XamRadialGauge_BackingShape_Property")), new DisplayNameAttribute("BackingShape"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // Ranges appears here after the backing entries, while RangeBrushes and
                // RangeOutlines head the list. All three are also registered on the other two
                // controls.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "Ranges", new DescriptionAttribute(SR.GetString("XamRadialGauge_Ranges_Property")), new DisplayNameAttribute("Ranges"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // RadiusMultiplier and DuplicateLabelOmissionStrategy have no namesake on any
                // other type in this class.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "RadiusMultiplier", new DescriptionAttribute(SR.GetString("XamRadialGauge_RadiusMultiplier_Property")), new DisplayNameAttribute("RadiusMultiplier"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "DuplicateLabelOmissionStrategy", new DescriptionAttribute(SR.GetString("XamRadialGauge_DuplicateLabelOmissionStrategy_Property")), new DisplayNameAttribute("DuplicateLabelOmissionStrategy"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // TransitionEasingFunction is registered on no other type in this class.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TransitionEasingFunction", new DescriptionAttribute(SR.GetString("XamRadialGauge_TransitionEasingFunction_Property")), new DisplayNameAttribute("TransitionEasingFunction"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ActualMinimumValue", new DescriptionAttribute(SR.GetString("XamRadialGauge_ActualMinimumValue_Property")), new DisplayNameAttribute("ActualMinimumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "ActualMaximumValue", new DescriptionAttribute(SR.GetString("XamRadialGauge_ActualMaximumValue_Property")), new DisplayNameAttribute("ActualMaximumValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // IsNeedleDraggingEnabled matches XamLinearGauge's registration.
                // IsNeedleDraggingConstrained, on the next line, exists only here.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "IsNeedleDraggingEnabled", new DescriptionAttribute(SR.GetString("XamRadialGauge_IsNeedleDraggingEnabled_Property")), new DisplayNameAttribute("IsNeedleDraggingEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "IsNeedleDraggingConstrained", new DescriptionAttribute(SR.GetString("XamRadialGauge_IsNeedleDraggingConstrained_Property")), new DisplayNameAttribute("IsNeedleDraggingConstrained"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                // Animating and TransitionProgress are the last entries here but the first on
                // XamBulletGraph and XamLinearGauge. Each of the three controls registers both.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "Animating", new DescriptionAttribute(SR.GetString("XamRadialGauge_Animating_Property")), new DisplayNameAttribute("Animating"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGauge", "TransitionProgress", new DescriptionAttribute(SR.GetString("XamRadialGauge_TransitionProgress_Property")), new DisplayNameAttribute("TransitionProgress"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGauge_Properties"), "Infragistics.Controls.Gauges.XamRadialGauge"));


                // FormatRadialGaugeLabelHandler is hidden like the other supporting types.
                // hideFromToolbox true and couldBeAddedToToolboxManually false resolve to the
                // Disabled code 0x02, or to ToolboxBrowsableAttribute.No inside devenv.exe without
                // the enum.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // Only the type-level toolbox attribute is registered for this handler; no member
			    // registrations follow it.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.FormatRadialGaugeLabelHandler", tbAttr);
                

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // FormatRadialGaugeLabelEventArgs gets its own freshly computed attribute and,
			    // like its handler, no property metadata.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.FormatRadialGaugeLabelEventArgs", tbAttr);
                

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // AlignRadialGaugeLabelEventArgs is registered here, while
			    // AlignRadialGaugeLabelHandler is registered much later among the frame types.
			    // Both get the same hidden toolbox setting.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.AlignRadialGaugeLabelEventArgs", tbAttr);
                

                // XamRadialGaugeRange is the second hidden type that still gets categorized
                // property metadata. Its flags, true and false, trace to 0x02 inside devenv.exe
                // when the behavior enum is present.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", tbAttr);
			    // Nine property registrations follow, all with category key
			    // XamRadialGaugeRange_Properties. Their names match XamLinearGraphRange's list
			    // without Caption.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "Brush", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_Brush_Property")), new DisplayNameAttribute("Brush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "Outline", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_Outline_Property")), new DisplayNameAttribute("Outline"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "StartValue", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_StartValue_Property")), new DisplayNameAttribute("StartValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "EndValue", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_EndValue_Property")), new DisplayNameAttribute("EndValue"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "InnerStartExtent", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_InnerStartExtent_Property")), new DisplayNameAttribute("InnerStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "InnerEndExtent", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_InnerEndExtent_Property")), new DisplayNameAttribute("InnerEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "OuterStartExtent", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_OuterStartExtent_Property")), new DisplayNameAttribute("OuterStartExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "OuterEndExtent", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_OuterEndExtent_Property")), new DisplayNameAttribute("OuterEndExtent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeRange", "StrokeThickness", new DescriptionAttribute(SR.GetString("XamRadialGaugeRange_StrokeThickness_Property")), new DisplayNameAttribute("StrokeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRadialGaugeRange_Properties"), "Infragistics.Controls.Gauges.XamRadialGaugeRange"));

                // LinearGraphRangeCollection gets only the hidden toolbox attribute, as
                // RadialGaugeRangeCollection does further down. Neither has member registrations.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphRangeCollection", tbAttr);
                

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // FormatLinearGraphLabelHandler and FormatLinearGraphLabelEventArgs mirror the
			    // radial format pair above: each gets a toolbox attribute and nothing else.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.FormatLinearGraphLabelHandler", tbAttr);
                

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.FormatLinearGraphLabelEventArgs", tbAttr);
                

                // AlignLinearGraphLabelHandler and its event args follow the same pattern. Each
                // gets its own ConstructToolboxBrowsableAttribute call, even though the arguments
                // are identical.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.AlignLinearGraphLabelHandler", tbAttr);
                

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.AlignLinearGraphLabelEventArgs", tbAttr);
                

                // RadialGaugeRangeCollection is computed from the same true and false flags and
                // receives no member metadata.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.RadialGaugeRangeCollection", tbAttr);
                

                // The frame types from here on are hidden with the same flags. Some get a few
                // description and display name registrations, and none gets a category.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.BulletGraphFrame", tbAttr);
			    // ScaleFrame is registered with the same name on BulletGraphFrame and
			    // LinearGraphFrame, each keyed by its own type name.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.BulletGraphFrame", "ScaleFrame", new DescriptionAttribute(SR.GetString("BulletGraphFrame_ScaleFrame_Property")), new DisplayNameAttribute("ScaleFrame"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.BulletGraphScaleFrame", tbAttr);
			    // ActualValue is the only member registered for BulletGraphScaleFrame.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.BulletGraphScaleFrame", "ActualValue", new DescriptionAttribute(SR.GetString("BulletGraphScaleFrame_ActualValue_Property")), new DisplayNameAttribute("ActualValue"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // LinearGaugeFrame receives only the toolbox attribute. Its scale frame type,
			    // below, registers a single property.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGaugeFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGaugeScaleFrame", tbAttr);
			    // Needle is the only member registered for LinearGaugeScaleFrame. LinearGraphFrame
			    // below registers NeedleFrame, a different member name.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGaugeScaleFrame", "Needle", new DescriptionAttribute(SR.GetString("LinearGaugeScaleFrame_Needle_Property")), new DisplayNameAttribute("Needle"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // LinearGraphBackingFrame registers five properties: Brush, Outline,
			    // StrokeThickness, OuterExtent and InnerExtent. Outer comes before Inner here, the
			    // reverse of the Backing extent order on the controls.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphBackingFrame", tbAttr);
			    // Brush and Outline here use LinearGraphBackingFrame keys and, like all frame
			    // members, carry no category.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphBackingFrame", "Brush", new DescriptionAttribute(SR.GetString("LinearGraphBackingFrame_Brush_Property")), new DisplayNameAttribute("Brush"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphBackingFrame", "Outline", new DescriptionAttribute(SR.GetString("LinearGraphBackingFrame_Outline_Property")), new DisplayNameAttribute("Outline"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphBackingFrame", "StrokeThickness", new DescriptionAttribute(SR.GetString("LinearGraphBackingFrame_StrokeThickness_Property")), new DisplayNameAttribute("StrokeThickness"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphBackingFrame", "OuterExtent", new DescriptionAttribute(SR.GetString("LinearGraphBackingFrame_OuterExtent_Property")), new DisplayNameAttribute("OuterExtent"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphBackingFrame", "InnerExtent", new DescriptionAttribute(SR.GetString("LinearGraphBackingFrame_InnerExtent_Property")), new DisplayNameAttribute("InnerExtent"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // LinearGraphFrame registers ScaleFrame, BackingFrame and NeedleFrame.
			    // BulletGraphFrame above registers only ScaleFrame.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphFrame", tbAttr);
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphFrame", "ScaleFrame", new DescriptionAttribute(SR.GetString("LinearGraphFrame_ScaleFrame_Property")), new DisplayNameAttribute("ScaleFrame"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphFrame", "BackingFrame", new DescriptionAttribute(SR.GetString("LinearGraphFrame_BackingFrame_Property")), new DisplayNameAttribute("BackingFrame"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphFrame", "NeedleFrame", new DescriptionAttribute(SR.GetString("LinearGraphFrame_NeedleFrame_Property")), new DisplayNameAttribute("NeedleFrame"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // LinearGraphNeedleFrame has the longest member list among the supporting types:
			    // 18 registrations, none with a category.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", tbAttr);
			    // NeedleStartExtent and NeedleEndExtent also exist on XamRadialGauge, where they
			    // carry a category. Here they have only a description and a display name.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleStartExtent", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleStartExtent_Property")), new DisplayNameAttribute("NeedleStartExtent"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleEndExtent", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleEndExtent_Property")), new DisplayNameAttribute("NeedleEndExtent"));
            // NeedleWidth, NeedleValue and NeedleAngle are registered only on this type.
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleWidth", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleWidth_Property")), new DisplayNameAttribute("NeedleWidth"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleValue", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleValue_Property")), new DisplayNameAttribute("NeedleValue"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleAngle", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleAngle_Property")), new DisplayNameAttribute("NeedleAngle"));
            // NeedleBrush, NeedleOutline and NeedleStrokeThickness match the names registered on
            // XamLinearGauge and XamRadialGauge, but use LinearGraphNeedleFrame keys.
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleBrush", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleBrush_Property")), new DisplayNameAttribute("NeedleBrush"));
            builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleOutline", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleOutline_Property")), new DisplayNameAttribute("NeedleOutline"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "NeedleStrokeThickness", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_NeedleStrokeThickness_Property")), new DisplayNameAttribute("NeedleStrokeThickness"));
			    // InnerBase through OuterBase are five registrations, followed by five more from
			    // OuterPointUnderside through CutoutUnderside. Three of the Underside names repeat
			    // a name from the first five with the suffix added.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "InnerBase", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_InnerBase_Property")), new DisplayNameAttribute("InnerBase"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "InnerPoint", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_InnerPoint_Property")), new DisplayNameAttribute("InnerPoint"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "Feature", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_Feature_Property")), new DisplayNameAttribute("Feature"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "OuterPoint", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_OuterPoint_Property")), new DisplayNameAttribute("OuterPoint"));
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "OuterBase", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_OuterBase_Property")), new DisplayNameAttribute("OuterBase"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "OuterPointUnderside", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_OuterPointUnderside_Property")), new DisplayNameAttribute("OuterPointUnderside"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "FeatureUnderside", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_FeatureUnderside_Property")), new DisplayNameAttribute("FeatureUnderside"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "InnerPointUnderside", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_InnerPointUnderside_Property")), new DisplayNameAttribute("InnerPointUnderside"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "Cutout", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_Cutout_Property")), new DisplayNameAttribute("Cutout"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleFrame", "CutoutUnderside", new DescriptionAttribute(SR.GetString("LinearGraphNeedleFrame_CutoutUnderside_Property")), new DisplayNameAttribute("CutoutUnderside"));

                // LinearGraphRectFrame and, after it, LinearGraphScaleFrame each receive only the
                // hidden toolbox attribute.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphRectFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphScaleFrame", tbAttr);

                // RadialGaugeFrame, RadialGaugeNeedleFrame, RadialGaugeRangeFrame, BackingFrame
                // and RadialGaugeScaleFrame each get the toolbox attribute and no member metadata.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.RadialGaugeFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.RadialGaugeNeedleFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.RadialGaugeRangeFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // BackingFrame is named without a control prefix, unlike the other frame types
			    // registered here.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.BackingFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.RadialGaugeScaleFrame", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // AlignRadialGaugeLabelHandler is registered here, apart from its event args type
			    // earlier in the getter. Position does not matter, because each call names its
			    // type in full.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.AlignRadialGaugeLabelHandler", tbAttr);

                // The three view types, XamBulletGraphView, XamLinearGaugeView and
                // XamRadialGaugeView, are hidden, while the controls they are named after are not.
                // None of the views gets member metadata.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamBulletGraphView", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamLinearGaugeView", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.XamRadialGaugeView", tbAttr);

                // Types from here through ToolTipItemVisualData live under the VisualData
                // namespace. Types are identified by full name, so each string must include that
                // segment.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphTargetValueVisualData", tbAttr);
                // Value and Type are registered the same way on BulletGraphTargetValueVisualData
                // and ValueVisualData, each under its own key prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphTargetValueVisualData", "Value", new DescriptionAttribute(SR.GetString("BulletGraphTargetValueVisualData_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphTargetValueVisualData", "Type", new DescriptionAttribute(SR.GetString("BulletGraphTargetValueVisualData_Type_Property")), new DisplayNameAttribute("Type"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.ValueVisualData", tbAttr);
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.ValueVisualData", "Value", new DescriptionAttribute(SR.GetString("ValueVisualData_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.ValueVisualData", "Type", new DescriptionAttribute(SR.GetString("ValueVisualData_Type_Property")), new DisplayNameAttribute("Type"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                // BulletGraphVisualData registers five properties: three Path properties, then
                // TargetValue and Value.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphVisualData", tbAttr);
                // TargetValuePath, ValuePath and ScaleBackgroundPath are Path-suffixed names.
                // Every Path-suffixed registration in this class is on a VisualData type.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphVisualData", "TargetValuePath", new DescriptionAttribute(SR.GetString("BulletGraphVisualData_TargetValuePath_Property")), new DisplayNameAttribute("TargetValuePath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphVisualData", "ValuePath", new DescriptionAttribute(SR.GetString("BulletGraphVisualData_ValuePath_Property")), new DisplayNameAttribute("ValuePath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphVisualData", "ScaleBackgroundPath", new DescriptionAttribute(SR.GetString("BulletGraphVisualData_ScaleBackgroundPath_Property")), new DisplayNameAttribute("ScaleBackgroundPath"));
                // TargetValue and Value here share names with XamBulletGraph's properties but use
                // BulletGraphVisualData keys and no category.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphVisualData", "TargetValue", new DescriptionAttribute(SR.GetString("BulletGraphVisualData_TargetValue_Property")), new DisplayNameAttribute("TargetValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.BulletGraphVisualData", "Value", new DescriptionAttribute(SR.GetString("BulletGraphVisualData_Value_Property")), new DisplayNameAttribute("Value"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                // LinearGraphVisualData registers eleven properties, from ScalePath through
                // Viewport. Four of them are Path properties.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", tbAttr);
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "ScalePath", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_ScalePath_Property")), new DisplayNameAttribute("ScalePath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "BackingPath", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_BackingPath_Property")), new DisplayNameAttribute("BackingPath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "UnderlayPath", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_UnderlayPath_Property")), new DisplayNameAttribute("UnderlayPath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "OverlayPath", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_OverlayPath_Property")), new DisplayNameAttribute("OverlayPath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "Scale", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_Scale_Property")), new DisplayNameAttribute("Scale"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "ScaleLabels", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_ScaleLabels_Property")), new DisplayNameAttribute("ScaleLabels"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "ScaleTickmarks", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_ScaleTickmarks_Property")), new DisplayNameAttribute("ScaleTickmarks"));
                // Ranges here uses key LinearGraphVisualData_Ranges_Property, separate from the
                // three controls' Ranges keys.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "Ranges", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_Ranges_Property")), new DisplayNameAttribute("Ranges"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "ToolTip", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_ToolTip_Property")), new DisplayNameAttribute("ToolTip"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "Name", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_Name_Property")), new DisplayNameAttribute("Name"));
                // Viewport is registered only on this type.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphVisualData", "Viewport", new DescriptionAttribute(SR.GetString("LinearGraphVisualData_Viewport_Property")), new DisplayNameAttribute("Viewport"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                // LinearScaleVisualData and the LinearGraphScaleLabelVisualDataList type below are
                // registered with the toolbox attribute only.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearScaleVisualData", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleLabelVisualDataList", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                // LinearGraphScaleLabelVisualData registers four properties: LabelValue,
                // LabelSize, LabelPosition and Appearance.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleLabelVisualData", tbAttr);
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleLabelVisualData", "LabelValue", new DescriptionAttribute(SR.GetString("LinearGraphScaleLabelVisualData_LabelValue_Property")), new DisplayNameAttribute("LabelValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleLabelVisualData", "LabelSize", new DescriptionAttribute(SR.GetString("LinearGraphScaleLabelVisualData_LabelSize_Property")), new DisplayNameAttribute("LabelSize"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleLabelVisualData", "LabelPosition", new DescriptionAttribute(SR.GetString("LinearGraphScaleLabelVisualData_LabelPosition_Property")), new DisplayNameAttribute("LabelPosition"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleLabelVisualData", "Appearance", new DescriptionAttribute(SR.GetString("LinearGraphScaleLabelVisualData_Appearance_Property")), new DisplayNameAttribute("Appearance"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    // The tickmark and range list types, like the label list, get only the toolbox
			    // attribute, while each item type after them gets member registrations.
			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleTickmarkVisualDataList", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleTickmarkVisualData", tbAttr);
                // TickPath is the only registration for the tickmark item type.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphScaleTickmarkVisualData", "TickPath", new DescriptionAttribute(SR.GetString("LinearGraphScaleTickmarkVisualData_TickPath_Property")), new DisplayNameAttribute("TickPath"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

			    builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphRangeVisualDataList", tbAttr);

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphRangeVisualData", tbAttr);
                // RangePath is unique to this type. Type is also registered on the value, target
                // value and tooltip item visual data types.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphRangeVisualData", "RangePath", new DescriptionAttribute(SR.GetString("LinearGraphRangeVisualData_RangePath_Property")), new DisplayNameAttribute("RangePath"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphRangeVisualData", "Type", new DescriptionAttribute(SR.GetString("LinearGraphRangeVisualData_Type_Property")), new DisplayNameAttribute("Type"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                // LinearGraphToolTipVisualData registers Item, Outline, ItemBrush and Thickness.
                // ToolTipItemVisualData, after it, registers only Type.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphToolTipVisualData", tbAttr);
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphToolTipVisualData", "Item", new DescriptionAttribute(SR.GetString("LinearGraphToolTipVisualData_Item_Property")), new DisplayNameAttribute("Item"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphToolTipVisualData", "Outline", new DescriptionAttribute(SR.GetString("LinearGraphToolTipVisualData_Outline_Property")), new DisplayNameAttribute("Outline"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphToolTipVisualData", "ItemBrush", new DescriptionAttribute(SR.GetString("LinearGraphToolTipVisualData_ItemBrush_Property")), new DisplayNameAttribute("ItemBrush"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.LinearGraphToolTipVisualData", "Thickness", new DescriptionAttribute(SR.GetString("LinearGraphToolTipVisualData_Thickness_Property")), new DisplayNameAttribute("Thickness"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.ToolTipItemVisualData", tbAttr);
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.VisualData.ToolTipItemVisualData", "Type", new DescriptionAttribute(SR.GetString("ToolTipItemVisualData_Type_Property")), new DisplayNameAttribute("Type"));

                // LinearGraphNeedlePreparer registers one property, Parameters, and
                // LinearGraphNeedleParameters follows with twelve of its own.
                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedlePreparer", tbAttr);
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedlePreparer", "Parameters", new DescriptionAttribute(SR.GetString("LinearGraphNeedlePreparer_Parameters_Property")), new DisplayNameAttribute("Parameters"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", tbAttr);
                // Twelve registrations follow. Apart from ScaleOrientation, IsScaleInverted,
                // DefaultWidth and NeedleShape, the names are XamLinearGauge's needle extent and
                // width names without the Needle prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "ScaleOrientation", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_ScaleOrientation_Property")), new DisplayNameAttribute("ScaleOrientation"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "IsScaleInverted", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_IsScaleInverted_Property")), new DisplayNameAttribute("IsScaleInverted"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "OuterExtent", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_OuterExtent_Property")), new DisplayNameAttribute("OuterExtent"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "InnerExtent", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_InnerExtent_Property")), new DisplayNameAttribute("InnerExtent"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "InnerBaseWidth", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_InnerBaseWidth_Property")), new DisplayNameAttribute("InnerBaseWidth"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "OuterBaseWidth", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_OuterBaseWidth_Property")), new DisplayNameAttribute("OuterBaseWidth"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "InnerPointWidth", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_InnerPointWidth_Property")), new DisplayNameAttribute("InnerPointWidth"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "OuterPointWidth", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_OuterPointWidth_Property")), new DisplayNameAttribute("OuterPointWidth"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "InnerPointExtent", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_InnerPointExtent_Property")), new DisplayNameAttribute("InnerPointExtent"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "OuterPointExtent", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_OuterPointExtent_Property")), new DisplayNameAttribute("OuterPointExtent"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "DefaultWidth", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_DefaultWidth_Property")), new DisplayNameAttribute("DefaultWidth"));
                // NeedleShape keeps its prefix here, unlike the extent and width names above; its
                // key is LinearGraphNeedleParameters_NeedleShape_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphNeedleParameters", "NeedleShape", new DescriptionAttribute(SR.GetString("LinearGraphNeedleParameters_NeedleShape_Property")), new DisplayNameAttribute("NeedleShape"));

                tbAttr = ConstructToolboxBrowsableAttribute(isInVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));

                // LinearGraphScaler is the last type registered in the getter before the Brush
                // item types are added.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphScaler", tbAttr);
                // StartValue and EndValue use the LinearGraphScaler key prefix. On
                // XamLinearGraphRange and XamRadialGaugeRange, the same names also carry
                // categories.
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphScaler", "StartValue", new DescriptionAttribute(SR.GetString("LinearGraphScaler_StartValue_Property")), new DisplayNameAttribute("StartValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Gauges.LinearGraphScaler", "EndValue", new DescriptionAttribute(SR.GetString("LinearGraphScaler_EndValue_Property")), new DisplayNameAttribute("EndValue"));

                // This call must come before CreateTable on the next line, so that its six
                // NewItemTypesAttribute registrations are part of the returned table.
                AddCustomAttributes(builder);

			    // CreateTable turns everything collected into the AttributeTable handed back to
			    // the caller. The builder is not kept, so the next read starts again from an empty
			    // builder.
			    return builder.CreateTable();
            }
	    }
        #endregion

        /// <summary>
        /// These byte codes are converted by Enum.ToObject into ToolboxBrowsableBehavior values
        /// inside ConstructToolboxBrowsableAttribute. Each must equal the numeric value of the enum
        /// member its name refers to. AddedByDefault, 0x00, is used whenever hideFromToolbox is
        /// false, as it is for the three Xam gauge controls.
        /// </summary>
        private static Byte _toolBoxBrowsableBehaviur_AddedByDefault = 0x00;
        /// <summary>
        /// CanBeAdded, 0x01, is chosen only when hideFromToolbox and couldBeAddedToToolboxManually
        /// are both true, which the combined test in ConstructToolboxBrowsableAttribute checks
        /// first.
        /// </summary>
        private static Byte _toolBoxBrowsableBehavior_CanBeAdded     = 0x01;
        /// <summary>
        /// Disabled, 0x02, is chosen when hideFromToolbox is true and couldBeAddedToToolboxManually
        /// is false. Every supporting type in the getter is registered with those flags, so this is
        /// the code they receive inside devenv.exe when the enum is available.
        /// </summary>
        private static Byte _toolBoxBrowsableBehaviur_Disabled       = 0x02;

        #region Toolbox Browsable Behavior registering

        /// <summary>
        /// Found once, during static initialization, by listing the public types of the assembly
        /// that defines ToolboxBrowsableAttribute and keeping the first whose simple Name is
        /// ToolboxBrowsableBehavior; the namespace is not compared. FirstOrDefault leaves the field
        /// null when no type matches, and the getter treats null as the three-way behavior being
        /// unavailable. No code in this class assigns the field again.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType =
                   typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute).Assembly.GetExportedTypes()
                   .FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        #endregion
    }
}
