/*
 * Builds the design-time attribute table that a designer host reads for the chart controls and
 * their helper types in the assembly that defines LinearAxis. The AttributeTable getter first
 * works out whether it runs inside Visual Studio and whether the design library exposes a
 * ToolboxBrowsableBehavior enum. It then resolves each type by full name and registers a
 * toolbox-visibility attribute built by ConstructToolboxBrowsableAttribute, followed by a
 * description and display name for each listed property (plus a category for the two chart
 * controls). AddCustomAttributes then adds new-item types to three axis properties before the
 * builder is turned into the table. Nothing is cached, so each read of the property repeats the
 * whole build.
 */
using System;
using System.Linq;
using System.Windows;
using System.Windows.Ink;
using System.Windows.Media;
using System.Windows.Media.Animation;
using System.Windows.Media.Imaging;
using System.ComponentModel;
using System.ComponentModel.Design;
using System.Diagnostics;
using System.Reflection;
using Microsoft.Windows.Design;
using Microsoft.Windows.Design.Model;
using Microsoft.Windows.Design.Metadata;
using Microsoft.Windows.Design.PropertyEditing;
using Microsoft.Windows.Design.Features;
using Microsoft.Windows.Design.Policy;

namespace Infragistics.Controls.Charts.XamSurfaceChart3DDesign
{
    /// <summary>
    /// Implements IProvideAttributeTable so a designer host can ask for metadata through the
    /// AttributeTable property. Instances hold no fields of their own; the only shared state is
    /// static: the three behavior numbers and the enum type found by reflection.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Underlying number handed to Enum.ToObject when a type should appear in the toolbox by
        /// default. ConstructToolboxBrowsableAttribute chooses it when hideFromToolbox is false. It
        /// is a plain byte rather than an enum member because the enum type is reached only through
        /// ToolboxBrowsableBehaviorType at run time, so its members cannot be named in this code.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = (byte)0;
        /// <summary>
        /// Number turned into the enum value for a type that is hidden but may still be added to
        /// the toolbox by hand. ConstructToolboxBrowsableAttribute chooses it only when
        /// hideFromToolbox and couldBeAddedToToolboxManually are both true.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = (byte)1;
        /// <summary>
        /// Number turned into the enum value for a type kept out of the toolbox. It is chosen when
        /// hideFromToolbox is true and manual adding is not allowed. That is the flag pair passed
        /// for every type registered in the getter except XamScatterSurface3D.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = (byte)2;

        /// <summary>
        /// Searches the public types of the assembly that defines ToolboxBrowsableAttribute for one
        /// whose simple name is ToolboxBrowsableBehavior. Because of this, the code builds against
        /// a design library that lacks the enum. When no such type exists the field stays null, and
        /// the getter then treats the enum as unsupported. FirstOrDefault keeps the first match if
        /// several exported types share the name. As a static field initializer, the search runs
        /// once, before the class's statics are first used.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        #region AttributeTable
        /// <summary>
        /// Read by the designer host to obtain the metadata. Each read starts over: it redoes the
        /// host check and the outgoing request, creates a new builder, re-registers every type, and
        /// returns a newly created table.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                // Chooses between the host-specific branches of
                // ConstructToolboxBrowsableAttribute. It is computed once here and passed
                // unchanged to every call during this build.
                bool runningUnderVisualStudio;
                // string.Equals(string) compares ordinally and with case, so only a main module
                // named exactly devenv.exe sets the flag. A module named DEVENV.EXE, or any other
                // designer process, is treated as a non-Visual-Studio host. The using statement
                // disposes the Process object as soon as the name has been read.
                using (Process currentProcess = Process.GetCurrentProcess())
                    runningUnderVisualStudio = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // True only when the static reflection search found the enum.
                // ConstructToolboxBrowsableAttribute combines this with the host flag, so the
                // enum-based attribute is built only under Visual Studio and only with a library
                // that defines the enum.
                bool supportsToolBoxBrowsableBehavior = ToolboxBrowsableBehaviorType != null;

                // Every attribute registered below, including those added by AddCustomAttributes
                // near the end, collects in this one builder. It becomes the returned table only
                // at the final step.
                AttributeTableBuilder builder = new AttributeTableBuilder();

                #region XamSurfaceChart3D
              
                // LinearAxis is named at compile time only to reach its assembly. Every later type
                // is resolved by full name against that same assembly, and LinearAxis itself is
                // registered further down like any other type.
                Type t = typeof(Infragistics.Controls.Charts.LinearAxis);
                // Shared by all the GetType lookups that follow. A type that was moved to another
                // assembly would resolve to null here.
                Assembly myAssmbly = t.Assembly;
                // Reused for each type in turn. After every ConstructToolboxBrowsableAttribute
                // call it holds the toolbox-visibility attribute for the type being registered,
                // and each new call overwrites the previous value.
                Attribute attr = null;

               // Called once per build, before any type is registered, with the control assembly
               // and a fixed label. Because the getter caches nothing, this call runs again on
               // every read of AttributeTable.
               Utility.SendWebRequest(new RequestData(myAssmbly, "Read attributes"));

               #region XamChart3D
              
              // Assembly.GetType(string) returns null rather than throwing when the name is
              // unknown, so t can be null. This matters only where t is passed on, as it is to the
              // telemetry call below.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.XamChart3D");
              // Flags mean hidden from the toolbox and not addable by hand. Under Visual Studio
              // with the enum available, this yields the behavior built from
              // _toolBoxBrowsableBehaviur_Disabled. Under Visual Studio without the enum it yields
              // ToolboxBrowsableAttribute.No. In any other host it yields whichever attribute the
              // last argument selects.
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              // Registers the attribute on the type itself. The type is keyed by its full name
              // string rather than by the resolved Type, so this line does not depend on t.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", attr);
              // XamChart3D and XamScatterSurface3D are the only two types passed to this call, and
              // each time it comes right after that type's toolbox attribute. None of the helper
              // types further down receive it.
              Utility.AddTelemetryAttributes(builder, t);

              // Each XamChart3D property receives three attributes. The description is the value
              // SR.GetString returns for the key XamChart3D_<Property>_Property, for example
              // XamChart3D_CrosshairAxes_Property here. The display name equals the property name.
              // The category comes from the XamChart3D_Properties key together with the type name.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "CrosshairAxes",
						new DescriptionAttribute(SR.GetString("XamChart3D_CrosshairAxes_Property")), 
						new DisplayNameAttribute("CrosshairAxes"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					// Properties are matched by name string only. A renamed property on the
					// control would need its string here, and in its resource key, changed as
					// well.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ToolTipTemplate",
						new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipTemplate_Property")), 
						new DisplayNameAttribute("ToolTipTemplate"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					// Pattern for RimThickness: description key XamChart3D_RimThickness_Property,
					// display name RimThickness, and the same category as every other XamChart3D
					// property.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "RimThickness",
						new DescriptionAttribute(SR.GetString("XamChart3D_RimThickness_Property")), 
						new DisplayNameAttribute("RimThickness"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "Aspect",
						new DescriptionAttribute(SR.GetString("XamChart3D_Aspect_Property")), 
						new DisplayNameAttribute("Aspect"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "CrosshairBrush",
						new DescriptionAttribute(SR.GetString("XamChart3D_CrosshairBrush_Property")), 
						new DisplayNameAttribute("CrosshairBrush"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "CrosshairThickness",
						new DescriptionAttribute(SR.GetString("XamChart3D_CrosshairThickness_Property")), 
						new DisplayNameAttribute("CrosshairThickness"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "CubeMaterial",
						new DescriptionAttribute(SR.GetString("XamChart3D_CubeMaterial_Property")), 
						new DisplayNameAttribute("CubeMaterial"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					// ItemsSource is registered with the same three attributes as the visual
					// settings; nothing here sets it apart.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ItemsSource",
						new DescriptionAttribute(SR.GetString("XamChart3D_ItemsSource_Property")), 
						new DisplayNameAttribute("ItemsSource"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "LightDirection",
						new DescriptionAttribute(SR.GetString("XamChart3D_LightDirection_Property")), 
						new DisplayNameAttribute("LightDirection"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "LightIntensity",
						new DescriptionAttribute(SR.GetString("XamChart3D_LightIntensity_Property")), 
						new DisplayNameAttribute("LightIntensity"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "Perspective",
						new DescriptionAttribute(SR.GetString("XamChart3D_Perspective_Property")), 
						new DisplayNameAttribute("Perspective"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "Rotation",
						new DescriptionAttribute(SR.GetString("XamChart3D_Rotation_Property")), 
						new DisplayNameAttribute("Rotation"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					// XAxis, YAxis and ZAxis each receive a further attribute later, from
					// AddCustomAttributes(builder) at the end of the getter. Renaming any of them
					// here means changing the matching string there too.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "XAxis",
						new DescriptionAttribute(SR.GetString("XamChart3D_XAxis_Property")), 
						new DisplayNameAttribute("XAxis"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "YAxis",
						new DescriptionAttribute(SR.GetString("XamChart3D_YAxis_Property")), 
						new DisplayNameAttribute("YAxis"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ZAxis",
						new DescriptionAttribute(SR.GetString("XamChart3D_ZAxis_Property")), 
						new DisplayNameAttribute("ZAxis"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ViewportRect",
						new DescriptionAttribute(SR.GetString("XamChart3D_ViewportRect_Property")), 
						new DisplayNameAttribute("ViewportRect"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ToolTipVisibility",
						new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipVisibility_Property")), 
						new DisplayNameAttribute("ToolTipVisibility"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					// The Actual… entries (ActualAspect and the three actual axes) get exactly the
					// same three attributes as the settable properties; nothing here marks them
					// differently.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ActualAspect",
						new DescriptionAttribute(SR.GetString("XamChart3D_ActualAspect_Property")), 
						new DisplayNameAttribute("ActualAspect"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ActualXAxis",
						new DescriptionAttribute(SR.GetString("XamChart3D_ActualXAxis_Property")), 
						new DisplayNameAttribute("ActualXAxis"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ActualYAxis",
						new DescriptionAttribute(SR.GetString("XamChart3D_ActualYAxis_Property")), 
						new DisplayNameAttribute("ActualYAxis"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ActualZAxis",
						new DescriptionAttribute(SR.GetString("XamChart3D_ActualZAxis_Property")), 
						new DisplayNameAttribute("ActualZAxis"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "Scale",
						new DescriptionAttribute(SR.GetString("XamChart3D_Scale_Property")), 
						new DisplayNameAttribute("Scale"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					// The two tooltip offsets finish the XamChart3D list. Each carries its own
					// key, XamChart3D_ToolTipHorizontalOffset_Property and
					// XamChart3D_ToolTipVerticalOffset_Property.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ToolTipHorizontalOffset",
						new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipHorizontalOffset_Property")), 
						new DisplayNameAttribute("ToolTipHorizontalOffset"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ToolTipVerticalOffset",
						new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipVerticalOffset_Property")), 
						new DisplayNameAttribute("ToolTipVerticalOffset"), 
						DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
              #endregion XamChart3D
              #region XamScatterSurface3D
              
              // Resolved from the same assembly as XamChart3D. It is the only type in the getter
              // whose toolbox attribute is built with hideFromToolbox set to false.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.XamScatterSurface3D");
              // With hideFromToolbox false, Visual Studio with the enum gets the behavior from
              // _toolBoxBrowsableBehaviur_AddedByDefault, and Visual Studio without the enum gets
              // ToolboxBrowsableAttribute.Yes. Any other host gets Yes only when the string for
              // XamSurfaceChartAssetLibrary is neither null nor empty, and No otherwise.
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamSurfaceChartAssetLibrary")));
              // A ToolboxCategoryAttribute built from the same resource key is registered
              // alongside the toolbox attribute. As a result, the toolbox category and the
              // non-Visual-Studio visibility test both depend on that one string.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", attr, new ToolboxCategoryAttribute(SR.GetString("XamSurfaceChartAssetLibrary")));

              // Second and last telemetry registration, made for the scatter surface right after
              // its type-level attributes.
              Utility.AddTelemetryAttributes(builder, t);

              // Same three-attribute pattern as XamChart3D, but with keys prefixed
              // XamScatterSurface3D_ and the category key XamScatterSurface3D_Properties. For
              // example, PointMarkerTemplate takes its description from
              // XamScatterSurface3D_PointMarkerTemplate_Property.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerTemplate", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_PointMarkerTemplate_Property")), new DisplayNameAttribute("PointMarkerTemplate"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerMesh", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_PointMarkerMesh_Property")), new DisplayNameAttribute("PointMarkerMesh"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_PointMarkerMaterial_Property")), new DisplayNameAttribute("PointMarkerMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "FloorMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_FloorMaterial_Property")), new DisplayNameAttribute("FloorMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "SeriesColorInterpolation", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SeriesColorInterpolation_Property")), new DisplayNameAttribute("SeriesColorInterpolation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "SeriesColors", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SeriesColors_Property")), new DisplayNameAttribute("SeriesColors"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "Shininess", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Shininess_Property")), new DisplayNameAttribute("Shininess"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					// The three member-path properties are registered one by one, each under its
					// own key: XMemberPath here, then YMemberPath and ZMemberPath.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "XMemberPath", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_XMemberPath_Property")), new DisplayNameAttribute("XMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "YMemberPath", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_YMemberPath_Property")), new DisplayNameAttribute("YMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ZMemberPath", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ZMemberPath_Property")), new DisplayNameAttribute("ZMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ShowPointMarkers", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ShowPointMarkers_Property")), new DisplayNameAttribute("ShowPointMarkers"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ActualSeriesMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ActualSeriesMaterial_Property")), new DisplayNameAttribute("ActualSeriesMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "SamplingThreshold", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SamplingThreshold_Property")), new DisplayNameAttribute("SamplingThreshold"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "SeriesMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SeriesMaterial_Property")), new DisplayNameAttribute("SeriesMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ShowFloorProjection", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ShowFloorProjection_Property")), new DisplayNameAttribute("ShowFloorProjection"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "WireframeMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_WireframeMaterial_Property")), new DisplayNameAttribute("WireframeMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "WireframeThickness", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_WireframeThickness_Property")), new DisplayNameAttribute("WireframeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "NormalizeTriangulation", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_NormalizeTriangulation_Property")), new DisplayNameAttribute("NormalizeTriangulation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					// From here the list repeats property names already registered for XamChart3D.
					// They are registered again because every entry is keyed by this type's own
					// name and resource prefix, so sharing a name with XamChart3D does not carry
					// its metadata over.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "CrosshairAxes", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CrosshairAxes_Property")), new DisplayNameAttribute("CrosshairAxes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipTemplate", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipTemplate_Property")), new DisplayNameAttribute("ToolTipTemplate"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "RimThickness", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_RimThickness_Property")), new DisplayNameAttribute("RimThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "Aspect", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Aspect_Property")), new DisplayNameAttribute("Aspect"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "CrosshairBrush", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CrosshairBrush_Property")), new DisplayNameAttribute("CrosshairBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "CrosshairThickness", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CrosshairThickness_Property")), new DisplayNameAttribute("CrosshairThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "CubeMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CubeMaterial_Property")), new DisplayNameAttribute("CubeMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ItemsSource", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ItemsSource_Property")), new DisplayNameAttribute("ItemsSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "LightDirection", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_LightDirection_Property")), new DisplayNameAttribute("LightDirection"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "LightIntensity", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_LightIntensity_Property")), new DisplayNameAttribute("LightIntensity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "Perspective", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Perspective_Property")), new DisplayNameAttribute("Perspective"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "Rotation", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Rotation_Property")), new DisplayNameAttribute("Rotation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					// As with XamChart3D, the axis properties are listed here, but
					// AddCustomAttributes at the end adds new-item types only to XamChart3D's
					// XAxis, YAxis and ZAxis, not to these.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "XAxis", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_XAxis_Property")), new DisplayNameAttribute("XAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "YAxis", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_YAxis_Property")), new DisplayNameAttribute("YAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ZAxis", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ZAxis_Property")), new DisplayNameAttribute("ZAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "Scale", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Scale_Property")), new DisplayNameAttribute("Scale"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipHorizontalOffset", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipHorizontalOffset_Property")), new DisplayNameAttribute("ToolTipHorizontalOffset"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipVerticalOffset", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipVerticalOffset_Property")), new DisplayNameAttribute("ToolTipVerticalOffset"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
					// ToolTipVisibility comes last here but earlier in the XamChart3D list. Each
					// call targets a distinct type-and-property pair, so the order of these calls
					// does not change the resulting table.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipVisibility", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipVisibility_Property")), new DisplayNameAttribute("ToolTipVisibility"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
              #endregion XamScatterSurface3D
              #region ColorCollection
              
              // From this type on, registrations include no category and no telemetry call. Each
              // type gets the toolbox attribute and, where properties are listed, only a
              // description and a display name per property.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.ColorCollection");
              // Same flag pair as XamChart3D, so the type-level attribute follows the same three
              // outcomes described there.
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.ColorCollection", attr);
              #endregion ColorCollection
              #region Chart3DMouseButtonEventArgs
              
              // Mouse-button event arguments are registered exactly like control types: a
              // type-level toolbox attribute plus descriptive attributes on their members.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", attr);
              // Only two attributes per member: the description from key
              // Chart3DMouseButtonEventArgs_X_Property and the display name X. Unlike the chart
              // controls, no CreateCategory call is made.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "X",
						new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_X_Property")), 
						new DisplayNameAttribute("X"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "Y",
						new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_Y_Property")), 
						new DisplayNameAttribute("Y"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "Value",
						new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_Value_Property")), 
						new DisplayNameAttribute("Value"));
					// Item closes this type's list. The same four member names follow on
					// Chart3DMouseEventArgs, under keys with that type's prefix.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "Item",
						new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_Item_Property")), 
						new DisplayNameAttribute("Item"));
              #endregion Chart3DMouseButtonEventArgs
              #region Chart3DMouseEventArgs
              
              // Its four members mirror the button-event type, with the Chart3DMouseEventArgs_
              // prefix on each key.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.Chart3DMouseEventArgs");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseEventArgs", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseEventArgs", "X",
						new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_X_Property")), 
						new DisplayNameAttribute("X"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseEventArgs", "Y",
						new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_Y_Property")), 
						new DisplayNameAttribute("Y"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseEventArgs", "Value",
						new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_Value_Property")), 
						new DisplayNameAttribute("Value"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.Chart3DMouseEventArgs", "Item",
						new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_Item_Property")), 
						new DisplayNameAttribute("Item"));
              #endregion Chart3DMouseEventArgs
              #region SurfaceChartVisualData
              
              // Types under the VisualData namespace are resolved with the namespace-qualified
              // name. If the namespace segment is wrong, GetType returns null for t, while the
              // string-keyed registrations still use the name as written.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", attr);
              // Shininess, Perspective, Scale, lighting, Aspect, Rotation, the three materials,
              // Series and Markers are each registered with a description key of the form
              // SurfaceChartVisualData_<Property>_Property and no category.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Shininess",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Shininess_Property")), 
						new DisplayNameAttribute("Shininess"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Perspective",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Perspective_Property")), 
						new DisplayNameAttribute("Perspective"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Scale",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Scale_Property")), 
						new DisplayNameAttribute("Scale"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "LightIntensity",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_LightIntensity_Property")), 
						new DisplayNameAttribute("LightIntensity"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "LightDirection",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_LightDirection_Property")), 
						new DisplayNameAttribute("LightDirection"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Aspect",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Aspect_Property")), 
						new DisplayNameAttribute("Aspect"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Rotation",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Rotation_Property")), 
						new DisplayNameAttribute("Rotation"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "FloorMaterial",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_FloorMaterial_Property")), 
						new DisplayNameAttribute("FloorMaterial"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "WireframeMaterial",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_WireframeMaterial_Property")), 
						new DisplayNameAttribute("WireframeMaterial"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "CubeMaterial",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_CubeMaterial_Property")), 
						new DisplayNameAttribute("CubeMaterial"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Series",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Series_Property")), 
						new DisplayNameAttribute("Series"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Markers",
						new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Markers_Property")), 
						new DisplayNameAttribute("Markers"));
              #endregion SurfaceChartVisualData
              #region SurfacePrimitiveVisualData
              
              // Registers Type and Name, each with the description key
              // SurfacePrimitiveVisualData_<Property>_Property.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData", "Type",
						new DescriptionAttribute(SR.GetString("SurfacePrimitiveVisualData_Type_Property")), 
						new DisplayNameAttribute("Type"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData", "Name",
						new DescriptionAttribute(SR.GetString("SurfacePrimitiveVisualData_Name_Property")), 
						new DisplayNameAttribute("Name"));
              #endregion SurfacePrimitiveVisualData
              #region GeometryVisualData
              
              // Receives only the type-level toolbox attribute; no members are listed for it.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.GeometryVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.GeometryVisualData", attr);
              #endregion GeometryVisualData
              #region MeshGeometryVisualData
              
              // Mesh data: five members (TextureCoordinates, TriangleIndices, Normals, Positions,
              // Bounds), each with a description and display name only.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "TextureCoordinates",
						new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_TextureCoordinates_Property")), 
						new DisplayNameAttribute("TextureCoordinates"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "TriangleIndices",
						new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_TriangleIndices_Property")), 
						new DisplayNameAttribute("TriangleIndices"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "Normals",
						new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_Normals_Property")), 
						new DisplayNameAttribute("Normals"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "Positions",
						new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_Positions_Property")), 
						new DisplayNameAttribute("Positions"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "Bounds",
						new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_Bounds_Property")), 
						new DisplayNameAttribute("Bounds"));
              #endregion MeshGeometryVisualData
              #region SeriesVisualData
              
              // Series visual data lists Mesh, Material and BackMaterial.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.SeriesVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SeriesVisualData", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SeriesVisualData", "Mesh",
						new DescriptionAttribute(SR.GetString("SeriesVisualData_Mesh_Property")), 
						new DisplayNameAttribute("Mesh"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SeriesVisualData", "Material",
						new DescriptionAttribute(SR.GetString("SeriesVisualData_Material_Property")), 
						new DisplayNameAttribute("Material"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.SeriesVisualData", "BackMaterial",
						new DescriptionAttribute(SR.GetString("SeriesVisualData_BackMaterial_Property")), 
						new DisplayNameAttribute("BackMaterial"));
              #endregion SeriesVisualData
              #region MarkerVisualData
              
              // Marker visual data lists Material and Geometry. Material is registered again here
              // under this type's own key, MarkerVisualData_Material_Property.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.MarkerVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MarkerVisualData", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MarkerVisualData", "Material",
						new DescriptionAttribute(SR.GetString("MarkerVisualData_Material_Property")), 
						new DisplayNameAttribute("Material"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MarkerVisualData", "Geometry",
						new DescriptionAttribute(SR.GetString("MarkerVisualData_Geometry_Property")), 
						new DisplayNameAttribute("Geometry"));
              #endregion MarkerVisualData
              #region MaterialVisualData
              
              // Like GeometryVisualData, this type gets the toolbox attribute alone.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.MaterialVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.MaterialVisualData", attr);
              #endregion MaterialVisualData
              #region RotationVisualData
              
              // The rotation base is registered with its toolbox attribute only. The two types
              // that follow add their own members.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.RotationVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.RotationVisualData", attr);
              #endregion RotationVisualData
              #region EulerRotationVisualData
              
              // Angle and Axis are registered under keys with the EulerRotationVisualData_ prefix.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.EulerRotationVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.EulerRotationVisualData", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.EulerRotationVisualData", "Angle",
						new DescriptionAttribute(SR.GetString("EulerRotationVisualData_Angle_Property")), 
						new DisplayNameAttribute("Angle"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.EulerRotationVisualData", "Axis",
						new DescriptionAttribute(SR.GetString("EulerRotationVisualData_Axis_Property")), 
						new DisplayNameAttribute("Axis"));
              #endregion EulerRotationVisualData
              #region QuaternionRotationVisualData
              
              // A single member, Quaternion, under key
              // QuaternionRotationVisualData_Quaternion_Property.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.QuaternionRotationVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.QuaternionRotationVisualData", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.QuaternionRotationVisualData", "Quaternion",
						new DescriptionAttribute(SR.GetString("QuaternionRotationVisualData_Quaternion_Property")), 
						new DisplayNameAttribute("Quaternion"));
              #endregion QuaternionRotationVisualData
              #region ScaleVisualData
              
              // ScaleVisualData and VisualDataConverter below receive only the type-level toolbox
              // attribute.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.ScaleVisualData");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.ScaleVisualData", attr);
              #endregion ScaleVisualData
              #region VisualDataConverter
              
              t = myAssmbly.GetType("Infragistics.Controls.Charts.VisualData.VisualDataConverter");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.VisualDataConverter", attr);
              #endregion VisualDataConverter
              #region SurfaceChartToolTipDataContext
              
              // The tooltip data context registers one member, Location.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.SurfaceChartToolTipDataContext");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartToolTipDataContext", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartToolTipDataContext", "Location",
						new DescriptionAttribute(SR.GetString("SurfaceChartToolTipDataContext_Location_Property")), 
						new DisplayNameAttribute("Location"));
              #endregion SurfaceChartToolTipDataContext
              #region PickResult
              
              // PickResult registers Hit and HitPoint.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.PickResult");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.PickResult", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.PickResult", "Hit",
						new DescriptionAttribute(SR.GetString("PickResult_Hit_Property")), 
						new DisplayNameAttribute("Hit"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.PickResult", "HitPoint",
						new DescriptionAttribute(SR.GetString("PickResult_HitPoint_Property")), 
						new DisplayNameAttribute("HitPoint"));
              #endregion PickResult
              #region SurfaceChart3DMouseHit
              
              // Mouse-hit data registers HitScaled, HitUnscaled and Item, each under its own
              // SurfaceChart3DMouseHit_ key.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.SurfaceChart3DMouseHit");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChart3DMouseHit", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChart3DMouseHit", "HitScaled",
						new DescriptionAttribute(SR.GetString("SurfaceChart3DMouseHit_HitScaled_Property")), 
						new DisplayNameAttribute("HitScaled"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChart3DMouseHit", "HitUnscaled",
						new DescriptionAttribute(SR.GetString("SurfaceChart3DMouseHit_HitUnscaled_Property")), 
						new DisplayNameAttribute("HitUnscaled"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChart3DMouseHit", "Item",
						new DescriptionAttribute(SR.GetString("SurfaceChart3DMouseHit_Item_Property")), 
						new DisplayNameAttribute("Item"));
              #endregion SurfaceChart3DMouseHit
              #region LinearAxis
              
              // Second lookup of LinearAxis. The first served only to find the assembly; this one
              // registers its metadata like any other type.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.LinearAxis");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LinearAxis", attr);
              // The range and tick members (MinimumValue, MaximumValue, Interval and the two
              // tickmark bounds) get descriptions keyed LinearAxis_<Property>_Property.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LinearAxis", "MinimumValue",
						new DescriptionAttribute(SR.GetString("LinearAxis_MinimumValue_Property")), 
						new DisplayNameAttribute("MinimumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LinearAxis", "MaximumValue",
						new DescriptionAttribute(SR.GetString("LinearAxis_MaximumValue_Property")), 
						new DisplayNameAttribute("MaximumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LinearAxis", "Interval",
						new DescriptionAttribute(SR.GetString("LinearAxis_Interval_Property")), 
						new DisplayNameAttribute("Interval"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LinearAxis", "TickmarkMinimumValue",
						new DescriptionAttribute(SR.GetString("LinearAxis_TickmarkMinimumValue_Property")), 
						new DisplayNameAttribute("TickmarkMinimumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LinearAxis", "TickmarkMaximumValue",
						new DescriptionAttribute(SR.GetString("LinearAxis_TickmarkMaximumValue_Property")), 
						new DisplayNameAttribute("TickmarkMaximumValue"));
              #endregion LinearAxis
              #region SurfaceChartAxis
              
              // SurfaceChartAxis is also the type named in CreateNewItemTypes for XamChart3D's
              // three axis properties. Renaming it means changing that string too.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.SurfaceChartAxis");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", attr);
              // The longest helper list: title, label, stroke, grid and crossing settings. Each
              // entry has only a description and a display name, with keys prefixed
              // SurfaceChartAxis_.
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "Title",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_Title_Property")), 
						new DisplayNameAttribute("Title"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFormat",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFormat_Property")), 
						new DisplayNameAttribute("LabelFormat"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "ActualMinimumValue",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_ActualMinimumValue_Property")), 
						new DisplayNameAttribute("ActualMinimumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "ActualMaximumValue",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_ActualMaximumValue_Property")), 
						new DisplayNameAttribute("ActualMaximumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "IsInverted",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_IsInverted_Property")), 
						new DisplayNameAttribute("IsInverted"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelOffset",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelOffset_Property")), 
						new DisplayNameAttribute("LabelOffset"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleOffset",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleOffset_Property")), 
						new DisplayNameAttribute("TitleOffset"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "Stroke",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_Stroke_Property")), 
						new DisplayNameAttribute("Stroke"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "StrokeThickness",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_StrokeThickness_Property")), 
						new DisplayNameAttribute("StrokeThickness"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "GridStroke",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_GridStroke_Property")), 
						new DisplayNameAttribute("GridStroke"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "GridStrokeThickness",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_GridStrokeThickness_Property")), 
						new DisplayNameAttribute("GridStrokeThickness"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleFontSize",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleFontSize_Property")), 
						new DisplayNameAttribute("TitleFontSize"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleFontFamily",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleFontFamily_Property")), 
						new DisplayNameAttribute("TitleFontFamily"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleFontWeight",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleFontWeight_Property")), 
						new DisplayNameAttribute("TitleFontWeight"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleForeground",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleForeground_Property")), 
						new DisplayNameAttribute("TitleForeground"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleOpacity",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleOpacity_Property")), 
						new DisplayNameAttribute("TitleOpacity"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleVisibility",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleVisibility_Property")), 
						new DisplayNameAttribute("TitleVisibility"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleBackground",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleBackground_Property")), 
						new DisplayNameAttribute("TitleBackground"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFontSize",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFontSize_Property")), 
						new DisplayNameAttribute("LabelFontSize"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFontFamily",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFontFamily_Property")), 
						new DisplayNameAttribute("LabelFontFamily"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFontWeight",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFontWeight_Property")), 
						new DisplayNameAttribute("LabelFontWeight"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelForeground",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelForeground_Property")), 
						new DisplayNameAttribute("LabelForeground"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelOpacity",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelOpacity_Property")), 
						new DisplayNameAttribute("LabelOpacity"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelVisibility",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelVisibility_Property")), 
						new DisplayNameAttribute("LabelVisibility"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelBackground",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelBackground_Property")), 
						new DisplayNameAttribute("LabelBackground"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "LabelTemplate",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelTemplate_Property")), 
						new DisplayNameAttribute("LabelTemplate"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "TitleTemplate",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleTemplate_Property")), 
						new DisplayNameAttribute("TitleTemplate"));
					// CrossingValue is the final SurfaceChartAxis entry.
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.SurfaceChartAxis", "CrossingValue",
						new DescriptionAttribute(SR.GetString("SurfaceChartAxis_CrossingValue_Property")), 
						new DisplayNameAttribute("CrossingValue"));
              #endregion SurfaceChartAxis
              #region LogarithmicAxis
              
              // LogarithmicAxis registers its own MinimumValue and MaximumValue under
              // LogarithmicAxis_ keys, separate from LinearAxis's entries of the same names, plus
              // LogarithmBase.
              t = myAssmbly.GetType("Infragistics.Controls.Charts.LogarithmicAxis");
              attr = ConstructToolboxBrowsableAttribute(runningUnderVisualStudio, supportsToolBoxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LogarithmicAxis", attr);
              DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LogarithmicAxis", "MinimumValue",
						new DescriptionAttribute(SR.GetString("LogarithmicAxis_MinimumValue_Property")), 
						new DisplayNameAttribute("MinimumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LogarithmicAxis", "MaximumValue",
						new DescriptionAttribute(SR.GetString("LogarithmicAxis_MaximumValue_Property")), 
						new DisplayNameAttribute("MaximumValue"));
					DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.LogarithmicAxis", "LogarithmBase",
						new DescriptionAttribute(SR.GetString("LogarithmicAxis_LogarithmBase_Property")), 
						new DisplayNameAttribute("LogarithmBase"));
              #endregion LogarithmicAxis
              // Runs after every type-level and descriptive registration. It adds NewItemTypes
              // attributes to XamChart3D's XAxis, YAxis and ZAxis through the same builder, so
              // those three properties end up carrying four attributes each.
              AddCustomAttributes(builder);
                #endregion XamSurfaceChart3D
              
                // Converts everything collected into the table returned to the host. Since the
                // builder is created on each read, a table returned by an earlier read is not
                // touched by later builds.
                return builder.CreateTable();
            }
        }

        
        
        /// <summary>
        /// Registers a NewItemTypesAttribute on each of XamChart3D's three axis properties. It must
        /// be called with the builder that the getter later turns into the table; otherwise these
        /// attributes would be lost.
        /// </summary>
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
            // NewItemTypes
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "XAxis",
                    CreateNewItemTypes("Infragistics.Controls.Charts.SurfaceChartAxis"));

            // Same as XAxis: one attribute naming SurfaceChartAxis, built by a separate
            // CreateNewItemTypes call.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "YAxis",
                    CreateNewItemTypes("Infragistics.Controls.Charts.SurfaceChartAxis"));

            // Third and last axis property. Each call creates its own attribute instance.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamChart3D", "ZAxis",
                    CreateNewItemTypes("Infragistics.Controls.Charts.SurfaceChartAxis"));
        }

        /// <summary>
        /// Maps full type names to Type objects by position, so controlTypes[i] becomes types[i].
        /// Here it is always called with a single name, giving a one-element array. Names are
        /// resolved against DesignMetadataHelper.MainAssembly rather than the assembly the getter
        /// took from LinearAxis.
        /// </summary>
        private static NewItemTypesAttribute CreateNewItemTypes(params string[] controlTypes)
        {
            // The array length follows the argument count; an empty params list yields an empty
            // array.
            Type[] types = new Type[controlTypes.Length];

            // Get the types from the control assembly 
            for (int i = 0; i < types.Length; i++)
            {
                // A name the assembly does not define leaves a null entry in that slot instead of
                // throwing, because this Assembly.GetType overload returns null on a miss.
                types[i] = DesignMetadataHelper.MainAssembly.GetType(controlTypes[i]);
            }

            // Wraps the resolved array, including any null entries, in the attribute returned to
            // the caller.
            return new NewItemTypesAttribute(types);
        }

        /// <summary>
        /// Chooses a toolbox-visibility attribute from the host and three flags. Under Visual
        /// Studio with the enum, the flags select one of the three behavior numbers. Under Visual
        /// Studio without the enum, hideFromToolbox alone selects No or Yes. In any other host,
        /// only shouldAddIfNotVS counts, and the first two flags are ignored.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            // Every branch below assigns attr. It is returned as the base Attribute type so that
            // callers can pass it to the attribute-registration helper like any other attribute.
            Attribute attr = null;
            // Held as object because its real type is known only through
            // ToolboxBrowsableBehaviorType, so it cannot be declared as the enum.
            object behavior = null;

            // The enum-based path needs both conditions. A non-Visual-Studio host that does have
            // the enum still goes to the final branch.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // Both flags true means hidden but addable by hand. This check must come before
                // the hideFromToolbox-only test, which would otherwise catch this case first.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Enum.ToObject boxes the byte as a value of the run-time enum type. It does
                    // not check that the number is defined by the enum.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    // Hidden and not addable by hand: the path taken for every hidden type in the
                    // getter.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // hideFromToolbox false. couldBeAddedToToolboxManually has no effect on this
                    // path.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                // Activator.CreateInstance finds the ToolboxBrowsableAttribute constructor that
                // accepts the boxed enum, because that constructor cannot be called directly when
                // the enum is reached only by reflection. If no public constructor matches, it
                // throws MissingMethodException.
                if (behavior != null)
                    attr = (ToolboxBrowsableAttribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), new object[] { behavior });
            }
            else if (isVS)
            {
                // Without the enum, Visual Studio gets one of the two static instances, and only
                // hideFromToolbox decides which. For example, true gives
                // ToolboxBrowsableAttribute.No for all the helper types.
                attr = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Non-Visual-Studio hosts depend only on shouldAddIfNotVS. Passing true gives
                // ToolboxBrowsableAttribute.Yes; false gives No.
                attr = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }

            // The caller stores the result in its attr local and registers it on the type right
            // away.
            return attr;
        }
        #endregion // AttributeTable
    }
}
