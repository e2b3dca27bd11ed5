/*
 * Builds the design-time metadata for the sparkline control and its helper types, as an
 * IProvideAttributeTable whose AttributeTable getter creates a new table on every read. The getter
 * first works out two facts: whether the host process is devenv.exe, and whether the designer
 * assembly exposes a ToolboxBrowsableBehavior enum. ConstructToolboxBrowsableAttribute combines
 * those facts with flags for each type to choose a toolbox visibility attribute. Each type is
 * registered with its type-level toolbox attributes first, then its member-level description,
 * display-name and, for XamSparkline, category attributes. Every type and member is named by
 * string rather than by Type. CreateTable turns the filled builder into the returned table as the
 * final step.
 */
using System;
using System.Linq;
using System.Text;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using System.Diagnostics;
using System.Reflection;
using System.ComponentModel;

namespace Infragistics.Controls.Charts.XamSparklineDesign
{
    /// <summary>
    /// Has no instance fields. Its only shared state is the static enum lookup and the three byte
    /// constants, so every read of AttributeTable recomputes the whole table from the current
    /// process and those statics.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// The byte constants are passed to Enum.ToObject for ToolboxBrowsableBehaviorType, so only
        /// their numeric values matter. Each must match the enum member with that number: 0 is used
        /// for a type that is shown, 1 for hidden but addable, 2 for hidden without manual adding.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = (byte)0;
        /// <summary>
        /// Selected only when hideFromToolbox and couldBeAddedToToolboxManually are both true.
        /// Every call in this file passes false for the manual flag, so the getter never produces
        /// this value.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = (byte)1;
        /// <summary>
        /// Selected for every hidden type the getter registers, because those calls all pass
        /// hideFromToolbox true with couldBeAddedToToolboxManually false.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = (byte)2;

        /// <summary>
        /// Resolved once, when the class is initialized, by scanning the public types of the
        /// assembly that defines ToolboxBrowsableAttribute for one whose simple Name is
        /// ToolboxBrowsableBehavior. The match ignores the namespace, so the first type with that
        /// name wins. A null result means no such enum exists; AttributeTable turns that null into
        /// supportsToolboxBrowsableBehavior false, which selects the plain Yes/No path.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute)
                                        .Assembly.GetExportedTypes()
                                        .FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        #region IProvideAttributeTable Members

        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
            
        }

        #region ToolboxBrowsableAttribute
        /// <summary>
        /// Maps the host and per-type flags to one attribute. If the enum exists and the host is
        /// devenv.exe, it builds ToolboxBrowsableAttribute around an enum value. If the host is
        /// devenv.exe without the enum, it picks the static Yes or No from hideFromToolbox. On any
        /// other host only shouldAddIfNotVS counts, and hideFromToolbox is ignored. Example: isVS
        /// true, enum found, hide true, manual false gives enum value 2; the same flags without the
        /// enum give ToolboxBrowsableAttribute.No.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS,
                                                                    bool supportsToolboxBrowsableBehavior,
                                                                    bool hideFromToolbox,
                                                                    bool couldBeAddedToToolboxManually,
                                                                    bool shouldAddIfNotVS)
        {
            // Every branch below assigns this variable, and the last else-if covers all remaining
            // cases. So for any flag combination the method returns a constructed attribute or
            // throws, never null.
            Attribute attribute = null;
            // Holds the boxed enum value for the attribute constructor. It is set only on the enum
            // path and stays null on the Yes/No paths.
            object toolBoxBrowsableBehaviorValueObj = null;

            // Both conditions are needed. The enum type must exist, or Enum.ToObject would have no
            // target type. The enum form is also used only in the devenv.exe host. If the enum
            // exists but the host is different, the next branch fails and the final branch handles
            // it.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // The combined case must be tested first. Otherwise the plain hideFromToolbox test
                // would also catch it and pick the disabled value instead of the addable one.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Enum.ToObject turns the byte into a value of the enum type found at run
                    // time, so this code never names that enum at compile time.
                    toolBoxBrowsableBehaviorValueObj = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    // A hidden type with no manual adding gets value 2. The shown calls always
                    // take this path for hidden types when the enum is available inside
                    // devenv.exe.
                    toolBoxBrowsableBehaviorValueObj = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // component could be always added automaticly
                    toolBoxBrowsableBehaviorValueObj = Enum.ToObject(MetadataStore.ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                if (toolBoxBrowsableBehaviorValueObj != null)
                {
                    // Reflection picks the ToolboxBrowsableAttribute constructor that accepts the
                    // boxed enum value. A direct new expression would need that enum type at
                    // compile time, but the code knows it only through
                    // ToolboxBrowsableBehaviorType. If no matching constructor exists,
                    // CreateInstance throws rather than returning null.
                    attribute = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute),
                                                                    new object[] { toolBoxBrowsableBehaviorValueObj });
                }
            }
            else if (isVS)
            {
                // In devenv.exe without the enum, only the two static instances are available.
                // Manual adding cannot be expressed, so couldBeAddedToToolboxManually has no
                // effect here.
                attribute = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else if (!isVS)
            {
                // On any host other than devenv.exe, visibility depends only on shouldAddIfNotVS.
                // Every caller computes that flag with String.IsNullOrEmpty on a category-name
                // expression, so the flag follows whether that name is non-empty.
                attribute = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }

            return attribute;
        }
        #endregion ToolboxBrowsableAttribute

        /// <summary>
        /// The design tools read this through IProvideAttributeTable. Nothing is cached, so every
        /// read repeats the process check and every SR.GetString call, and fills a new builder.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                // Check if this is VS
                bool isVS;
                // The Process object is disposed as soon as the main module name is read.
                // String.Equals with one argument is ordinal and case-sensitive, so only the exact
                // text devenv.exe sets isVS. Any other module name, including one that differs
                // only in letter case, takes the non-devenv path.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");

                // True only when the static lookup found the enum. It gates the enum path in
                // ConstructToolboxBrowsableAttribute, which would otherwise call Enum.ToObject
                // with a null type.
                bool supportsToolboxBrowsableBehavior = (MetadataStore.ToolboxBrowsableBehaviorType != null);

                // First add the asset-content, followed by design-metadata
                AttributeTableBuilder builder = new AttributeTableBuilder();

                #region ToolboxBrowsableAttribute
                // XamSparkline is the only type passed hideFromToolbox false. With the enum in
                // devenv.exe it gets value 0; in devenv.exe without the enum it gets Yes.
                // Elsewhere it is shown only if SR.GetString returns a non-empty string for
                // XamSparklineAssetLibrary. The same key names its ToolboxCategoryAttribute, so
                // outside devenv.exe its visibility and its category depend on one string.
                Attribute attribute = null;

                // For items to be shown in the toolbox
                attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                            false, false, !String.IsNullOrEmpty(SR.GetString("XamSparklineAssetLibrary")));
                #endregion

                // Add the assets and the category
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", new Attribute[]
                    {
                        attribute,
                        new ToolboxCategoryAttribute(SR.GetString("XamSparklineAssetLibrary")),
                    });

                // Add the properties to the Sparkline class
    
        
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "Brush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_Brush_Property")),
                new DisplayNameAttribute("Brush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // Each XamSparkline member gets three attributes in the same shape. The first is a
            // DescriptionAttribute from SR.GetString with key XamSparkline_<member>_Property. The
            // second is a DisplayNameAttribute equal to the member name. The third is the category
            // from DesignMetadataHelper.CreateCategory, given key XamSparkline_Properties and the
            // type name. Adding a member means adding a block and a matching key. Members are
            // named only by string, so a renamed property in the control is not caught at compile
            // time.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NegativeBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NegativeBrush_Property")),
                new DisplayNameAttribute("NegativeBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // Only the member name and the key built from it vary in these blocks. For example,
            // MarkerBrush uses description key XamSparkline_MarkerBrush_Property and display name
            // MarkerBrush.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "MarkerBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_MarkerBrush_Property")),
                new DisplayNameAttribute("MarkerBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NegativeMarkerBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NegativeMarkerBrush_Property")),
                new DisplayNameAttribute("NegativeMarkerBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "FirstMarkerBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_FirstMarkerBrush_Property")),
                new DisplayNameAttribute("FirstMarkerBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // The display name is the literal member name, not an SR.GetString lookup. So
            // LastMarkerBrush shows the same text whatever SR.GetString returns, while its
            // description comes from XamSparkline_LastMarkerBrush_Property.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LastMarkerBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LastMarkerBrush_Property")),
                new DisplayNameAttribute("LastMarkerBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "HighMarkerBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_HighMarkerBrush_Property")),
                new DisplayNameAttribute("HighMarkerBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LowMarkerBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LowMarkerBrush_Property")),
                new DisplayNameAttribute("LowMarkerBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // TrendLineBrush is registered here, but TrendLineType, TrendLinePeriod and
            // TrendLineThickness come much later in the list. Every XamSparkline member receives
            // the same single category, so this metadata defines no finer grouping.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "TrendLineBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_TrendLineBrush_Property")),
                new DisplayNameAttribute("TrendLineBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NormalRangeFill", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NormalRangeFill_Property")),
                new DisplayNameAttribute("NormalRangeFill"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // The visibility members start here and keep the same three-attribute shape. No editor
            // or converter attribute is attached, so only description, display name and category
            // come from this table.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "MarkerVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_MarkerVisibility_Property")),
                new DisplayNameAttribute("MarkerVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NegativeMarkerVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NegativeMarkerVisibility_Property")),
                new DisplayNameAttribute("NegativeMarkerVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "FirstMarkerVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_FirstMarkerVisibility_Property")),
                new DisplayNameAttribute("FirstMarkerVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LastMarkerVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LastMarkerVisibility_Property")),
                new DisplayNameAttribute("LastMarkerVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LowMarkerVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LowMarkerVisibility_Property")),
                new DisplayNameAttribute("LowMarkerVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "HighMarkerVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_HighMarkerVisibility_Property")),
                new DisplayNameAttribute("HighMarkerVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NormalRangeVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NormalRangeVisibility_Property")),
                new DisplayNameAttribute("NormalRangeVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // The size members carry text and category only. This metadata states no range or unit
            // for their values.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "MarkerSize", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_MarkerSize_Property")),
                new DisplayNameAttribute("MarkerSize"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "FirstMarkerSize", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_FirstMarkerSize_Property")),
                new DisplayNameAttribute("FirstMarkerSize"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LastMarkerSize", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LastMarkerSize_Property")),
                new DisplayNameAttribute("LastMarkerSize"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "HighMarkerSize", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_HighMarkerSize_Property")),
                new DisplayNameAttribute("HighMarkerSize"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LowMarkerSize", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LowMarkerSize_Property")),
                new DisplayNameAttribute("LowMarkerSize"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NegativeMarkerSize", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NegativeMarkerSize_Property")),
                new DisplayNameAttribute("NegativeMarkerSize"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LineThickness", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LineThickness_Property")),
                new DisplayNameAttribute("LineThickness"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // Minimum and Maximum, like NormalRangeMinimum and NormalRangeMaximum further down,
            // are registered independently. Nothing here relates the two values of either pair.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "Minimum", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_Minimum_Property")),
                new DisplayNameAttribute("Minimum"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "Maximum", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_Maximum_Property")),
                new DisplayNameAttribute("Maximum"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // ItemsSource, ValueMemberPath and, later, LabelMemberPath receive only descriptive
            // metadata. None of them is given an editor, converter or other binding-related
            // attribute in this table.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "ItemsSource", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_ItemsSource_Property")),
                new DisplayNameAttribute("ItemsSource"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "ValueMemberPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_ValueMemberPath_Property")),
                new DisplayNameAttribute("ValueMemberPath"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "ToolTip", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_ToolTip_Property")),
                new DisplayNameAttribute("ToolTip"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // TrendLineType and TrendLinePeriod are separate registrations. Nothing in the
            // metadata links the period to the chosen type.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "TrendLineType", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_TrendLineType_Property")),
                new DisplayNameAttribute("TrendLineType"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "TrendLinePeriod", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_TrendLinePeriod_Property")),
                new DisplayNameAttribute("TrendLinePeriod"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "TrendLineThickness", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_TrendLineThickness_Property")),
                new DisplayNameAttribute("TrendLineThickness"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // The normal-range bounds are registered here. NormalRangeFill and
            // NormalRangeVisibility come earlier and DisplayNormalRangeInFront later, all with the
            // same category.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NormalRangeMinimum", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NormalRangeMinimum_Property")),
                new DisplayNameAttribute("NormalRangeMinimum"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "NormalRangeMaximum", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_NormalRangeMaximum_Property")),
                new DisplayNameAttribute("NormalRangeMaximum"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "DisplayType", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_DisplayType_Property")),
                new DisplayNameAttribute("DisplayType"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "UnknownValuePlotting", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_UnknownValuePlotting_Property")),
                new DisplayNameAttribute("UnknownValuePlotting"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "HorizontalAxisVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_HorizontalAxisVisibility_Property")),
                new DisplayNameAttribute("HorizontalAxisVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "VerticalAxisVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_VerticalAxisVisibility_Property")),
                new DisplayNameAttribute("VerticalAxisVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LabelMemberPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LabelMemberPath_Property")),
                new DisplayNameAttribute("LabelMemberPath"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "ToolTipVisibility", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_ToolTipVisibility_Property")),
                new DisplayNameAttribute("ToolTipVisibility"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "LineMiterLimit", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_LineMiterLimit_Property")),
                new DisplayNameAttribute("LineMiterLimit"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // VerticalAxisLabel and HorizontalAxisLabel are registered apart from the axis
            // visibility and brush members. They share only the common category.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "VerticalAxisLabel", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_VerticalAxisLabel_Property")),
                new DisplayNameAttribute("VerticalAxisLabel"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "HorizontalAxisLabel", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_HorizontalAxisLabel_Property")),
                new DisplayNameAttribute("HorizontalAxisLabel"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "DisplayNormalRangeInFront", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_DisplayNormalRangeInFront_Property")),
                new DisplayNameAttribute("DisplayNormalRangeInFront"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "HorizontalAxisBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_HorizontalAxisBrush_Property")),
                new DisplayNameAttribute("HorizontalAxisBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "VerticalAxisBrush", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_VerticalAxisBrush_Property")),
                new DisplayNameAttribute("VerticalAxisBrush"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // PixelScalingRatio and the ActualPixelScalingRatio entry that follows are described
            // separately, each with its own XamSparkline_<member>_Property key.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "PixelScalingRatio", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_PixelScalingRatio_Property")),
                new DisplayNameAttribute("PixelScalingRatio"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });
            // Last XamSparkline member. From here on, each type gets its toolbox attributes first
            // and then any members, and those later members carry description and display name
            // without a category.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparkline", "ActualPixelScalingRatio", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("XamSparkline_ActualPixelScalingRatio_Property")),
                new DisplayNameAttribute("ActualPixelScalingRatio"),
                DesignMetadataHelper.CreateCategory(SR.GetString("XamSparkline_Properties"), "Infragistics.Controls.Charts.XamSparkline")
            });

            #region ToolboxBrowsableAttribute
            // XamSparklineView is registered as hidden: hideFromToolbox true, manual add false.
            // That gives value 2 with the enum in devenv.exe and No without it. Outside devenv.exe
            // it is shown only if SR.GetString returns a non-empty
            // XamSparklineSupportingControlsAssetLibrary, and its ToolboxCategoryAttribute uses
            // that same key.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(SR.GetString("XamSparklineSupportingControlsAssetLibrary")));
            #endregion

            // Add the assets and the category
            builder.AddCustomAttributes("Infragistics.Controls.Charts.XamSparklineView", new Attribute[]
                {
                    attribute,
                    new ToolboxCategoryAttribute(SR.GetString("XamSparklineSupportingControlsAssetLibrary")),
                });
            #region ToolboxBrowsableAttribute
            // SparklineConnector gets the hidden flags and a constant expression as
            // shouldAddIfNotVS. It receives only the browsable attribute and, unlike the view
            // types, no ToolboxCategoryAttribute.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(""));
            #endregion

            // Add the assets
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineConnector", new Attribute[]
                {
                    attribute,
                });
            #region ToolboxBrowsableAttribute
            // SparklineToolTipContext gets the same hidden, category-less type registration as the
            // connector. Its High, Low, First and Last members follow.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(""));
            #endregion

            // Add the assets
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineToolTipContext", new Attribute[]
                {
                    attribute,
                });
                // Add the properties to the SparklineToolTipContext class
    
        
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineToolTipContext", "High", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineToolTipContext_High_Property")),
                new DisplayNameAttribute("High")
            });
            // These members get description and display name only, with keys
            // SparklineToolTipContext_<member>_Property. Unlike XamSparkline members, no category
            // attribute is added.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineToolTipContext", "Low", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineToolTipContext_Low_Property")),
                new DisplayNameAttribute("Low")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineToolTipContext", "First", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineToolTipContext_First_Property")),
                new DisplayNameAttribute("First")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineToolTipContext", "Last", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineToolTipContext_Last_Property")),
                new DisplayNameAttribute("Last")
            });
            #region ToolboxBrowsableAttribute
            // SparklineSRProvider repeats the hidden registration. Its members have the same names
            // as the tool-tip context's members but use their own SparklineSRProvider_ keys. Each
            // registration is bound to its own type-name string, so the two sets do not collide.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(""));
            #endregion

            // Add the assets
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineSRProvider", new Attribute[]
                {
                    attribute,
                });
                // Add the properties to the SparklineSRProvider class
    
        
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineSRProvider", "High", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineSRProvider_High_Property")),
                new DisplayNameAttribute("High")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineSRProvider", "Low", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineSRProvider_Low_Property")),
                new DisplayNameAttribute("Low")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineSRProvider", "First", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineSRProvider_First_Property")),
                new DisplayNameAttribute("First")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.SparklineSRProvider", "Last", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineSRProvider_Last_Property")),
                new DisplayNameAttribute("Last")
            });

            #region ToolboxBrowsableAttribute
            // HorizontalAxisView is registered like XamSparklineView: hidden flags plus the
            // supporting-controls category key. Outside devenv.exe, that key also decides whether
            // the type is shown.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(SR.GetString("XamSparklineSupportingControlsAssetLibrary")));
            #endregion

            // Add the assets and the category
            builder.AddCustomAttributes("Infragistics.Controls.Charts.HorizontalAxisView", new Attribute[]
                {
                    attribute,
                    new ToolboxCategoryAttribute(SR.GetString("XamSparklineSupportingControlsAssetLibrary")),
                });
            #region ToolboxBrowsableAttribute
            // VerticalAxisView gets exactly the same attribute set as HorizontalAxisView, because
            // both calls pass identical arguments.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(SR.GetString("XamSparklineSupportingControlsAssetLibrary")));
            #endregion

            // Add the assets and the category
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VerticalAxisView", new Attribute[]
                {
                    attribute,
                    new ToolboxCategoryAttribute(SR.GetString("XamSparklineSupportingControlsAssetLibrary")),
                });
            #region ToolboxBrowsableAttribute
            // SparklineVisualData is in the VisualData sub-namespace, so its full name string must
            // include that segment to match the type. It gets the hidden browsable attribute
            // without a category, then its members.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(""));
            #endregion

            // Add the assets
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", new Attribute[]
                {
                    attribute,
                });
                // Add the properties to the SparklineVisualData class
    
        
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "Name", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_Name_Property")),
                new DisplayNameAttribute("Name")
            });
            // The SparklineVisualData members carry only description and display name, with keys
            // SparklineVisualData_<member>_Property. For example, HorizontalAxis uses
            // SparklineVisualData_HorizontalAxis_Property.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "HorizontalAxis", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_HorizontalAxis_Property")),
                new DisplayNameAttribute("HorizontalAxis")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "VerticalAxis", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_VerticalAxis_Property")),
                new DisplayNameAttribute("VerticalAxis")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "SparkPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_SparkPath_Property")),
                new DisplayNameAttribute("SparkPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "NegativeSparkPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_NegativeSparkPath_Property")),
                new DisplayNameAttribute("NegativeSparkPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "TrendLinePath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_TrendLinePath_Property")),
                new DisplayNameAttribute("TrendLinePath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "RangePath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_RangePath_Property")),
                new DisplayNameAttribute("RangePath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "MarkersPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_MarkersPath_Property")),
                new DisplayNameAttribute("MarkersPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "NegativeMarkersPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_NegativeMarkersPath_Property")),
                new DisplayNameAttribute("NegativeMarkersPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "LowMarkersPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_LowMarkersPath_Property")),
                new DisplayNameAttribute("LowMarkersPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "HighMarkersPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_HighMarkersPath_Property")),
                new DisplayNameAttribute("HighMarkersPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "FirstMarkerPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_FirstMarkerPath_Property")),
                new DisplayNameAttribute("FirstMarkerPath")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "LastMarkerPath", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_LastMarkerPath_Property")),
                new DisplayNameAttribute("LastMarkerPath")
            });
            // Viewport and MarginViewport end the SparklineVisualData list. Each has its own
            // description key.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "Viewport", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_Viewport_Property")),
                new DisplayNameAttribute("Viewport")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineVisualData", "MarginViewport", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineVisualData_MarginViewport_Property")),
                new DisplayNameAttribute("MarginViewport")
            });
            #region ToolboxBrowsableAttribute
            // SparklineAxisVisualData receives the hidden browsable attribute and no category,
            // then Name, MinLabel, MaxLabel and AxisLine. SparklineVisualData also has a Name
            // member, but the distinct type-name strings keep the two registrations apart.
            attribute = null;

            // For items to be hidden in the toolbox
            attribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior,
                                        true, false, !String.IsNullOrEmpty(""));
            #endregion

            // Add the assets
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineAxisVisualData", new Attribute[]
                {
                    attribute,
                });
                // Add the properties to the SparklineAxisVisualData class
    
        
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineAxisVisualData", "Name", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineAxisVisualData_Name_Property")),
                new DisplayNameAttribute("Name")
            });
            // MinLabel and MaxLabel follow the two-attribute member pattern, with keys
            // SparklineAxisVisualData_MinLabel_Property and
            // SparklineAxisVisualData_MaxLabel_Property.
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineAxisVisualData", "MinLabel", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineAxisVisualData_MinLabel_Property")),
                new DisplayNameAttribute("MinLabel")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineAxisVisualData", "MaxLabel", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineAxisVisualData_MaxLabel_Property")),
                new DisplayNameAttribute("MaxLabel")
            });
            builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SparklineAxisVisualData", "AxisLine", 
 new Attribute[]      
            {
                new DescriptionAttribute(SR.GetString("SparklineAxisVisualData_AxisLine_Property")),
                new DisplayNameAttribute("AxisLine")
            });

                AddCustomAttributes(builder);

                // CreateTable runs only after every registration above, so the returned table
                // includes all of them. The builder is local to this read and is not kept.
                return builder.CreateTable();
            }
        }

        #endregion
    }
}
