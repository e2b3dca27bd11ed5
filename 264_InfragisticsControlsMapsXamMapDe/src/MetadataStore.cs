/*
 * Builds the design-time attribute table that a Visual Studio style designer reads for the map
 * control library. The AttributeTable getter first works out two facts about the host: whether the
 * current process is devenv.exe, and whether the designer assembly exports a
 * ToolboxBrowsableBehavior enum, which is looked up once by name through reflection into a static
 * field. For each library type, named by a fully qualified string, the getter asks
 * ConstructToolboxBrowsableAttribute which toolbox visibility attribute to attach and registers it
 * on the type. It then registers per-property Description and DisplayName attributes, plus
 * category, converter or Browsable attributes for some properties. Most types are passed as
 * hidden, while the map itself and its pane controls are passed as visible and also get a
 * ToolboxCategoryAttribute. The builder's table is created only after every registration has been
 * made.
 */
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Reflection;
using System;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

namespace Infragistics.Controls.Maps.XamMapDesign
{
    using System.ComponentModel;
    using System.Linq;
    using System.Diagnostics;

    #pragma warning disable 1591 // ignore 'Missing XML comment for publicly visible type'


    /// <summary>
    /// This is the class to implement the metadata design time support.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Bit that represent the behaviors. 
        /// 0 - Added by default ( add to toolbox in the wpf assets library)
        /// 1 - Can be added to Toolbox by the user
        /// 2 - Disabled (not added to the toolbox)
        /// </summary>
        static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0; 
        /// <summary>
        /// Underlying value for the behavior in which a type stays out of the default toolbox but
        /// can still be picked by hand. Enum.ToObject turns this byte into the matching member of
        /// the reflected enum. The helper chooses it only when hideFromToolbox and
        /// couldBeAddedToToolboxManually are both true. Like the other two behavior fields, it is
        /// static and not readonly, so any write to it would change every attribute built after
        /// that write.
        /// </summary>
        static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;          
        /// <summary>
        /// Underlying value for the fully disabled behavior. The helper chooses it when
        /// hideFromToolbox is true and couldBeAddedToToolboxManually is false. Every hidden type
        /// registered in the getter passes exactly that pair, so on a host where the behavior enum
        /// exists, those types get the enum member whose numeric value is 2.
        /// </summary>
        static byte _toolBoxBrowsableBehaviur_Disabled = 2;

        /// <summary>
        /// This is the class type of the VSTooblboxBrowsable behavior enum
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        /// <summary>
        /// This is the helper method to construct ToolboxBrowsableAttribute
        /// </summary>
        /// <param name="isVS">Indicates if this is running inside VS</param>
        /// <param name="supportsToolboxBrowsableBehavior">Indicates if the VS version supports the Behavior</param>
        /// <param name="hideFromToolbox">Indicates if to add to the main toolbox assets lib</param>
        /// <param name="couldBeAddedToToolboxManually">Indicates if one could add the control in the Choose Toolbox Item window</param>
        /// <param name="shouldAddIfNotVS">Only for FP</param>
        private static Attribute ConstructToolboxBrowsableAttribute
            (
                bool isVS, 
                bool supportsToolboxBrowsableBehavior, 
                bool hideFromToolbox, 
                bool couldBeAddedToToolboxManually, 
                bool shouldAddIfNotVS
            )
        {            
            // Result of the method. Each branch of the if/else chain below assigns it, so the
            // caller gets one of three things: a behavior-based attribute, the shared
            // ToolboxBrowsableAttribute.Yes or No instance, or null. Null comes back only if the
            // first branch runs and behavior ends up null, because that branch assigns attr only
            // after its null check.
            Attribute attr = null;
            // Holds the boxed enum value. The enum type is known only at run time, through
            // ToolboxBrowsableBehaviorType, so the value cannot be typed statically. It is
            // produced with Enum.ToObject and later handed to the attribute constructor through
            // reflection.
            object behavior = null;

            // The reflection path needs both conditions. The enum type must have been found,
            // because Enum.ToObject throws ArgumentNullException when given a null type. The host
            // must also be devenv.exe. If the enum exists but the host is not devenv.exe, control
            // skips this branch and the next one, and falls to the non-VS branch. There, only
            // shouldAddIfNotVS decides the result.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // Decides among the three behavior values. Worked through: hide=true and
                // manual=true gives 1. Hide=true and manual=false gives 2, which is what every
                // hidden type in the getter passes. Hide=false gives 0 whatever the manual flag
                // is, which is what XamMap and the pane controls pass.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Enum.ToObject widens the byte to the enum's underlying type and boxes it as
                    // the reflected enum. It does not check that the number is a defined member.
                    // An out-of-range number would still produce a boxed enum value rather than
                    // throw.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    // Same conversion as above, using the disabled value. In the shown calls, this
                    // is the line reached for hidden types when running inside devenv.exe with the
                    // behavior enum available.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // Reached whenever hideFromToolbox is false, regardless of the manual-add
                    // flag. The type is given the default-add behavior, so on such hosts the map
                    // and its pane controls get a behavior-based attribute rather than
                    // ToolboxBrowsableAttribute.Yes.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                // Enum.ToObject either returns a boxed value or throws, so on the paths above
                // behavior is set whenever this point is reached. The check only keeps the
                // constructor call from receiving a null argument.
                if (behavior != null)
                {
                    // Activator.CreateInstance picks a ToolboxBrowsableAttribute constructor at
                    // run time by matching the argument's type, which is the reflected enum. If no
                    // public constructor takes that type, the call throws MissingMethodException
                    // instead of returning null. The result is cast to Attribute so that it can go
                    // to AddCustomAttributes alongside the other attributes.
                    attr = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), behavior);
                }
            }
            else if (isVS)
            {
                // Fallback for devenv.exe when the behavior enum was not found. Only
                // hideFromToolbox counts here, and it picks between the two shared static
                // instances. Both couldBeAddedToToolboxManually and shouldAddIfNotVS are ignored,
                // so on this path a hidden type always maps to No.
                attr = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Any host other than devenv.exe ends up here, and hideFromToolbox has no effect.
                // For example, XamMap passes shouldAddIfNotVS as whether the XamWebMapAssetLibrary
                // resource string is non-empty. If that string has text, XamMap gets Yes outside
                // Visual Studio; if it is null or empty, XamMap gets No.
                attr = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }

            // Returns the chosen attribute. The getter passes it straight to AddCustomAttributes
            // without checking it, together with any other attributes in the same call.
            return attr;
        }


        /// <summary>
        /// Builds the attribute table for the design tools runtime to read as it hosts the control.
        /// </summary>
        public AttributeTable AttributeTable
        {
            // The getter does all its work on each read and caches nothing. It queries the current
            // process, resolves every resource string and builds a new table every time the
            // designer asks. A caller that reads the property twice gets two separate tables built
            // from the same inputs.
            get
            {
                // Computed once per read and shared by every ConstructToolboxBrowsableAttribute
                // call below. As a result, all types in one table agree on which branch of the
                // helper they take.
                bool isVS;
                // The Process object is disposed by the using block once the module name has been
                // read. string.Equals(string) compares ordinally and is case-sensitive. The main
                // module has to be named exactly devenv.exe in lower case for the VS branches to
                // be taken; any other spelling or host sends every type down the non-VS branch.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // True only when the static reflection lookup found an exported type named
                // ToolboxBrowsableBehavior; FirstOrDefault leaves the field null otherwise. This
                // flag is what keeps the helper's Enum.ToObject calls from receiving a null type.
                bool supportsToolboxBrowssableBehavior = ToolboxBrowsableBehaviorType != null;
                // Collects every registration made below. The same type name is passed many times,
                // once for the type-level attributes and once per property, and all these calls
                // accumulate on the builder. CreateTable at the end of the getter turns the
                // collected attributes into the returned table, so every AddCustomAttributes call
                // has to come before that final call.
                AttributeTableBuilder builder = new AttributeTableBuilder();
        
                /************************************************************************/
                /* Start of PathElement metadata store */
                /************************************************************************/
        
                //PathElement                                                                                     
                Attribute toolboxAttribute_PathElement = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.PathElement", toolboxAttribute_PathElement);                
        
                // PathElement_Polylines_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.PathElement", "Polylines", 
                 new DescriptionAttribute(SR.GetString("PathElement_Polylines_Property")), 
                 new DisplayNameAttribute(@"Polylines")
                 );                    
                
                // PathElement_WorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.PathElement", "WorldRect", 
                 new DescriptionAttribute(SR.GetString("PathElement_WorldRect_Property")), 
                 new DisplayNameAttribute(@"WorldRect")
                 );                    
                
                // PathElement_ActualZIndex_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.PathElement", "ActualZIndex", 
                 new DescriptionAttribute(SR.GetString("PathElement_ActualZIndex_Property")), 
                 new DisplayNameAttribute(@"ActualZIndex")
                 );                    
                
        
                /************************************************************************/                
                /* End of PathElement metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElement metadata store */
                /************************************************************************/
        
                //MapElement                                                                                     
                Attribute toolboxAttribute_MapElement = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", toolboxAttribute_MapElement);                
        
                // MapElement_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapElement_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // MapElement_Layer_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Layer", 
                 new DescriptionAttribute(SR.GetString("MapElement_Layer_Property")), 
                 new DisplayNameAttribute(@"Layer")
                 );                    
                
                // MapElement_HasCustomProperties_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "HasCustomProperties", 
                 new DescriptionAttribute(SR.GetString("MapElement_HasCustomProperties_Property")), 
                 new DisplayNameAttribute(@"HasCustomProperties")
                 );                    
                
                // MapElement_WorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "WorldRect", 
                 new DescriptionAttribute(SR.GetString("MapElement_WorldRect_Property")), 
                 new DisplayNameAttribute(@"WorldRect")
                 );                    
                
                // MapElement_ActualSymbolOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualSymbolOrigin", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualSymbolOrigin_Property")), 
                 new DisplayNameAttribute(@"ActualSymbolOrigin")
                 );                    
                
                // MapElement_SymbolOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "SymbolOrigin", 
                 new DescriptionAttribute(SR.GetString("MapElement_SymbolOrigin_Property")), 
                 new DisplayNameAttribute(@"SymbolOrigin")
                 );                    
                
                // MapElement_Name_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Name", 
                 new DescriptionAttribute(SR.GetString("MapElement_Name_Property")), 
                 new DisplayNameAttribute(@"Name")
                 );                    
                
                // MapElement_ToolTip_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ToolTip", 
                 new DescriptionAttribute(SR.GetString("MapElement_ToolTip_Property")), 
                 new DisplayNameAttribute(@"ToolTip"),
                 new TypeConverterAttribute(typeof(System.ComponentModel.StringConverter))
                 );                    
                
                // MapElement_ActualToolTip_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualToolTip", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualToolTip_Property")), 
                 new DisplayNameAttribute(@"ActualToolTip"),
                 new TypeConverterAttribute(typeof(System.ComponentModel.StringConverter))
                 );                    
                
                // MapElement_Visibility_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Visibility", 
                 new DescriptionAttribute(SR.GetString("MapElement_Visibility_Property")), 
                 new DisplayNameAttribute(@"Visibility")
                 );                    
                
                // MapElement_ActualVisibility_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualVisibility", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualVisibility_Property")), 
                 new DisplayNameAttribute(@"ActualVisibility")
                 );                    
                
                // MapElement_ZIndex_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ZIndex", 
                 new DescriptionAttribute(SR.GetString("MapElement_ZIndex_Property")), 
                 new DisplayNameAttribute(@"ZIndex")
                 );                    
                
                // MapElement_ActualZIndex_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualZIndex", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualZIndex_Property")), 
                 new DisplayNameAttribute(@"ActualZIndex")
                 );                    
                
                // MapElement_ActualValueTemplate_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualValueTemplate", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualValueTemplate_Property")), 
                 new DisplayNameAttribute(@"ActualValueTemplate")
                 );                    
                
                // MapElement_Value_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Value", 
                 new DescriptionAttribute(SR.GetString("MapElement_Value_Property")), 
                 new DisplayNameAttribute(@"Value")
                 );                    
                
                // MapElement_ScaledValue_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ScaledValue", 
                 new DescriptionAttribute(SR.GetString("MapElement_ScaledValue_Property")), 
                 new DisplayNameAttribute(@"ScaledValue")
                 );                    
                
                // MapElement_ActualFillMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualFillMode", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualFillMode_Property")), 
                 new DisplayNameAttribute(@"ActualFillMode")
                 );                    
                
                // MapElement_Caption_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Caption", 
                 new DescriptionAttribute(SR.GetString("MapElement_Caption_Property")), 
                 new DisplayNameAttribute(@"Caption")
                 );                    
                
                // MapElement_ActualCaption_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualCaption", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualCaption_Property")), 
                 new DisplayNameAttribute(@"ActualCaption")
                 );                    
                
                // MapElement_ActualIsSensitive_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualIsSensitive", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualIsSensitive_Property")), 
                 new DisplayNameAttribute(@"ActualIsSensitive")
                 );                    
                
                // MapElement_IsSensitive_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "IsSensitive", 
                 new DescriptionAttribute(SR.GetString("MapElement_IsSensitive_Property")), 
                 new DisplayNameAttribute(@"IsSensitive")
                 );                    
                
                // MapElement_ActualIsSelectable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualIsSelectable", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualIsSelectable_Property")), 
                 new DisplayNameAttribute(@"ActualIsSelectable")
                 );                    
                
                // MapElement_IsSelectable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "IsSelectable", 
                 new DescriptionAttribute(SR.GetString("MapElement_IsSelectable_Property")), 
                 new DisplayNameAttribute(@"IsSelectable")
                 );                    
                
                // MapElement_ActualIsClickable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualIsClickable", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualIsClickable_Property")), 
                 new DisplayNameAttribute(@"ActualIsClickable")
                 );                    
                
                // MapElement_IsClickable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "IsClickable", 
                 new DescriptionAttribute(SR.GetString("MapElement_IsClickable_Property")), 
                 new DisplayNameAttribute(@"IsClickable")
                 );                    
                
                // MapElement_FontFamily_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "FontFamily", 
                 new DescriptionAttribute(SR.GetString("MapElement_FontFamily_Property")), 
                 new DisplayNameAttribute(@"FontFamily")
                 );                    
                
                // MapElement_ActualFontFamily_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualFontFamily", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualFontFamily_Property")), 
                 new DisplayNameAttribute(@"ActualFontFamily")
                 );                    
                
                // MapElement_FontSize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "FontSize", 
                 new DescriptionAttribute(SR.GetString("MapElement_FontSize_Property")), 
                 new DisplayNameAttribute(@"FontSize")
                 );                    
                
                // MapElement_ActualFontSize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualFontSize", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualFontSize_Property")), 
                 new DisplayNameAttribute(@"ActualFontSize")
                 );                    
                
                // MapElement_FontStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "FontStyle", 
                 new DescriptionAttribute(SR.GetString("MapElement_FontStyle_Property")), 
                 new DisplayNameAttribute(@"FontStyle")
                 );                    
                
                // MapElement_ActualFontStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualFontStyle", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualFontStyle_Property")), 
                 new DisplayNameAttribute(@"ActualFontStyle")
                 );                    
                
                // MapElement_FontWeight_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "FontWeight", 
                 new DescriptionAttribute(SR.GetString("MapElement_FontWeight_Property")), 
                 new DisplayNameAttribute(@"FontWeight")
                 );                    
                
                // MapElement_ActualFontWeight_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualFontWeight", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualFontWeight_Property")), 
                 new DisplayNameAttribute(@"ActualFontWeight")
                 );                    
                
                // MapElement_Foreground_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Foreground", 
                 new DescriptionAttribute(SR.GetString("MapElement_Foreground_Property")), 
                 new DisplayNameAttribute(@"Foreground")
                 );                    
                
                // MapElement_ActualForeground_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualForeground", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualForeground_Property")), 
                 new DisplayNameAttribute(@"ActualForeground")
                 );                    
                
                // MapElement_ShadowFill_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ShadowFill", 
                 new DescriptionAttribute(SR.GetString("MapElement_ShadowFill_Property")), 
                 new DisplayNameAttribute(@"ShadowFill")
                 );                    
                
                // MapElement_ActualShadowFill_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualShadowFill", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualShadowFill_Property")), 
                 new DisplayNameAttribute(@"ActualShadowFill")
                 );                    
                
                // MapElement_ActualShadowStroke_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualShadowStroke", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualShadowStroke_Property")), 
                 new DisplayNameAttribute(@"ActualShadowStroke")
                 );                    
                
                // MapElement_ShadowOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ShadowOffset", 
                 new DescriptionAttribute(SR.GetString("MapElement_ShadowOffset_Property")), 
                 new DisplayNameAttribute(@"ShadowOffset")
                 );                    
                
                // MapElement_ActualShadowOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualShadowOffset", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualShadowOffset_Property")), 
                 new DisplayNameAttribute(@"ActualShadowOffset")
                 );                    
                
                // MapElement_Fill_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Fill", 
                 new DescriptionAttribute(SR.GetString("MapElement_Fill_Property")), 
                 new DisplayNameAttribute(@"Fill")
                 );                    
                
                // MapElement_ActualFill_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualFill", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualFill_Property")), 
                 new DisplayNameAttribute(@"ActualFill")
                 );                    
                
                // MapElement_Stroke_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "Stroke", 
                 new DescriptionAttribute(SR.GetString("MapElement_Stroke_Property")), 
                 new DisplayNameAttribute(@"Stroke")
                 );                    
                
                // MapElement_ActualStroke_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStroke", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStroke_Property")), 
                 new DisplayNameAttribute(@"ActualStroke")
                 );                    
                
                // MapElement_StrokeDashCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeDashCap", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeDashCap_Property")), 
                 new DisplayNameAttribute(@"StrokeDashCap")
                 );                    
                
                // MapElement_ActualStrokeDashCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeDashCap", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeDashCap_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeDashCap")
                 );                    
                
                // MapElement_StrokeStartLineCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeStartLineCap", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeStartLineCap_Property")), 
                 new DisplayNameAttribute(@"StrokeStartLineCap")
                 );                    
                
                // MapElement_ActualStrokeStartLineCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeStartLineCap", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeStartLineCap_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeStartLineCap")
                 );                    
                
                // MapElement_StrokeEndLineCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeEndLineCap", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeEndLineCap_Property")), 
                 new DisplayNameAttribute(@"StrokeEndLineCap")
                 );                    
                
                // MapElement_ActualStrokeEndLineCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeEndLineCap", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeEndLineCap_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeEndLineCap")
                 );                    
                
                // MapElement_StrokeLineJoin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeLineJoin", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeLineJoin_Property")), 
                 new DisplayNameAttribute(@"StrokeLineJoin")
                 );                    
                
                // MapElement_ActualStrokeLineJoin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeLineJoin", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeLineJoin_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeLineJoin")
                 );                    
                
                // MapElement_StrokeMiterLimit_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeMiterLimit", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeMiterLimit_Property")), 
                 new DisplayNameAttribute(@"StrokeMiterLimit")
                 );                    
                
                // MapElement_ActualStrokeMiterLimit_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeMiterLimit", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeMiterLimit_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeMiterLimit")
                 );                    
                
                // MapElement_StrokeThickness_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeThickness", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeThickness_Property")), 
                 new DisplayNameAttribute(@"StrokeThickness")
                 );                    
                
                // MapElement_ActualStrokeThickness_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeThickness", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeThickness_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeThickness")
                 );                    
                
                // MapElement_ActualStrokeDashArray_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "ActualStrokeDashArray", 
                 new DescriptionAttribute(SR.GetString("MapElement_ActualStrokeDashArray_Property")), 
                 new DisplayNameAttribute(@"ActualStrokeDashArray")
                 );                    
                
                // MapElement_StrokeDashArray_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElement", "StrokeDashArray", 
                 new DescriptionAttribute(SR.GetString("MapElement_StrokeDashArray_Property")), 
                 new DisplayNameAttribute(@"StrokeDashArray")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapElement metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapViewport metadata store */
                /************************************************************************/
        
                //MapViewport                                                                                     
                Attribute toolboxAttribute_MapViewport = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", toolboxAttribute_MapViewport);                
        
                // MapViewport_GridStroke_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "GridStroke", 
                 new DescriptionAttribute(SR.GetString("MapViewport_GridStroke_Property")), 
                 new DisplayNameAttribute(@"GridStroke")
                 );                    
                
                // MapViewport_GridStrokeThickness_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "GridStrokeThickness", 
                 new DescriptionAttribute(SR.GetString("MapViewport_GridStrokeThickness_Property")), 
                 new DisplayNameAttribute(@"GridStrokeThickness")
                 );                    
                
                // MapViewport_GridShadowStroke_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "GridShadowStroke", 
                 new DescriptionAttribute(SR.GetString("MapViewport_GridShadowStroke_Property")), 
                 new DisplayNameAttribute(@"GridShadowStroke")
                 );                    
                
                // MapViewport_GridShadowOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "GridShadowOffset", 
                 new DescriptionAttribute(SR.GetString("MapViewport_GridShadowOffset_Property")), 
                 new DisplayNameAttribute(@"GridShadowOffset")
                 );                    
                
                // MapViewport_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapViewport_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // MapViewport_Map_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "Map", 
                 new DescriptionAttribute(SR.GetString("MapViewport_Map_Property")), 
                 new DisplayNameAttribute(@"Map")
                 );                    
                
                // MapViewport_Rect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "Rect", 
                 new DescriptionAttribute(SR.GetString("MapViewport_Rect_Property")), 
                 new DisplayNameAttribute(@"Rect")
                 );                    
                
                // MapViewport_DragPath_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "DragPath", 
                 new DescriptionAttribute(SR.GetString("MapViewport_DragPath_Property")), 
                 new DisplayNameAttribute(@"DragPath")
                 );                    
                
                // MapViewport_DragStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "DragStyle", 
                 new DescriptionAttribute(SR.GetString("MapViewport_DragStyle_Property")), 
                 new DisplayNameAttribute(@"DragStyle")
                 );                    
                
                // MapViewport_PreviewPath_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "PreviewPath", 
                 new DescriptionAttribute(SR.GetString("MapViewport_PreviewPath_Property")), 
                 new DisplayNameAttribute(@"PreviewPath")
                 );                    
                
                // MapViewport_PreviewStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "PreviewStyle", 
                 new DescriptionAttribute(SR.GetString("MapViewport_PreviewStyle_Property")), 
                 new DisplayNameAttribute(@"PreviewStyle")
                 );                    
                
                // MapViewport_ContentPresenter_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "ContentPresenter", 
                 new DescriptionAttribute(SR.GetString("MapViewport_ContentPresenter_Property")), 
                 new DisplayNameAttribute(@"ContentPresenter")
                 );                    
                
                // MapViewport_RootCanvas_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "RootCanvas", 
                 new DescriptionAttribute(SR.GetString("MapViewport_RootCanvas_Property")), 
                 new DisplayNameAttribute(@"RootCanvas")
                 );                    
                
                // MapViewport_MultiScaleImage_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapViewport", "MultiScaleImage", 
                 new DescriptionAttribute(SR.GetString("MapViewport_MultiScaleImage_Property")), 
                 new DisplayNameAttribute(@"MultiScaleImage")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapViewport metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapSelectionChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapSelectionChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapSelectionChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSelectionChangedEventArgs", toolboxAttribute_MapSelectionChangedEventArgs);                
        
        
                /************************************************************************/                
                /* End of MapSelectionChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapSelectionChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapSelectionChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapSelectionChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSelectionChangedEventHandler", toolboxAttribute_MapSelectionChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapSelectionChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of XamMap metadata store */
                /************************************************************************/
        
                //XamMap                                                                                     
                Attribute toolboxAttribute_XamMap = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", toolboxAttribute_XamMap, new ToolboxCategoryAttribute(SR.GetString("XamWebMapAssetLibrary")));                
        
                // XamMap_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("XamMap_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_IsClickable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "IsClickable", 
                 new DescriptionAttribute(SR.GetString("XamMap_IsClickable_Property")), 
                 new DisplayNameAttribute(@"IsClickable"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_IsPannable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "IsPannable", 
                 new DescriptionAttribute(SR.GetString("XamMap_IsPannable_Property")), 
                 new DisplayNameAttribute(@"IsPannable"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_IsZoomable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "IsZoomable", 
                 new DescriptionAttribute(SR.GetString("XamMap_IsZoomable_Property")), 
                 new DisplayNameAttribute(@"IsZoomable"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_RootPanel_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "RootPanel", 
                 new DescriptionAttribute(SR.GetString("XamMap_RootPanel_Property")), 
                 new DisplayNameAttribute(@"RootPanel"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_RootElement_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "RootElement", 
                 new DescriptionAttribute(SR.GetString("XamMap_RootElement_Property")), 
                 new DisplayNameAttribute(@"RootElement"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_MapProjection_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "MapProjection", 
                 new DescriptionAttribute(SR.GetString("XamMap_MapProjection_Property")), 
                 new DisplayNameAttribute(@"MapProjection"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_MapProjectionType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "MapProjectionType", 
                 new DescriptionAttribute(SR.GetString("XamMap_MapProjectionType_Property")), 
                 new DisplayNameAttribute(@"MapProjectionType"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_LogicalChildren_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "LogicalChildren", 
                 new DescriptionAttribute(SR.GetString("XamMap_LogicalChildren_Property")), 
                 new DisplayNameAttribute(@"LogicalChildren"),
                  BrowsableAttribute.No,
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_GridDisplayMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "GridDisplayMode", 
                 new DescriptionAttribute(SR.GetString("XamMap_GridDisplayMode_Property")), 
                 new DisplayNameAttribute(@"GridDisplayMode"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_Layers_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "Layers", 
                 new DescriptionAttribute(SR.GetString("XamMap_Layers_Property")), 
                 new DisplayNameAttribute(@"Layers"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_IsAutoWorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "IsAutoWorldRect", 
                 new DescriptionAttribute(SR.GetString("XamMap_IsAutoWorldRect_Property")), 
                 new DisplayNameAttribute(@"IsAutoWorldRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WorldRect", 
                 new DescriptionAttribute(SR.GetString("XamMap_WorldRect_Property")), 
                 new DisplayNameAttribute(@"WorldRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_AutoWorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "AutoWorldRect", 
                 new DescriptionAttribute(SR.GetString("XamMap_AutoWorldRect_Property")), 
                 new DisplayNameAttribute(@"AutoWorldRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ActualWorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ActualWorldRect", 
                 new DescriptionAttribute(SR.GetString("XamMap_ActualWorldRect_Property")), 
                 new DisplayNameAttribute(@"ActualWorldRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_Viewport_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "Viewport", 
                 new DescriptionAttribute(SR.GetString("XamMap_Viewport_Property")), 
                 new DisplayNameAttribute(@"Viewport"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ViewportMargin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ViewportMargin", 
                 new DescriptionAttribute(SR.GetString("XamMap_ViewportMargin_Property")), 
                 new DisplayNameAttribute(@"ViewportMargin"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ViewportBorderCornerRadius_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ViewportBorderCornerRadius", 
                 new DescriptionAttribute(SR.GetString("XamMap_ViewportBorderCornerRadius_Property")), 
                 new DisplayNameAttribute(@"ViewportBorderCornerRadius"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ViewportBorderThickness_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ViewportBorderThickness", 
                 new DescriptionAttribute(SR.GetString("XamMap_ViewportBorderThickness_Property")), 
                 new DisplayNameAttribute(@"ViewportBorderThickness"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ViewportBorderBrush_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ViewportBorderBrush", 
                 new DescriptionAttribute(SR.GetString("XamMap_ViewportBorderBrush_Property")), 
                 new DisplayNameAttribute(@"ViewportBorderBrush"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ViewportBackground_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ViewportBackground", 
                 new DescriptionAttribute(SR.GetString("XamMap_ViewportBackground_Property")), 
                 new DisplayNameAttribute(@"ViewportBackground"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ViewportRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ViewportRect", 
                 new DescriptionAttribute(SR.GetString("XamMap_ViewportRect_Property")), 
                 new DisplayNameAttribute(@"ViewportRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowAnimationMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowAnimationMode", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowAnimationMode_Property")), 
                 new DisplayNameAttribute(@"WindowAnimationMode"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowAnimationDuration_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowAnimationDuration", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowAnimationDuration_Property")), 
                 new DisplayNameAttribute(@"WindowAnimationDuration"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowScale_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowScale", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowScale_Property")), 
                 new DisplayNameAttribute(@"WindowScale"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowCenter_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowCenter", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowCenter_Property")), 
                 new DisplayNameAttribute(@"WindowCenter"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowRect", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowRect_Property")), 
                 new DisplayNameAttribute(@"WindowRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowZoom_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowZoom", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowZoom_Property")), 
                 new DisplayNameAttribute(@"WindowZoom"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowZoomMinimum_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowZoomMinimum", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowZoomMinimum_Property")), 
                 new DisplayNameAttribute(@"WindowZoomMinimum"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowZoomMaximum_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowZoomMaximum", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowZoomMaximum_Property")), 
                 new DisplayNameAttribute(@"WindowZoomMaximum"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_WindowZoomBase_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "WindowZoomBase", 
                 new DescriptionAttribute(SR.GetString("XamMap_WindowZoomBase_Property")), 
                 new DisplayNameAttribute(@"WindowZoomBase"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_ElementHoverAction_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "ElementHoverAction", 
                 new DescriptionAttribute(SR.GetString("XamMap_ElementHoverAction_Property")), 
                 new DisplayNameAttribute(@"ElementHoverAction"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
                // XamMap_MapTileSource_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamMap", "MapTileSource", 
                 new DescriptionAttribute(SR.GetString("XamMap_MapTileSource_Property")), 
                 new DisplayNameAttribute(@"MapTileSource"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("XamMap_Properties"), "Infragistics.Controls.Maps.XamMap")
                 );                    
                
        
                /************************************************************************/                
                /* End of XamMap metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapWorldRectChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapWorldRectChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapWorldRectChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWorldRectChangedEventArgs", toolboxAttribute_MapWorldRectChangedEventArgs);                
        
                // MapWorldRectChangedEventArgs_OldWorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWorldRectChangedEventArgs", "OldWorldRect", 
                 new DescriptionAttribute(SR.GetString("MapWorldRectChangedEventArgs_OldWorldRect_Property")), 
                 new DisplayNameAttribute(@"OldWorldRect")
                 );                    
                
                // MapWorldRectChangedEventArgs_NewWorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWorldRectChangedEventArgs", "NewWorldRect", 
                 new DescriptionAttribute(SR.GetString("MapWorldRectChangedEventArgs_NewWorldRect_Property")), 
                 new DisplayNameAttribute(@"NewWorldRect")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapWorldRectChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapWorldRectChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapWorldRectChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapWorldRectChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWorldRectChangedEventHandler", toolboxAttribute_MapWorldRectChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapWorldRectChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of SqlShapeReader metadata store */
                /************************************************************************/
        
                //SqlShapeReader                                                                                     
                Attribute toolboxAttribute_SqlShapeReader = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SqlShapeReader", toolboxAttribute_SqlShapeReader);                
        
                // SqlShapeReader_DataSource_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SqlShapeReader", "DataSource", 
                 new DescriptionAttribute(SR.GetString("SqlShapeReader_DataSource_Property")), 
                 new DisplayNameAttribute(@"DataSource")
                 );                    
                
        
                /************************************************************************/                
                /* End of SqlShapeReader metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of Reader metadata store */
                /************************************************************************/
        
                //Reader                                                                                     
                Attribute toolboxAttribute_Reader = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Reader", toolboxAttribute_Reader);                
        
                // Reader_Layer_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Reader", "Layer", 
                 new DescriptionAttribute(SR.GetString("Reader_Layer_Property")), 
                 new DisplayNameAttribute(@"Layer")
                 );                    
                
                // Reader_CoordinateSystem_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Reader", "CoordinateSystem", 
                 new DescriptionAttribute(SR.GetString("Reader_CoordinateSystem_Property")), 
                 new DisplayNameAttribute(@"CoordinateSystem")
                 );                    
                
                // Reader_DataMapping_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Reader", "DataMapping", 
                 new DescriptionAttribute(SR.GetString("Reader_DataMapping_Property")), 
                 new DisplayNameAttribute(@"DataMapping")
                 );                    
                
        
                /************************************************************************/                
                /* End of Reader metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MillerCylindrical metadata store */
                /************************************************************************/
        
                //MillerCylindrical                                                                                     
                Attribute toolboxAttribute_MillerCylindrical = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MillerCylindrical", toolboxAttribute_MillerCylindrical);                
        
                // MillerCylindrical_CentralMeridian_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MillerCylindrical", "CentralMeridian", 
                 new DescriptionAttribute(SR.GetString("MillerCylindrical_CentralMeridian_Property")), 
                 new DisplayNameAttribute(@"CentralMeridian")
                 );                    
                
                // MillerCylindrical_Radius_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MillerCylindrical", "Radius", 
                 new DescriptionAttribute(SR.GetString("MillerCylindrical_Radius_Property")), 
                 new DisplayNameAttribute(@"Radius")
                 );                    
                
        
                /************************************************************************/                
                /* End of MillerCylindrical metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of Projection metadata store */
                /************************************************************************/
        
                //Projection                                                                                     
                Attribute toolboxAttribute_Projection = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Projection", toolboxAttribute_Projection);                
        
                // Projection_EllipsoidType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Projection", "EllipsoidType", 
                 new DescriptionAttribute(SR.GetString("Projection_EllipsoidType_Property")), 
                 new DisplayNameAttribute(@"EllipsoidType")
                 );                    
                
        
                /************************************************************************/                
                /* End of Projection metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of Mercator metadata store */
                /************************************************************************/
        
                //Mercator                                                                                     
                Attribute toolboxAttribute_Mercator = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Mercator", toolboxAttribute_Mercator);                
        
                // Mercator_CentralMeridian_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Mercator", "CentralMeridian", 
                 new DescriptionAttribute(SR.GetString("Mercator_CentralMeridian_Property")), 
                 new DisplayNameAttribute(@"CentralMeridian")
                 );                    
                
        
                /************************************************************************/                
                /* End of Mercator metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of LambertConformalConic metadata store */
                /************************************************************************/
        
                //LambertConformalConic                                                                                     
                Attribute toolboxAttribute_LambertConformalConic = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LambertConformalConic", toolboxAttribute_LambertConformalConic);                
        
                // LambertConformalConic_StandardParallelNorth_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LambertConformalConic", "StandardParallelNorth", 
                 new DescriptionAttribute(SR.GetString("LambertConformalConic_StandardParallelNorth_Property")), 
                 new DisplayNameAttribute(@"StandardParallelNorth")
                 );                    
                
                // LambertConformalConic_StandardParallelSouth_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LambertConformalConic", "StandardParallelSouth", 
                 new DescriptionAttribute(SR.GetString("LambertConformalConic_StandardParallelSouth_Property")), 
                 new DisplayNameAttribute(@"StandardParallelSouth")
                 );                    
                
                // LambertConformalConic_LatitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LambertConformalConic", "LatitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("LambertConformalConic_LatitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LatitudeOrigin")
                 );                    
                
                // LambertConformalConic_CentralMeridian_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LambertConformalConic", "CentralMeridian", 
                 new DescriptionAttribute(SR.GetString("LambertConformalConic_CentralMeridian_Property")), 
                 new DisplayNameAttribute(@"CentralMeridian")
                 );                    
                
        
                /************************************************************************/                
                /* End of LambertConformalConic metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementCollection metadata store */
                /************************************************************************/
        
                //MapElementCollection                                                                                     
                Attribute toolboxAttribute_MapElementCollection = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementCollection", toolboxAttribute_MapElementCollection);                
        
        
                /************************************************************************/                
                /* End of MapElementCollection metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapPolylineCollection metadata store */
                /************************************************************************/
        
                //MapPolylineCollection                                                                                     
                Attribute toolboxAttribute_MapPolylineCollection = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapPolylineCollection", toolboxAttribute_MapPolylineCollection);                
        
        
                /************************************************************************/                
                /* End of MapPolylineCollection metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of BubbleGauge metadata store */
                /************************************************************************/
        
                //BubbleGauge                                                                                     
                Attribute toolboxAttribute_BubbleGauge = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.BubbleGauge", toolboxAttribute_BubbleGauge);                
        
                // BubbleGauge_Value_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.BubbleGauge", "Value", 
                 new DescriptionAttribute(SR.GetString("BubbleGauge_Value_Property")), 
                 new DisplayNameAttribute(@"Value")
                 );                    
                
        
                /************************************************************************/                
                /* End of BubbleGauge metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapNavigationPane metadata store */
                /************************************************************************/
        
                //MapNavigationPane                                                                                     
                Attribute toolboxAttribute_MapNavigationPane = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", toolboxAttribute_MapNavigationPane, new ToolboxCategoryAttribute(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));                
        
                // MapNavigationPane_Map_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "Map", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_Map_Property")), 
                 new DisplayNameAttribute(@"Map")
                 );                    
                
                // MapNavigationPane_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // MapNavigationPane_Orientation_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "Orientation", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_Orientation_Property")), 
                 new DisplayNameAttribute(@"Orientation")
                 );                    
                
                // MapNavigationPane_PanWestButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "PanWestButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_PanWestButton_Property")), 
                 new DisplayNameAttribute(@"PanWestButton")
                 );                    
                
                // MapNavigationPane_PanSouthButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "PanSouthButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_PanSouthButton_Property")), 
                 new DisplayNameAttribute(@"PanSouthButton")
                 );                    
                
                // MapNavigationPane_PanEastButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "PanEastButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_PanEastButton_Property")), 
                 new DisplayNameAttribute(@"PanEastButton")
                 );                    
                
                // MapNavigationPane_PanNorthButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "PanNorthButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_PanNorthButton_Property")), 
                 new DisplayNameAttribute(@"PanNorthButton")
                 );                    
                
                // MapNavigationPane_BackButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "BackButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_BackButton_Property")), 
                 new DisplayNameAttribute(@"BackButton")
                 );                    
                
                // MapNavigationPane_ForwardButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "ForwardButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_ForwardButton_Property")), 
                 new DisplayNameAttribute(@"ForwardButton")
                 );                    
                
                // MapNavigationPane_ZoomInButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "ZoomInButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_ZoomInButton_Property")), 
                 new DisplayNameAttribute(@"ZoomInButton")
                 );                    
                
                // MapNavigationPane_ZoomOutButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "ZoomOutButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_ZoomOutButton_Property")), 
                 new DisplayNameAttribute(@"ZoomOutButton")
                 );                    
                
                // MapNavigationPane_FitButton_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "FitButton", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_FitButton_Property")), 
                 new DisplayNameAttribute(@"FitButton")
                 );                    
                
                // MapNavigationPane_ZoomRange_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "ZoomRange", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_ZoomRange_Property")), 
                 new DisplayNameAttribute(@"ZoomRange")
                 );                    
                
                // MapNavigationPane_HorizontalRoot_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "HorizontalRoot", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_HorizontalRoot_Property")), 
                 new DisplayNameAttribute(@"HorizontalRoot")
                 );                    
                
                // MapNavigationPane_VerticalRoot_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapNavigationPane", "VerticalRoot", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPane_VerticalRoot_Property")), 
                 new DisplayNameAttribute(@"VerticalRoot")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapNavigationPane metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapPanPane metadata store */
                /************************************************************************/
        
                //MapPanPane                                                                                     
                Attribute toolboxAttribute_MapPanPane = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.MapPanPane", toolboxAttribute_MapPanPane, new ToolboxCategoryAttribute(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));                
        
        
                /************************************************************************/                
                /* End of MapPanPane metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapZoomPane metadata store */
                /************************************************************************/
        
                //MapZoomPane                                                                                     
                Attribute toolboxAttribute_MapZoomPane = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.MapZoomPane", toolboxAttribute_MapZoomPane, new ToolboxCategoryAttribute(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));                
        
        
                /************************************************************************/                
                /* End of MapZoomPane metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapLayerCollection metadata store */
                /************************************************************************/
        
                //MapLayerCollection                                                                                     
                Attribute toolboxAttribute_MapLayerCollection = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayerCollection", toolboxAttribute_MapLayerCollection);                
        
        
                /************************************************************************/                
                /* End of MapLayerCollection metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ShapefileEnumerable metadata store */
                /************************************************************************/
        
                //ShapefileEnumerable                                                                                     
                Attribute toolboxAttribute_ShapefileEnumerable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileEnumerable", toolboxAttribute_ShapefileEnumerable);                
        
                // ShapefileEnumerable_Source_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileEnumerable", "Source", 
                 new DescriptionAttribute(SR.GetString("ShapefileEnumerable_Source_Property")), 
                 new DisplayNameAttribute(@"Source")
                 );                    
                
        
                /************************************************************************/                
                /* End of ShapefileEnumerable metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of Geocs metadata store */
                /************************************************************************/
        
                //Geocs                                                                                     
                Attribute toolboxAttribute_Geocs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Geocs", toolboxAttribute_Geocs);                
        
                // Geocs_EllipsoidType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Geocs", "EllipsoidType", 
                 new DescriptionAttribute(SR.GetString("Geocs_EllipsoidType_Property")), 
                 new DisplayNameAttribute(@"EllipsoidType")
                 );                    
                
                // Geocs_Ellipsoid_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Geocs", "Ellipsoid", 
                 new DescriptionAttribute(SR.GetString("Geocs_Ellipsoid_Property")), 
                 new DisplayNameAttribute(@"Ellipsoid")
                 );                    
                
        
                /************************************************************************/                
                /* End of Geocs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of CoordinateSystem metadata store */
                /************************************************************************/
        
                //CoordinateSystem                                                                                     
                Attribute toolboxAttribute_CoordinateSystem = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", toolboxAttribute_CoordinateSystem);                
        
                // CoordinateSystem_UnitType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", "UnitType", 
                 new DescriptionAttribute(SR.GetString("CoordinateSystem_UnitType_Property")), 
                 new DisplayNameAttribute(@"UnitType")
                 );                    
                
                // CoordinateSystem_Unit_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", "Unit", 
                 new DescriptionAttribute(SR.GetString("CoordinateSystem_Unit_Property")), 
                 new DisplayNameAttribute(@"Unit")
                 );                    
                
                // CoordinateSystem_Geocs_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", "Geocs", 
                 new DescriptionAttribute(SR.GetString("CoordinateSystem_Geocs_Property")), 
                 new DisplayNameAttribute(@"Geocs")
                 );                    
                
                // CoordinateSystem_Projection_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", "Projection", 
                 new DescriptionAttribute(SR.GetString("CoordinateSystem_Projection_Property")), 
                 new DisplayNameAttribute(@"Projection")
                 );                    
                
                // CoordinateSystem_FalseEasting_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", "FalseEasting", 
                 new DescriptionAttribute(SR.GetString("CoordinateSystem_FalseEasting_Property")), 
                 new DisplayNameAttribute(@"FalseEasting")
                 );                    
                
                // CoordinateSystem_FalseNorthing_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CoordinateSystem", "FalseNorthing", 
                 new DescriptionAttribute(SR.GetString("CoordinateSystem_FalseNorthing_Property")), 
                 new DisplayNameAttribute(@"FalseNorthing")
                 );                    
                
        
                /************************************************************************/                
                /* End of CoordinateSystem metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapLayerImportEventArgs metadata store */
                /************************************************************************/
        
                //MapLayerImportEventArgs                                                                                     
                Attribute toolboxAttribute_MapLayerImportEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayerImportEventArgs", toolboxAttribute_MapLayerImportEventArgs);                
        
                // MapLayerImportEventArgs_Action_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayerImportEventArgs", "Action", 
                 new DescriptionAttribute(SR.GetString("MapLayerImportEventArgs_Action_Property")), 
                 new DisplayNameAttribute(@"Action")
                 );                    
                
                // MapLayerImportEventArgs_Exception_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayerImportEventArgs", "Exception", 
                 new DescriptionAttribute(SR.GetString("MapLayerImportEventArgs_Exception_Property")), 
                 new DisplayNameAttribute(@"Exception")
                 );                    
                
                // MapLayerImportEventArgs_Progress_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayerImportEventArgs", "Progress", 
                 new DescriptionAttribute(SR.GetString("MapLayerImportEventArgs_Progress_Property")), 
                 new DisplayNameAttribute(@"Progress")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapLayerImportEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapLayerImportEventHandler metadata store */
                /************************************************************************/
        
                //MapLayerImportEventHandler                                                                                     
                Attribute toolboxAttribute_MapLayerImportEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayerImportEventHandler", toolboxAttribute_MapLayerImportEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapLayerImportEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementHoverEventArgs metadata store */
                /************************************************************************/
        
                //MapElementHoverEventArgs                                                                                     
                Attribute toolboxAttribute_MapElementHoverEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementHoverEventArgs", toolboxAttribute_MapElementHoverEventArgs);                
        
                // MapElementHoverEventArgs_Element_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementHoverEventArgs", "Element", 
                 new DescriptionAttribute(SR.GetString("MapElementHoverEventArgs_Element_Property")), 
                 new DisplayNameAttribute(@"Element")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapElementHoverEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementHoverEventHandler metadata store */
                /************************************************************************/
        
                //MapElementHoverEventHandler                                                                                     
                Attribute toolboxAttribute_MapElementHoverEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementHoverEventHandler", toolboxAttribute_MapElementHoverEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapElementHoverEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ProjectionUtil metadata store */
                /************************************************************************/
        
                //ProjectionUtil                                                                                     
                Attribute toolboxAttribute_ProjectionUtil = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ProjectionUtil", toolboxAttribute_ProjectionUtil);                
        
        
                /************************************************************************/                
                /* End of ProjectionUtil metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of LinearUnitCollection metadata store */
                /************************************************************************/
        
                //LinearUnitCollection                                                                                     
                Attribute toolboxAttribute_LinearUnitCollection = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LinearUnitCollection", toolboxAttribute_LinearUnitCollection);                
        
        
                /************************************************************************/                
                /* End of LinearUnitCollection metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of LinearUnitUtil metadata store */
                /************************************************************************/
        
                //LinearUnitUtil                                                                                     
                Attribute toolboxAttribute_LinearUnitUtil = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LinearUnitUtil", toolboxAttribute_LinearUnitUtil);                
        
        
                /************************************************************************/                
                /* End of LinearUnitUtil metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of CylindricalEqualArea metadata store */
                /************************************************************************/
        
                //CylindricalEqualArea                                                                                     
                Attribute toolboxAttribute_CylindricalEqualArea = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEqualArea", toolboxAttribute_CylindricalEqualArea);                
        
                // CylindricalEqualArea_StandardParallel_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEqualArea", "StandardParallel", 
                 new DescriptionAttribute(SR.GetString("CylindricalEqualArea_StandardParallel_Property")), 
                 new DisplayNameAttribute(@"StandardParallel")
                 );                    
                
                // CylindricalEqualArea_LongitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEqualArea", "LongitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("CylindricalEqualArea_LongitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LongitudeOrigin")
                 );                    
                
        
                /************************************************************************/                
                /* End of CylindricalEqualArea metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of UltraUnit metadata store */
                /************************************************************************/
        
                //UltraUnit                                                                                     
                Attribute toolboxAttribute_UltraUnit = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.UltraUnit", toolboxAttribute_UltraUnit);                
        
                // UltraUnit_Name_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.UltraUnit", "Name", 
                 new DescriptionAttribute(SR.GetString("UltraUnit_Name_Property")), 
                 new DisplayNameAttribute(@"Name")
                 );                    
                
                // UltraUnit_Abbreviation_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.UltraUnit", "Abbreviation", 
                 new DescriptionAttribute(SR.GetString("UltraUnit_Abbreviation_Property")), 
                 new DisplayNameAttribute(@"Abbreviation")
                 );                    
                
                // UltraUnit_Size_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.UltraUnit", "Size", 
                 new DescriptionAttribute(SR.GetString("UltraUnit_Size_Property")), 
                 new DisplayNameAttribute(@"Size")
                 );                    
                
                // UltraUnit_DisplaySubdivisions_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.UltraUnit", "DisplaySubdivisions", 
                 new DescriptionAttribute(SR.GetString("UltraUnit_DisplaySubdivisions_Property")), 
                 new DisplayNameAttribute(@"DisplaySubdivisions")
                 );                    
                
        
                /************************************************************************/                
                /* End of UltraUnit metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapColorSwatchPane metadata store */
                /************************************************************************/
        
                //MapColorSwatchPane                                                                                     
                Attribute toolboxAttribute_MapColorSwatchPane = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", toolboxAttribute_MapColorSwatchPane, new ToolboxCategoryAttribute(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));                
        
                // MapColorSwatchPane_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // MapColorSwatchPane_Map_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "Map", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_Map_Property")), 
                 new DisplayNameAttribute(@"Map")
                 );                    
                
                // MapColorSwatchPane_LabelMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "LabelMode", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_LabelMode_Property")), 
                 new DisplayNameAttribute(@"LabelMode")
                 );                    
                
                // MapColorSwatchPane_LabelFormatString_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "LabelFormatString", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_LabelFormatString_Property")), 
                 new DisplayNameAttribute(@"LabelFormatString")
                 );                    
                
                // MapColorSwatchPane_DisplayMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "DisplayMode", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_DisplayMode_Property")), 
                 new DisplayNameAttribute(@"DisplayMode")
                 );                    
                
                // MapColorSwatchPane_ShadowOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "ShadowOffset", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_ShadowOffset_Property")), 
                 new DisplayNameAttribute(@"ShadowOffset")
                 );                    
                
                // MapColorSwatchPane_CornerRadius_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "CornerRadius", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_CornerRadius_Property")), 
                 new DisplayNameAttribute(@"CornerRadius")
                 );                    
                
                // MapColorSwatchPane_LeaderStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "LeaderStyle", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_LeaderStyle_Property")), 
                 new DisplayNameAttribute(@"LeaderStyle")
                 );                    
                
                // MapColorSwatchPane_SwatchStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "SwatchStyle", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_SwatchStyle_Property")), 
                 new DisplayNameAttribute(@"SwatchStyle")
                 );                    
                
                // MapColorSwatchPane_ShadowStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "ShadowStyle", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_ShadowStyle_Property")), 
                 new DisplayNameAttribute(@"ShadowStyle")
                 );                    
                
                // MapColorSwatchPane_TextStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "TextStyle", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_TextStyle_Property")), 
                 new DisplayNameAttribute(@"TextStyle")
                 );                    
                
                // MapColorSwatchPane_TextShadowStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "TextShadowStyle", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_TextShadowStyle_Property")), 
                 new DisplayNameAttribute(@"TextShadowStyle")
                 );                    
                
                // MapColorSwatchPane_ContentPresenter_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "ContentPresenter", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_ContentPresenter_Property")), 
                 new DisplayNameAttribute(@"ContentPresenter")
                 );                    
                
                // MapColorSwatchPane_Layer_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "Layer", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_Layer_Property")), 
                 new DisplayNameAttribute(@"Layer")
                 );                    
                
                // MapColorSwatchPane_LayerName_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapColorSwatchPane", "LayerName", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPane_LayerName_Property")), 
                 new DisplayNameAttribute(@"LayerName")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapColorSwatchPane metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ValueScale metadata store */
                /************************************************************************/
        
                //ValueScale                                                                                     
                Attribute toolboxAttribute_ValueScale = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", toolboxAttribute_ValueScale);                
        
                // ValueScale_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("ValueScale_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // ValueScale_Layer_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "Layer", 
                 new DescriptionAttribute(SR.GetString("ValueScale_Layer_Property")), 
                 new DisplayNameAttribute(@"Layer")
                 );                    
                
                // ValueScale_MinimumValue_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "MinimumValue", 
                 new DescriptionAttribute(SR.GetString("ValueScale_MinimumValue_Property")), 
                 new DisplayNameAttribute(@"MinimumValue")
                 );                    
                
                // ValueScale_MaximumValue_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "MaximumValue", 
                 new DescriptionAttribute(SR.GetString("ValueScale_MaximumValue_Property")), 
                 new DisplayNameAttribute(@"MaximumValue")
                 );                    
                
                // ValueScale_IsAutoRange_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "IsAutoRange", 
                 new DescriptionAttribute(SR.GetString("ValueScale_IsAutoRange_Property")), 
                 new DisplayNameAttribute(@"IsAutoRange")
                 );                    
                
                // ValueScale_ValueStops_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "ValueStops", 
                 new DescriptionAttribute(SR.GetString("ValueScale_ValueStops_Property")), 
                 new DisplayNameAttribute(@"ValueStops")
                 );                    
                
                // ValueScale_ValueStopCount_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ValueScale", "ValueStopCount", 
                 new DescriptionAttribute(SR.GetString("ValueScale_ValueStopCount_Property")), 
                 new DisplayNameAttribute(@"ValueStopCount")
                 );                    
                
        
                /************************************************************************/                
                /* End of ValueScale metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapLayersChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapLayersChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapLayersChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayersChangedEventArgs", toolboxAttribute_MapLayersChangedEventArgs);                
        
                // MapLayersChangedEventArgs_OldLayers_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayersChangedEventArgs", "OldLayers", 
                 new DescriptionAttribute(SR.GetString("MapLayersChangedEventArgs_OldLayers_Property")), 
                 new DisplayNameAttribute(@"OldLayers")
                 );                    
                
                // MapLayersChangedEventArgs_NewLayers_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayersChangedEventArgs", "NewLayers", 
                 new DescriptionAttribute(SR.GetString("MapLayersChangedEventArgs_NewLayers_Property")), 
                 new DisplayNameAttribute(@"NewLayers")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapLayersChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapLayersChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapLayersChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapLayersChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayersChangedEventHandler", toolboxAttribute_MapLayersChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapLayersChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapBrushesChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapBrushesChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapBrushesChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapBrushesChangedEventArgs", toolboxAttribute_MapBrushesChangedEventArgs);                
        
                // MapBrushesChangedEventArgs_Brushes_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapBrushesChangedEventArgs", "Brushes", 
                 new DescriptionAttribute(SR.GetString("MapBrushesChangedEventArgs_Brushes_Property")), 
                 new DisplayNameAttribute(@"Brushes")
                 );                    
                
                // MapBrushesChangedEventArgs_CollectionChangedEventArgs_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapBrushesChangedEventArgs", "CollectionChangedEventArgs", 
                 new DescriptionAttribute(SR.GetString("MapBrushesChangedEventArgs_CollectionChangedEventArgs_Property")), 
                 new DisplayNameAttribute(@"CollectionChangedEventArgs")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapBrushesChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapBrushesChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapBrushesChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapBrushesChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapBrushesChangedEventHandler", toolboxAttribute_MapBrushesChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapBrushesChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ModifiedTransverseMercator metadata store */
                /************************************************************************/
        
                //ModifiedTransverseMercator                                                                                     
                Attribute toolboxAttribute_ModifiedTransverseMercator = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ModifiedTransverseMercator", toolboxAttribute_ModifiedTransverseMercator);                
        
                // ModifiedTransverseMercator_LongitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ModifiedTransverseMercator", "LongitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("ModifiedTransverseMercator_LongitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LongitudeOrigin")
                 );                    
                
                // ModifiedTransverseMercator_LatitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ModifiedTransverseMercator", "LatitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("ModifiedTransverseMercator_LatitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LatitudeOrigin")
                 );                    
                
                // ModifiedTransverseMercator_ScaleFactor_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ModifiedTransverseMercator", "ScaleFactor", 
                 new DescriptionAttribute(SR.GetString("ModifiedTransverseMercator_ScaleFactor_Property")), 
                 new DisplayNameAttribute(@"ScaleFactor")
                 );                    
                
        
                /************************************************************************/                
                /* End of ModifiedTransverseMercator metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of DistributionScale metadata store */
                /************************************************************************/
        
                //DistributionScale                                                                                     
                Attribute toolboxAttribute_DistributionScale = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.DistributionScale", toolboxAttribute_DistributionScale);                
        
        
                /************************************************************************/                
                /* End of DistributionScale metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementClickEventArgs metadata store */
                /************************************************************************/
        
                //MapElementClickEventArgs                                                                                     
                Attribute toolboxAttribute_MapElementClickEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementClickEventArgs", toolboxAttribute_MapElementClickEventArgs);                
        
                // MapElementClickEventArgs_Element_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementClickEventArgs", "Element", 
                 new DescriptionAttribute(SR.GetString("MapElementClickEventArgs_Element_Property")), 
                 new DisplayNameAttribute(@"Element")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapElementClickEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementClickEventHandler metadata store */
                /************************************************************************/
        
                //MapElementClickEventHandler                                                                                     
                Attribute toolboxAttribute_MapElementClickEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementClickEventHandler", toolboxAttribute_MapElementClickEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapElementClickEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of LogarithmicScale metadata store */
                /************************************************************************/
        
                //LogarithmicScale                                                                                     
                Attribute toolboxAttribute_LogarithmicScale = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LogarithmicScale", toolboxAttribute_LogarithmicScale);                
        
                // LogarithmicScale_Base_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LogarithmicScale", "Base", 
                 new DescriptionAttribute(SR.GetString("LogarithmicScale_Base_Property")), 
                 new DisplayNameAttribute(@"Base")
                 );                    
                
        
                /************************************************************************/                
                /* End of LogarithmicScale metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ObliqueMercator metadata store */
                /************************************************************************/
        
                //ObliqueMercator                                                                                     
                Attribute toolboxAttribute_ObliqueMercator = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ObliqueMercator", toolboxAttribute_ObliqueMercator);                
        
                // ObliqueMercator_LatitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ObliqueMercator", "LatitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("ObliqueMercator_LatitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LatitudeOrigin")
                 );                    
                
                // ObliqueMercator_LongitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ObliqueMercator", "LongitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("ObliqueMercator_LongitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LongitudeOrigin")
                 );                    
                
                // ObliqueMercator_ScaleFactor_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ObliqueMercator", "ScaleFactor", 
                 new DescriptionAttribute(SR.GetString("ObliqueMercator_ScaleFactor_Property")), 
                 new DisplayNameAttribute(@"ScaleFactor")
                 );                    
                
                // ObliqueMercator_Azimuth_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ObliqueMercator", "Azimuth", 
                 new DescriptionAttribute(SR.GetString("ObliqueMercator_Azimuth_Property")), 
                 new DisplayNameAttribute(@"Azimuth")
                 );                    
                
        
                /************************************************************************/                
                /* End of ObliqueMercator metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapThumbnailPane metadata store */
                /************************************************************************/
        
                //MapThumbnailPane                                                                                     
                Attribute toolboxAttribute_MapThumbnailPane = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", toolboxAttribute_MapThumbnailPane, new ToolboxCategoryAttribute(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));                
        
                // MapThumbnailPane_ContentPresenter_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "ContentPresenter", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_ContentPresenter_Property")), 
                 new DisplayNameAttribute(@"ContentPresenter")
                 );                    
                
                // MapThumbnailPane_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // MapThumbnailPane_Map_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "Map", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_Map_Property")), 
                 new DisplayNameAttribute(@"Map")
                 );                    
                
                // MapThumbnailPane_WorldBackground_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "WorldBackground", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_WorldBackground_Property")), 
                 new DisplayNameAttribute(@"WorldBackground")
                 );                    
                
                // MapThumbnailPane_WorldStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "WorldStyle", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_WorldStyle_Property")), 
                 new DisplayNameAttribute(@"WorldStyle")
                 );                    
                
                // MapThumbnailPane_WindowStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "WindowStyle", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_WindowStyle_Property")), 
                 new DisplayNameAttribute(@"WindowStyle")
                 );                    
                
                // MapThumbnailPane_PreviewStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "PreviewStyle", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_PreviewStyle_Property")), 
                 new DisplayNameAttribute(@"PreviewStyle")
                 );                    
                
                // MapThumbnailPane_DragCursor_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapThumbnailPane", "DragCursor", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPane_DragCursor_Property")), 
                 new DisplayNameAttribute(@"DragCursor")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapThumbnailPane metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapValueScaleChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapValueScaleChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapValueScaleChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapValueScaleChangedEventArgs", toolboxAttribute_MapValueScaleChangedEventArgs);                
        
        
                /************************************************************************/                
                /* End of MapValueScaleChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapValueScaleChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapValueScaleChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapValueScaleChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapValueScaleChangedEventHandler", toolboxAttribute_MapValueScaleChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapValueScaleChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementRenderEventArgs metadata store */
                /************************************************************************/
        
                //MapElementRenderEventArgs                                                                                     
                Attribute toolboxAttribute_MapElementRenderEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementRenderEventArgs", toolboxAttribute_MapElementRenderEventArgs);                
        
                // MapElementRenderEventArgs_Element_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementRenderEventArgs", "Element", 
                 new DescriptionAttribute(SR.GetString("MapElementRenderEventArgs_Element_Property")), 
                 new DisplayNameAttribute(@"Element")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapElementRenderEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapElementRenderEventHandler metadata store */
                /************************************************************************/
        
                //MapElementRenderEventHandler                                                                                     
                Attribute toolboxAttribute_MapElementRenderEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapElementRenderEventHandler", toolboxAttribute_MapElementRenderEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapElementRenderEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapMouseButtonEventHandler metadata store */
                /************************************************************************/
        
                //MapMouseButtonEventHandler                                                                                     
                Attribute toolboxAttribute_MapMouseButtonEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseButtonEventHandler", toolboxAttribute_MapMouseButtonEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapMouseButtonEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapMouseButtonEventArgs metadata store */
                /************************************************************************/
        
                //MapMouseButtonEventArgs                                                                                     
                Attribute toolboxAttribute_MapMouseButtonEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseButtonEventArgs", toolboxAttribute_MapMouseButtonEventArgs);                
        
                // MapMouseButtonEventArgs_Element_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseButtonEventArgs", "Element", 
                 new DescriptionAttribute(SR.GetString("MapMouseButtonEventArgs_Element_Property")), 
                 new DisplayNameAttribute(@"Element")
                 );                    
                
                // MapMouseButtonEventArgs_Position_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseButtonEventArgs", "Position", 
                 new DescriptionAttribute(SR.GetString("MapMouseButtonEventArgs_Position_Property")), 
                 new DisplayNameAttribute(@"Position")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapMouseButtonEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapMouseEventHandler metadata store */
                /************************************************************************/
        
                //MapMouseEventHandler                                                                                     
                Attribute toolboxAttribute_MapMouseEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseEventHandler", toolboxAttribute_MapMouseEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapMouseEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapMouseEventArgs metadata store */
                /************************************************************************/
        
                //MapMouseEventArgs                                                                                     
                Attribute toolboxAttribute_MapMouseEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseEventArgs", toolboxAttribute_MapMouseEventArgs);                
        
                // MapMouseEventArgs_Element_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseEventArgs", "Element", 
                 new DescriptionAttribute(SR.GetString("MapMouseEventArgs_Element_Property")), 
                 new DisplayNameAttribute(@"Element")
                 );                    
                
                // MapMouseEventArgs_Position_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapMouseEventArgs", "Position", 
                 new DescriptionAttribute(SR.GetString("MapMouseEventArgs_Position_Property")), 
                 new DisplayNameAttribute(@"Position")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapMouseEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapScalePane metadata store */
                /************************************************************************/
        
                //MapScalePane                                                                                     
                Attribute toolboxAttribute_MapScalePane = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                                    builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", toolboxAttribute_MapScalePane, new ToolboxCategoryAttribute(SR.GetString("XamWebMapSupportingControlsAssetLibrary")));                
        
                // MapScalePane_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent")
                 );                    
                
                // MapScalePane_Map_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "Map", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_Map_Property")), 
                 new DisplayNameAttribute(@"Map")
                 );                    
                
                // MapScalePane_ContentPresenter_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "ContentPresenter", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_ContentPresenter_Property")), 
                 new DisplayNameAttribute(@"ContentPresenter")
                 );                    
                
                // MapScalePane_PrimaryStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "PrimaryStyle", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_PrimaryStyle_Property")), 
                 new DisplayNameAttribute(@"PrimaryStyle")
                 );                    
                
                // MapScalePane_ShadowStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "ShadowStyle", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_ShadowStyle_Property")), 
                 new DisplayNameAttribute(@"ShadowStyle")
                 );                    
                
                // MapScalePane_SecondaryStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "SecondaryStyle", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_SecondaryStyle_Property")), 
                 new DisplayNameAttribute(@"SecondaryStyle")
                 );                    
                
                // MapScalePane_TextStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "TextStyle", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_TextStyle_Property")), 
                 new DisplayNameAttribute(@"TextStyle")
                 );                    
                
                // MapScalePane_TextShadowStyle_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "TextShadowStyle", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_TextShadowStyle_Property")), 
                 new DisplayNameAttribute(@"TextShadowStyle")
                 );                    
                
                // MapScalePane_CornerRadius_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "CornerRadius", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_CornerRadius_Property")), 
                 new DisplayNameAttribute(@"CornerRadius")
                 );                    
                
                // MapScalePane_ShadowOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "ShadowOffset", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_ShadowOffset_Property")), 
                 new DisplayNameAttribute(@"ShadowOffset")
                 );                    
                
                // MapScalePane_IsDisplaySubdivisions_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "IsDisplaySubdivisions", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_IsDisplaySubdivisions_Property")), 
                 new DisplayNameAttribute(@"IsDisplaySubdivisions")
                 );                    
                
                // MapScalePane_DisplayMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "DisplayMode", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_DisplayMode_Property")), 
                 new DisplayNameAttribute(@"DisplayMode")
                 );                    
                
                // MapScalePane_IsMetric_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "IsMetric", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_IsMetric_Property")), 
                 new DisplayNameAttribute(@"IsMetric")
                 );                    
                
                // MapScalePane_MetricUnits_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "MetricUnits", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_MetricUnits_Property")), 
                 new DisplayNameAttribute(@"MetricUnits")
                 );                    
                
                // MapScalePane_IsImperial_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "IsImperial", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_IsImperial_Property")), 
                 new DisplayNameAttribute(@"IsImperial")
                 );                    
                
                // MapScalePane_ImperialUnits_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapScalePane", "ImperialUnits", 
                 new DescriptionAttribute(SR.GetString("MapScalePane_ImperialUnits_Property")), 
                 new DisplayNameAttribute(@"ImperialUnits")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapScalePane metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of SurfaceElement metadata store */
                /************************************************************************/
        
                //SurfaceElement                                                                                     
                Attribute toolboxAttribute_SurfaceElement = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SurfaceElement", toolboxAttribute_SurfaceElement);                
        
                // SurfaceElement_ActualZIndex_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SurfaceElement", "ActualZIndex", 
                 new DescriptionAttribute(SR.GetString("SurfaceElement_ActualZIndex_Property")), 
                 new DisplayNameAttribute(@"ActualZIndex")
                 );                    
                
                // SurfaceElement_Polylines_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SurfaceElement", "Polylines", 
                 new DescriptionAttribute(SR.GetString("SurfaceElement_Polylines_Property")), 
                 new DisplayNameAttribute(@"Polylines")
                 );                    
                
                // SurfaceElement_WorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SurfaceElement", "WorldRect", 
                 new DescriptionAttribute(SR.GetString("SurfaceElement_WorldRect_Property")), 
                 new DisplayNameAttribute(@"WorldRect")
                 );                    
                
        
                /************************************************************************/                
                /* End of SurfaceElement metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapLayer metadata store */
                /************************************************************************/
        
                //MapLayer                                                                                     
                Attribute toolboxAttribute_MapLayer = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", toolboxAttribute_MapLayer);                
        
                // MapLayer_LogicalParent_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "LogicalParent", 
                 new DescriptionAttribute(SR.GetString("MapLayer_LogicalParent_Property")), 
                 new DisplayNameAttribute(@"LogicalParent"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("MapLayer_Properties"), "Infragistics.Controls.Maps.MapLayer")
                 );                    
                
                // MapLayer_Map_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Map", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Map_Property")), 
                 new DisplayNameAttribute(@"Map"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("MapLayer_Properties"), "Infragistics.Controls.Maps.MapLayer")
                 );                    
                
                // MapLayer_Reader_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Reader", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Reader_Property")), 
                 new DisplayNameAttribute(@"Reader"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("MapLayer_Properties"), "Infragistics.Controls.Maps.MapLayer")
                 );                    
                
                // MapLayer_WorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "WorldRect", 
                 new DescriptionAttribute(SR.GetString("MapLayer_WorldRect_Property")), 
                 new DisplayNameAttribute(@"WorldRect"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("MapLayer_Properties"), "Infragistics.Controls.Maps.MapLayer")
                 );                    
                
                // MapLayer_Elements_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Elements", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Elements_Property")), 
                 new DisplayNameAttribute(@"Elements"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("MapLayer_Properties"), "Infragistics.Controls.Maps.MapLayer")
                 );                    
                
                // MapLayer_DataSource_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "DataSource", 
                 new DescriptionAttribute(SR.GetString("MapLayer_DataSource_Property")), 
                 new DisplayNameAttribute(@"DataSource"),
                  DesignMetadataHelper.CreateCategory(SR.GetString("MapLayer_Properties"), "Infragistics.Controls.Maps.MapLayer")
                 );                    
                
                // MapLayer_DataMapping_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "DataMapping", 
                 new DescriptionAttribute(SR.GetString("MapLayer_DataMapping_Property")), 
                 new DisplayNameAttribute(@"DataMapping")
                 );                    
                
                // MapLayer_Resolution_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Resolution", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Resolution_Property")), 
                 new DisplayNameAttribute(@"Resolution")
                 );                    
                
                // MapLayer_AutoCalculateResolution_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "AutoCalculateResolution", 
                 new DescriptionAttribute(SR.GetString("MapLayer_AutoCalculateResolution_Property")), 
                 new DisplayNameAttribute(@"AutoCalculateResolution")
                 );                    
                
                // MapLayer_LayerName_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "LayerName", 
                 new DescriptionAttribute(SR.GetString("MapLayer_LayerName_Property")), 
                 new DisplayNameAttribute(@"LayerName")
                 );                    
                
                // MapLayer_ActualIsSelectable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ActualIsSelectable", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ActualIsSelectable_Property")), 
                 new DisplayNameAttribute(@"ActualIsSelectable")
                 );                    
                
                // MapLayer_IsSelectable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "IsSelectable", 
                 new DescriptionAttribute(SR.GetString("MapLayer_IsSelectable_Property")), 
                 new DisplayNameAttribute(@"IsSelectable")
                 );                    
                
                // MapLayer_ActualIsClickable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ActualIsClickable", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ActualIsClickable_Property")), 
                 new DisplayNameAttribute(@"ActualIsClickable")
                 );                    
                
                // MapLayer_IsClickable_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "IsClickable", 
                 new DescriptionAttribute(SR.GetString("MapLayer_IsClickable_Property")), 
                 new DisplayNameAttribute(@"IsClickable")
                 );                    
                
                // MapLayer_ActualIsSensitive_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ActualIsSensitive", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ActualIsSensitive_Property")), 
                 new DisplayNameAttribute(@"ActualIsSensitive")
                 );                    
                
                // MapLayer_IsSensitive_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "IsSensitive", 
                 new DescriptionAttribute(SR.GetString("MapLayer_IsSensitive_Property")), 
                 new DisplayNameAttribute(@"IsSensitive")
                 );                    
                
                // MapLayer_IsVisible_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "IsVisible", 
                 new DescriptionAttribute(SR.GetString("MapLayer_IsVisible_Property")), 
                 new DisplayNameAttribute(@"IsVisible")
                 );                    
                
                // MapLayer_VisibleFromScale_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "VisibleFromScale", 
                 new DescriptionAttribute(SR.GetString("MapLayer_VisibleFromScale_Property")), 
                 new DisplayNameAttribute(@"VisibleFromScale")
                 );                    
                
                // MapLayer_VisibleToScale_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "VisibleToScale", 
                 new DescriptionAttribute(SR.GetString("MapLayer_VisibleToScale_Property")), 
                 new DisplayNameAttribute(@"VisibleToScale")
                 );                    
                
                // MapLayer_ValueScale_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ValueScale", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ValueScale_Property")), 
                 new DisplayNameAttribute(@"ValueScale")
                 );                    
                
                // MapLayer_ValueTemplate_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ValueTemplate", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ValueTemplate_Property")), 
                 new DisplayNameAttribute(@"ValueTemplate")
                 );                    
                
                // MapLayer_SmartOverlap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "SmartOverlap", 
                 new DescriptionAttribute(SR.GetString("MapLayer_SmartOverlap_Property")), 
                 new DisplayNameAttribute(@"SmartOverlap")
                 );                    
                
                // MapLayer_SmartFade_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "SmartFade", 
                 new DescriptionAttribute(SR.GetString("MapLayer_SmartFade_Property")), 
                 new DisplayNameAttribute(@"SmartFade")
                 );                    
                
                // MapLayer_ActualSymbolGeometry_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ActualSymbolGeometry", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ActualSymbolGeometry_Property")), 
                 new DisplayNameAttribute(@"ActualSymbolGeometry")
                 );                    
                
                // MapLayer_SymbolGeometry_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "SymbolGeometry", 
                 new DescriptionAttribute(SR.GetString("MapLayer_SymbolGeometry_Property")), 
                 new DisplayNameAttribute(@"SymbolGeometry")
                 );                    
                
                // MapLayer_SymbolType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "SymbolType", 
                 new DescriptionAttribute(SR.GetString("MapLayer_SymbolType_Property")), 
                 new DisplayNameAttribute(@"SymbolType")
                 );                    
                
                // MapLayer_SymbolSize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "SymbolSize", 
                 new DescriptionAttribute(SR.GetString("MapLayer_SymbolSize_Property")), 
                 new DisplayNameAttribute(@"SymbolSize")
                 );                    
                
                // MapLayer_Caption_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Caption", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Caption_Property")), 
                 new DisplayNameAttribute(@"Caption")
                 );                    
                
                // MapLayer_ToolTip_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ToolTip", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ToolTip_Property")), 
                 new DisplayNameAttribute(@"ToolTip")
                 );                    
                
                // MapLayer_Brushes_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Brushes", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Brushes_Property")), 
                 new DisplayNameAttribute(@"Brushes")
                 );                    
                
                // MapLayer_FillMode_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "FillMode", 
                 new DescriptionAttribute(SR.GetString("MapLayer_FillMode_Property")), 
                 new DisplayNameAttribute(@"FillMode")
                 );                    
                
                // MapLayer_Fill_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Fill", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Fill_Property")), 
                 new DisplayNameAttribute(@"Fill")
                 );                    
                
                // MapLayer_ShadowFill_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ShadowFill", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ShadowFill_Property")), 
                 new DisplayNameAttribute(@"ShadowFill")
                 );                    
                
                // MapLayer_ShadowOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "ShadowOffset", 
                 new DescriptionAttribute(SR.GetString("MapLayer_ShadowOffset_Property")), 
                 new DisplayNameAttribute(@"ShadowOffset")
                 );                    
                
                // MapLayer_Stroke_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "Stroke", 
                 new DescriptionAttribute(SR.GetString("MapLayer_Stroke_Property")), 
                 new DisplayNameAttribute(@"Stroke")
                 );                    
                
                // MapLayer_StrokeDashArray_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeDashArray", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeDashArray_Property")), 
                 new DisplayNameAttribute(@"StrokeDashArray")
                 );                    
                
                // MapLayer_StrokeDashCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeDashCap", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeDashCap_Property")), 
                 new DisplayNameAttribute(@"StrokeDashCap")
                 );                    
                
                // MapLayer_StrokeDashOffset_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeDashOffset", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeDashOffset_Property")), 
                 new DisplayNameAttribute(@"StrokeDashOffset")
                 );                    
                
                // MapLayer_StrokeEndLineCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeEndLineCap", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeEndLineCap_Property")), 
                 new DisplayNameAttribute(@"StrokeEndLineCap")
                 );                    
                
                // MapLayer_StrokeLineJoin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeLineJoin", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeLineJoin_Property")), 
                 new DisplayNameAttribute(@"StrokeLineJoin")
                 );                    
                
                // MapLayer_StrokeMiterLimit_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeMiterLimit", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeMiterLimit_Property")), 
                 new DisplayNameAttribute(@"StrokeMiterLimit")
                 );                    
                
                // MapLayer_StrokeStartLineCap_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeStartLineCap", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeStartLineCap_Property")), 
                 new DisplayNameAttribute(@"StrokeStartLineCap")
                 );                    
                
                // MapLayer_StrokeThickness_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "StrokeThickness", 
                 new DescriptionAttribute(SR.GetString("MapLayer_StrokeThickness_Property")), 
                 new DisplayNameAttribute(@"StrokeThickness")
                 );                    
                
                // MapLayer_IsAutoWorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "IsAutoWorldRect", 
                 new DescriptionAttribute(SR.GetString("MapLayer_IsAutoWorldRect_Property")), 
                 new DisplayNameAttribute(@"IsAutoWorldRect")
                 );                    
                
                // MapLayer_MinimumPathLength_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "MinimumPathLength", 
                 new DescriptionAttribute(SR.GetString("MapLayer_MinimumPathLength_Property")), 
                 new DisplayNameAttribute(@"MinimumPathLength")
                 );                    
                
                // MapLayer_MinimumLabellingSize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "MinimumLabellingSize", 
                 new DescriptionAttribute(SR.GetString("MapLayer_MinimumLabellingSize_Property")), 
                 new DisplayNameAttribute(@"MinimumLabellingSize")
                 );                    
                
                // MapLayer_CanHaveDuplicateInnerLabels_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapLayer", "CanHaveDuplicateInnerLabels", 
                 new DescriptionAttribute(SR.GetString("MapLayer_CanHaveDuplicateInnerLabels_Property")), 
                 new DisplayNameAttribute(@"CanHaveDuplicateInnerLabels")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapLayer metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of Ellipsoid metadata store */
                /************************************************************************/
        
                //Ellipsoid                                                                                     
                Attribute toolboxAttribute_Ellipsoid = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Ellipsoid", toolboxAttribute_Ellipsoid);                
        
                // Ellipsoid_a_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Ellipsoid", "a", 
                 new DescriptionAttribute(SR.GetString("Ellipsoid_a_Property")), 
                 new DisplayNameAttribute(@"a")
                 );                    
                
                // Ellipsoid_f_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Ellipsoid", "f", 
                 new DescriptionAttribute(SR.GetString("Ellipsoid_f_Property")), 
                 new DisplayNameAttribute(@"f")
                 );                    
                
                // Ellipsoid_e2_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Ellipsoid", "e2", 
                 new DescriptionAttribute(SR.GetString("Ellipsoid_e2_Property")), 
                 new DisplayNameAttribute(@"e2")
                 );                    
                
                // Ellipsoid_ep2_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.Ellipsoid", "ep2", 
                 new DescriptionAttribute(SR.GetString("Ellipsoid_ep2_Property")), 
                 new DisplayNameAttribute(@"ep2")
                 );                    
                
        
                /************************************************************************/                
                /* End of Ellipsoid metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of EllipsoidUtil metadata store */
                /************************************************************************/
        
                //EllipsoidUtil                                                                                     
                Attribute toolboxAttribute_EllipsoidUtil = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.EllipsoidUtil", toolboxAttribute_EllipsoidUtil);                
        
        
                /************************************************************************/                
                /* End of EllipsoidUtil metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of SymbolElement metadata store */
                /************************************************************************/
        
                //SymbolElement                                                                                     
                Attribute toolboxAttribute_SymbolElement = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", toolboxAttribute_SymbolElement);                
        
                // SymbolElement_WorldRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "WorldRect", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_WorldRect_Property")), 
                 new DisplayNameAttribute(@"WorldRect")
                 );                    
                
                // SymbolElement_ActualZIndex_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "ActualZIndex", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_ActualZIndex_Property")), 
                 new DisplayNameAttribute(@"ActualZIndex")
                 );                    
                
                // SymbolElement_SymbolType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "SymbolType", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_SymbolType_Property")), 
                 new DisplayNameAttribute(@"SymbolType")
                 );                    
                
                // SymbolElement_ActualSymbolType_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "ActualSymbolType", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_ActualSymbolType_Property")), 
                 new DisplayNameAttribute(@"ActualSymbolType")
                 );                    
                
                // SymbolElement_SymbolSize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "SymbolSize", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_SymbolSize_Property")), 
                 new DisplayNameAttribute(@"SymbolSize")
                 );                    
                
                // SymbolElement_ActualSymbolSize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "ActualSymbolSize", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_ActualSymbolSize_Property")), 
                 new DisplayNameAttribute(@"ActualSymbolSize")
                 );                    
                
                // SymbolElement_SymbolGeometry_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "SymbolGeometry", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_SymbolGeometry_Property")), 
                 new DisplayNameAttribute(@"SymbolGeometry")
                 );                    
                
                // SymbolElement_ActualSymbolGeometry_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SymbolElement", "ActualSymbolGeometry", 
                 new DescriptionAttribute(SR.GetString("SymbolElement_ActualSymbolGeometry_Property")), 
                 new DisplayNameAttribute(@"ActualSymbolGeometry")
                 );                    
                
        
                /************************************************************************/                
                /* End of SymbolElement metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapPolyline metadata store */
                /************************************************************************/
        
                //MapPolyline                                                                                     
                Attribute toolboxAttribute_MapPolyline = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapPolyline", toolboxAttribute_MapPolyline);                
        
        
                /************************************************************************/                
                /* End of MapPolyline metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ShapeFileReader metadata store */
                /************************************************************************/
        
                //ShapeFileReader                                                                                     
                Attribute toolboxAttribute_ShapeFileReader = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapeFileReader", toolboxAttribute_ShapeFileReader);                
        
                // ShapeFileReader_Uri_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapeFileReader", "Uri", 
                 new DescriptionAttribute(SR.GetString("ShapeFileReader_Uri_Property")), 
                 new DisplayNameAttribute(@"Uri")
                 );                    
                
        
                /************************************************************************/                
                /* End of ShapeFileReader metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapWindowRectChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapWindowRectChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapWindowRectChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWindowRectChangedEventArgs", toolboxAttribute_MapWindowRectChangedEventArgs);                
        
                // MapWindowRectChangedEventArgs_WindowRect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWindowRectChangedEventArgs", "WindowRect", 
                 new DescriptionAttribute(SR.GetString("MapWindowRectChangedEventArgs_WindowRect_Property")), 
                 new DisplayNameAttribute(@"WindowRect")
                 );                    
                
                // MapWindowRectChangedEventArgs_WindowCenter_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWindowRectChangedEventArgs", "WindowCenter", 
                 new DescriptionAttribute(SR.GetString("MapWindowRectChangedEventArgs_WindowCenter_Property")), 
                 new DisplayNameAttribute(@"WindowCenter")
                 );                    
                
                // MapWindowRectChangedEventArgs_WindowScale_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWindowRectChangedEventArgs", "WindowScale", 
                 new DescriptionAttribute(SR.GetString("MapWindowRectChangedEventArgs_WindowScale_Property")), 
                 new DisplayNameAttribute(@"WindowScale")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapWindowRectChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapWindowRectChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapWindowRectChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapWindowRectChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapWindowRectChangedEventHandler", toolboxAttribute_MapWindowRectChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapWindowRectChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapRectChangedEventArgs metadata store */
                /************************************************************************/
        
                //MapRectChangedEventArgs                                                                                     
                Attribute toolboxAttribute_MapRectChangedEventArgs = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapRectChangedEventArgs", toolboxAttribute_MapRectChangedEventArgs);                
        
                // MapRectChangedEventArgs_Rect_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapRectChangedEventArgs", "Rect", 
                 new DescriptionAttribute(SR.GetString("MapRectChangedEventArgs_Rect_Property")), 
                 new DisplayNameAttribute(@"Rect")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapRectChangedEventArgs metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapRectChangedEventHandler metadata store */
                /************************************************************************/
        
                //MapRectChangedEventHandler                                                                                     
                Attribute toolboxAttribute_MapRectChangedEventHandler = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapRectChangedEventHandler", toolboxAttribute_MapRectChangedEventHandler);                
        
        
                /************************************************************************/                
                /* End of MapRectChangedEventHandler metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of CylindricalEquidistant metadata store */
                /************************************************************************/
        
                //CylindricalEquidistant                                                                                     
                Attribute toolboxAttribute_CylindricalEquidistant = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEquidistant", toolboxAttribute_CylindricalEquidistant);                
        
                // CylindricalEquidistant_Radius_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEquidistant", "Radius", 
                 new DescriptionAttribute(SR.GetString("CylindricalEquidistant_Radius_Property")), 
                 new DisplayNameAttribute(@"Radius")
                 );                    
                
                // CylindricalEquidistant_CentralMeridian_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEquidistant", "CentralMeridian", 
                 new DescriptionAttribute(SR.GetString("CylindricalEquidistant_CentralMeridian_Property")), 
                 new DisplayNameAttribute(@"CentralMeridian")
                 );                    
                
                // CylindricalEquidistant_StandardParallel_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CylindricalEquidistant", "StandardParallel", 
                 new DescriptionAttribute(SR.GetString("CylindricalEquidistant_StandardParallel_Property")), 
                 new DisplayNameAttribute(@"StandardParallel")
                 );                    
                
        
                /************************************************************************/                
                /* End of CylindricalEquidistant metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of ShapefileRow metadata store */
                /************************************************************************/
        
                //ShapefileRow                                                                                     
                Attribute toolboxAttribute_ShapefileRow = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileRow", toolboxAttribute_ShapefileRow);                
        
                // ShapefileRow_Type_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileRow", "Type", 
                 new DescriptionAttribute(SR.GetString("ShapefileRow_Type_Property")), 
                 new DisplayNameAttribute(@"Type")
                 );                    
                
                // ShapefileRow_Origin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileRow", "Origin", 
                 new DescriptionAttribute(SR.GetString("ShapefileRow_Origin_Property")), 
                 new DisplayNameAttribute(@"Origin")
                 );                    
                
                // ShapefileRow_Bounds_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileRow", "Bounds", 
                 new DescriptionAttribute(SR.GetString("ShapefileRow_Bounds_Property")), 
                 new DisplayNameAttribute(@"Bounds")
                 );                    
                
                // ShapefileRow_PointCollections_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileRow", "PointCollections", 
                 new DescriptionAttribute(SR.GetString("ShapefileRow_PointCollections_Property")), 
                 new DisplayNameAttribute(@"PointCollections")
                 );                    
                
                // ShapefileRow_Attributes_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ShapefileRow", "Attributes", 
                 new DescriptionAttribute(SR.GetString("ShapefileRow_Attributes_Property")), 
                 new DisplayNameAttribute(@"Attributes")
                 );                    
                
        
                /************************************************************************/                
                /* End of ShapefileRow metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of TransverseMercator metadata store */
                /************************************************************************/
        
                //TransverseMercator                                                                                     
                Attribute toolboxAttribute_TransverseMercator = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TransverseMercator", toolboxAttribute_TransverseMercator);                
        
                // TransverseMercator_Zone_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TransverseMercator", "Zone", 
                 new DescriptionAttribute(SR.GetString("TransverseMercator_Zone_Property")), 
                 new DisplayNameAttribute(@"Zone")
                 );                    
                
                // TransverseMercator_CentralMeridian_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TransverseMercator", "CentralMeridian", 
                 new DescriptionAttribute(SR.GetString("TransverseMercator_CentralMeridian_Property")), 
                 new DisplayNameAttribute(@"CentralMeridian")
                 );                    
                
                // TransverseMercator_LatitudeOrigin_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TransverseMercator", "LatitudeOrigin", 
                 new DescriptionAttribute(SR.GetString("TransverseMercator_LatitudeOrigin_Property")), 
                 new DisplayNameAttribute(@"LatitudeOrigin")
                 );                    
                
                // TransverseMercator_ScaleFactor_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TransverseMercator", "ScaleFactor", 
                 new DescriptionAttribute(SR.GetString("TransverseMercator_ScaleFactor_Property")), 
                 new DisplayNameAttribute(@"ScaleFactor")
                 );                    
                
        
                /************************************************************************/                
                /* End of TransverseMercator metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of SphericalMercator metadata store */
                /************************************************************************/
        
                //SphericalMercator                                                                                     
                Attribute toolboxAttribute_SphericalMercator = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SphericalMercator", toolboxAttribute_SphericalMercator);                
        
                // SphericalMercator_CentralMeridian_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SphericalMercator", "CentralMeridian", 
                 new DescriptionAttribute(SR.GetString("SphericalMercator_CentralMeridian_Property")), 
                 new DisplayNameAttribute(@"CentralMeridian")
                 );                    
                
        
                /************************************************************************/                
                /* End of SphericalMercator metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of LinearScale metadata store */
                /************************************************************************/
        
                //LinearScale                                                                                     
                Attribute toolboxAttribute_LinearScale = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LinearScale", toolboxAttribute_LinearScale);                
        
        
                /************************************************************************/                
                /* End of LinearScale metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of XamMapAutomationPeer metadata store */
                /************************************************************************/
        
                //XamMapAutomationPeer                                                                                     
                Attribute toolboxAttribute_XamMapAutomationPeer = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.XamMapAutomationPeer", toolboxAttribute_XamMapAutomationPeer);                
        
        
                /************************************************************************/                
                /* End of XamMapAutomationPeer metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapThumbnailPaneAutomationPeer metadata store */
                /************************************************************************/
        
                //MapThumbnailPaneAutomationPeer                                                                                     
                Attribute toolboxAttribute_MapThumbnailPaneAutomationPeer = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapThumbnailPaneAutomationPeer", toolboxAttribute_MapThumbnailPaneAutomationPeer);                
        
                // MapThumbnailPaneAutomationPeer_DockPosition_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapThumbnailPaneAutomationPeer", "DockPosition", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPaneAutomationPeer_DockPosition_Property")), 
                 new DisplayNameAttribute(@"DockPosition")
                 );                    
                
                // MapThumbnailPaneAutomationPeer_CanMove_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapThumbnailPaneAutomationPeer", "CanMove", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPaneAutomationPeer_CanMove_Property")), 
                 new DisplayNameAttribute(@"CanMove")
                 );                    
                
                // MapThumbnailPaneAutomationPeer_CanResize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapThumbnailPaneAutomationPeer", "CanResize", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPaneAutomationPeer_CanResize_Property")), 
                 new DisplayNameAttribute(@"CanResize")
                 );                    
                
                // MapThumbnailPaneAutomationPeer_CanRotate_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapThumbnailPaneAutomationPeer", "CanRotate", 
                 new DescriptionAttribute(SR.GetString("MapThumbnailPaneAutomationPeer_CanRotate_Property")), 
                 new DisplayNameAttribute(@"CanRotate")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapThumbnailPaneAutomationPeer metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapScalePaneAutomationPeer metadata store */
                /************************************************************************/
        
                //MapScalePaneAutomationPeer                                                                                     
                Attribute toolboxAttribute_MapScalePaneAutomationPeer = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapScalePaneAutomationPeer", toolboxAttribute_MapScalePaneAutomationPeer);                
        
                // MapScalePaneAutomationPeer_DockPosition_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapScalePaneAutomationPeer", "DockPosition", 
                 new DescriptionAttribute(SR.GetString("MapScalePaneAutomationPeer_DockPosition_Property")), 
                 new DisplayNameAttribute(@"DockPosition")
                 );                    
                
                // MapScalePaneAutomationPeer_CanMove_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapScalePaneAutomationPeer", "CanMove", 
                 new DescriptionAttribute(SR.GetString("MapScalePaneAutomationPeer_CanMove_Property")), 
                 new DisplayNameAttribute(@"CanMove")
                 );                    
                
                // MapScalePaneAutomationPeer_CanResize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapScalePaneAutomationPeer", "CanResize", 
                 new DescriptionAttribute(SR.GetString("MapScalePaneAutomationPeer_CanResize_Property")), 
                 new DisplayNameAttribute(@"CanResize")
                 );                    
                
                // MapScalePaneAutomationPeer_CanRotate_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapScalePaneAutomationPeer", "CanRotate", 
                 new DescriptionAttribute(SR.GetString("MapScalePaneAutomationPeer_CanRotate_Property")), 
                 new DisplayNameAttribute(@"CanRotate")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapScalePaneAutomationPeer metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapNavigationPaneAutomationPeer metadata store */
                /************************************************************************/
        
                //MapNavigationPaneAutomationPeer                                                                                     
                Attribute toolboxAttribute_MapNavigationPaneAutomationPeer = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapNavigationPaneAutomationPeer", toolboxAttribute_MapNavigationPaneAutomationPeer);                
        
                // MapNavigationPaneAutomationPeer_DockPosition_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapNavigationPaneAutomationPeer", "DockPosition", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPaneAutomationPeer_DockPosition_Property")), 
                 new DisplayNameAttribute(@"DockPosition")
                 );                    
                
                // MapNavigationPaneAutomationPeer_CanMove_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapNavigationPaneAutomationPeer", "CanMove", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPaneAutomationPeer_CanMove_Property")), 
                 new DisplayNameAttribute(@"CanMove")
                 );                    
                
                // MapNavigationPaneAutomationPeer_CanResize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapNavigationPaneAutomationPeer", "CanResize", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPaneAutomationPeer_CanResize_Property")), 
                 new DisplayNameAttribute(@"CanResize")
                 );                    
                
                // MapNavigationPaneAutomationPeer_CanRotate_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapNavigationPaneAutomationPeer", "CanRotate", 
                 new DescriptionAttribute(SR.GetString("MapNavigationPaneAutomationPeer_CanRotate_Property")), 
                 new DisplayNameAttribute(@"CanRotate")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapNavigationPaneAutomationPeer metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapColorSwatchPaneAutomationPeer metadata store */
                /************************************************************************/
        
                //MapColorSwatchPaneAutomationPeer                                                                                     
                Attribute toolboxAttribute_MapColorSwatchPaneAutomationPeer = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapColorSwatchPaneAutomationPeer", toolboxAttribute_MapColorSwatchPaneAutomationPeer);                
        
                // MapColorSwatchPaneAutomationPeer_DockPosition_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapColorSwatchPaneAutomationPeer", "DockPosition", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPaneAutomationPeer_DockPosition_Property")), 
                 new DisplayNameAttribute(@"DockPosition")
                 );                    
                
                // MapColorSwatchPaneAutomationPeer_CanMove_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapColorSwatchPaneAutomationPeer", "CanMove", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPaneAutomationPeer_CanMove_Property")), 
                 new DisplayNameAttribute(@"CanMove")
                 );                    
                
                // MapColorSwatchPaneAutomationPeer_CanResize_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapColorSwatchPaneAutomationPeer", "CanResize", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPaneAutomationPeer_CanResize_Property")), 
                 new DisplayNameAttribute(@"CanResize")
                 );                    
                
                // MapColorSwatchPaneAutomationPeer_CanRotate_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.MapColorSwatchPaneAutomationPeer", "CanRotate", 
                 new DescriptionAttribute(SR.GetString("MapColorSwatchPaneAutomationPeer_CanRotate_Property")), 
                 new DisplayNameAttribute(@"CanRotate")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapColorSwatchPaneAutomationPeer metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of MapSRProvider metadata store */
                /************************************************************************/
        
                //MapSRProvider                                                                                     
                Attribute toolboxAttribute_MapSRProvider = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", toolboxAttribute_MapSRProvider);                
        
                // MapSRProvider_ZoomIn_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "ZoomIn", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_ZoomIn_Property")), 
                 new DisplayNameAttribute(@"ZoomIn")
                 );                    
                
                // MapSRProvider_ZoomOut_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "ZoomOut", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_ZoomOut_Property")), 
                 new DisplayNameAttribute(@"ZoomOut")
                 );                    
                
                // MapSRProvider_PanNorth_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "PanNorth", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_PanNorth_Property")), 
                 new DisplayNameAttribute(@"PanNorth")
                 );                    
                
                // MapSRProvider_PanWest_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "PanWest", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_PanWest_Property")), 
                 new DisplayNameAttribute(@"PanWest")
                 );                    
                
                // MapSRProvider_PanSouth_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "PanSouth", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_PanSouth_Property")), 
                 new DisplayNameAttribute(@"PanSouth")
                 );                    
                
                // MapSRProvider_PanEast_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "PanEast", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_PanEast_Property")), 
                 new DisplayNameAttribute(@"PanEast")
                 );                    
                
                // MapSRProvider_Back_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "Back", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_Back_Property")), 
                 new DisplayNameAttribute(@"Back")
                 );                    
                
                // MapSRProvider_FitWindow_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapSRProvider", "FitWindow", 
                 new DescriptionAttribute(SR.GetString("MapSRProvider_FitWindow_Property")), 
                 new DisplayNameAttribute(@"FitWindow")
                 );                    
                
        
                /************************************************************************/                
                /* End of MapSRProvider metadata store */
                /************************************************************************/
              
              
              
                /************************************************************************/
                /* Start of DesignServices metadata store */
                /************************************************************************/
        
                //DesignServices                                                                                     
                Attribute toolboxAttribute_DesignServices = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowssableBehavior, true, false, !string.IsNullOrEmpty(string.Empty));
        
                // set CategoryAttribute and ToolboxBrowsableAttribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.DesignServices", toolboxAttribute_DesignServices);                
        
                // DesignServices_IsInDesignModeStatic_Property
                builder.AddCustomAttributes("Infragistics.Controls.Maps.DesignServices", "IsInDesignModeStatic", 
                 new DescriptionAttribute(SR.GetString("DesignServices_IsInDesignModeStatic_Property")), 
                 new DisplayNameAttribute(@"IsInDesignModeStatic")
                 );                    
                
        
                /************************************************************************/                
                /* End of DesignServices metadata store */
                /************************************************************************/
              
                return builder.CreateTable();
            }
        }
   }
}
