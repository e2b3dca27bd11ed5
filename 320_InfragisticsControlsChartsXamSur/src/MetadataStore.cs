/*
 * Builds the design-time attribute table that a Visual Studio designer reads for the surface chart
 * controls and their helper types. The AttributeTable getter first checks two things: whether the
 * current process's main module is named devenv.exe, and whether the toolbox behavior enum can be
 * found by reflection. It then goes type by type. Each type gets a toolbox visibility attribute
 * from ConstructToolboxBrowsableAttribute, and its listed properties get a description and a
 * display name, plus a category on the two chart controls. It ends by calling AddCustomAttributes,
 * which gives three axis properties their new-item types, and returns the finished table. The only
 * shared state is four static fields: three byte values and the reflected enum type, all set once
 * when the class is initialized.
 */
using System;
using System.Linq;
using System.Text;
using System.ComponentModel;
using System.Reflection;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.Diagnostics;
using System.Windows;

namespace Infragistics.Controls.Charts.XamSurfaceChart3DDesign
{
    /// <summary>
    /// Implements IProvideAttributeTable, which the design-time host reads through the
    /// AttributeTable property. The class holds no instance fields, so every read of that property
    /// rebuilds the whole table from scratch rather than returning a stored one.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
		/// <summary>
		/// Compared with the main module name of the running process in the AttributeTable getter.
		/// The comparison there uses string.Equals, which is ordinal and case-sensitive, so only
		/// this exact spelling of the bare file name counts as running inside the IDE.
		/// </summary>
		private const string EXPECTED_PROCESS = "devenv.exe";
		/// <summary>
		/// Simple type name looked for among the exported types of the assembly that defines
		/// ToolboxBrowsableAttribute. The lookup matches on Type.Name alone, so a type with this
		/// name is accepted whatever namespace it sits in.
		/// </summary>
		private const string TOOLBOX_BROWSABLE_BEHAVIOR = "ToolboxBrowsableBehavior";

		/// <summary>
		/// Adds a NewItemTypesAttribute to the XAxis, YAxis and ZAxis properties of XamChart3D,
		/// each listing SurfaceChartAxis by full name. It is called last in the AttributeTable
		/// getter on the same builder. These three properties therefore get their description,
		/// display name and category from the getter and their new-item type from here, both in the
		/// one table.
		/// </summary>
		private void AddCustomAttributes(AttributeTableBuilder builder)
		{
			// Types and members are given as full-name strings, so a renamed control, property or
			// axis class is not caught by the compiler; the entry simply names something that no
			// longer exists.
			builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "XAxis", CreateNewItemTypes("Infragistics.Controls.Charts.SurfaceChartAxis"));
			// The Y and Z lines mirror the X line and name the same axis type, so changing the
			// offered axis class means editing all three strings.
			builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "YAxis", CreateNewItemTypes("Infragistics.Controls.Charts.SurfaceChartAxis"));
			builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ZAxis", CreateNewItemTypes("Infragistics.Controls.Charts.SurfaceChartAxis"));
		}

		/// <summary>
		/// Wraps the given full type names in one NewItemTypesAttribute. The params array lets a
		/// caller list several types for one property, though each call in this class passes a
		/// single name.
		/// </summary>
		private static NewItemTypesAttribute CreateNewItemTypes(params string[] controlTypes)
		{
			// A new attribute instance is created on every call, so the XAxis, YAxis and ZAxis
			// entries each hold their own object rather than sharing one.
			return new NewItemTypesAttribute(controlTypes);
		}

		/// <summary>
		/// Chooses the toolbox visibility attribute for one type from five flags, trying three
		/// cases in order: inside the IDE with the behavior enum available, inside the IDE without
		/// it, and any other host. Worked example for XamChart3D inside the IDE with the enum
		/// found: hideFromToolbox is true and couldBeAddedToToolboxManually is false. The first
		/// test fails and the second passes, so the attribute is built from the byte 2 held in
		/// _toolBoxBrowsableBehaviur_Disabled.
		/// </summary>
		private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
		{
			// Every branch below assigns this, either from a shared static Yes or No instance or
			// from a reflective constructor call that returns an object or throws.
			Attribute attribute = null;
			// The enum-based attribute is only built when both conditions hold. Outside the IDE,
			// or inside it when ToolboxBrowsableBehaviorType is null, the method falls back to the
			// plain Yes and No attributes.
			if (supportsToolboxBrowsableBehavior && isVS)
			{
				// Holds the boxed enum value chosen below and is only used inside this branch.
				object behavior = null;
				// couldBeAddedToToolboxManually is read only here, and it only matters when
				// hideFromToolbox is also true. Every call in the getter passes false for it, so
				// the calls shown never choose the value held in
				// _toolBoxBrowsableBehavior_CanBeAdded.
				if (hideFromToolbox && couldBeAddedToToolboxManually)
					behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
				else if (hideFromToolbox)
					behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
				else
					behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);

				if (behavior != null)
					attribute = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), behavior);
			}
			else if (isVS)
			{
				// Inside the IDE without the enum, hideFromToolbox maps straight to the shared No
				// or Yes instance. For XamChart3D, whose hideFromToolbox is true, this yields
				// ToolboxBrowsableAttribute.No.
				attribute = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
			}
			else
			{
				// Outside the IDE, hideFromToolbox is ignored and only shouldAddIfNotVS counts.
				// Each call that passes !string.IsNullOrEmpty("") passes false, so those types get
				// No in any other host. XamScatterSurface3D gets Yes only when its asset library
				// resource text is non-empty.
				attribute = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
			}
			return attribute;
		}

		/// <summary>
		/// Raw number given to Enum.ToObject for a type that should be shown in the toolbox. These
		/// three bytes stand in for enum members because the enum type is only reached through the
		/// reflected ToolboxBrowsableBehaviorType.
		/// </summary>
		private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
		/// <summary>
		/// Chosen only for a type that is hidden but may be added by hand; no call in the getter
		/// passes that combination of flags.
		/// </summary>
		private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
		/// <summary>
		/// Chosen for a type that is hidden and may not be added by hand, which is the combination
		/// each hidden type in the getter passes when the enum is available inside the IDE.
		/// </summary>
		private static byte _toolBoxBrowsableBehaviur_Disabled = 2;
		
		/// <summary>
		/// Resolved once, when the class is initialized, by scanning the public types of
		/// ToolboxBrowsableAttribute's assembly. FirstOrDefault leaves it null when no type has
		/// that name. The getter turns that null into supportsToolboxBrowsableBehavior being false,
		/// which skips the enum branch for every type.
		/// </summary>
		internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault((Type type) => type.Name == TOOLBOX_BROWSABLE_BEHAVIOR);

        /// <summary>
        /// Property the designer reads to get the metadata. Each read does four things in order: it
        /// checks the host process, creates a fresh builder, registers attributes type by type with
        /// the axis new-item types last, and calls CreateTable to produce the result.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                bool isVisualStudio;
                // The Process object is disposed right after its module name is read. MainModule
                // is queried on every read of this property, so the IDE check is never cached
                // between reads.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isVisualStudio = currentProcess.MainModule.ModuleName.Equals(EXPECTED_PROCESS);
                // False here means the reflection lookup found no enum type. Every
                // ConstructToolboxBrowsableAttribute call below then falls back to
                // ToolboxBrowsableAttribute.Yes or No, even inside the IDE.
                bool supportsToolboxBrowsableBehavior = ToolboxBrowsableBehaviorType != null;
                // Single builder shared by every registration below and by AddCustomAttributes.
                // All attributes have to be added to it before CreateTable is called at the end.
                AttributeTableBuilder builder = new AttributeTableBuilder();

                //CLR Objects:

                //////////////// XamChart3D ////////////////
                Attribute vsAttribute = null;
                // XamChart3D is hidden from the toolbox. Inside the IDE it gets the enum value 2
                // or ToolboxBrowsableAttribute.No, and elsewhere the always-false last argument
                // makes it No as well.
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // The type-level registration carries only the toolbox attribute; property-level
                // attributes follow in separate calls, each keyed by the property name.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", vsAttribute);
                // Each XamChart3D property gets three attributes. The description is looked up
                // under the key XamChart3D_<Property>_Property, and the display name equals the
                // property name. DesignMetadataHelper.CreateCategory builds the category from the
                // XamChart3D_Properties text and the owning type's full name.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "CrosshairAxes", new DescriptionAttribute(SR.GetString("XamChart3D_CrosshairAxes_Property")), new DisplayNameAttribute("CrosshairAxes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ToolTipTemplate", new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipTemplate_Property")), new DisplayNameAttribute("ToolTipTemplate"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));

                // Property names appear here as plain strings in three places: the member key, the
                // display name and the resource key. Renaming a property on the control means
                // updating all three together, and the compiler checks none of them.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "RimThickness", new DescriptionAttribute(SR.GetString("XamChart3D_RimThickness_Property")), new DisplayNameAttribute("RimThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "Aspect", new DescriptionAttribute(SR.GetString("XamChart3D_Aspect_Property")), new DisplayNameAttribute("Aspect"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "CrosshairBrush", new DescriptionAttribute(SR.GetString("XamChart3D_CrosshairBrush_Property")), new DisplayNameAttribute("CrosshairBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "CrosshairThickness", new DescriptionAttribute(SR.GetString("XamChart3D_CrosshairThickness_Property")), new DisplayNameAttribute("CrosshairThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "CubeMaterial", new DescriptionAttribute(SR.GetString("XamChart3D_CubeMaterial_Property")), new DisplayNameAttribute("CubeMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                // ItemsSource passes the same category text and type name to CreateCategory as
                // every other property in this block, so it receives the same category as the rest
                // of XamChart3D.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ItemsSource", new DescriptionAttribute(SR.GetString("XamChart3D_ItemsSource_Property")), new DisplayNameAttribute("ItemsSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "LightDirection", new DescriptionAttribute(SR.GetString("XamChart3D_LightDirection_Property")), new DisplayNameAttribute("LightDirection"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "LightIntensity", new DescriptionAttribute(SR.GetString("XamChart3D_LightIntensity_Property")), new DisplayNameAttribute("LightIntensity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "Perspective", new DescriptionAttribute(SR.GetString("XamChart3D_Perspective_Property")), new DisplayNameAttribute("Perspective"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "Rotation", new DescriptionAttribute(SR.GetString("XamChart3D_Rotation_Property")), new DisplayNameAttribute("Rotation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                // XAxis, YAxis and ZAxis get their description, display name and category here and
                // a NewItemTypesAttribute later from AddCustomAttributes(builder). The metadata
                // for these three properties is therefore split across two places in this class.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "XAxis", new DescriptionAttribute(SR.GetString("XamChart3D_XAxis_Property")), new DisplayNameAttribute("XAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "YAxis", new DescriptionAttribute(SR.GetString("XamChart3D_YAxis_Property")), new DisplayNameAttribute("YAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ZAxis", new DescriptionAttribute(SR.GetString("XamChart3D_ZAxis_Property")), new DisplayNameAttribute("ZAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                // ViewportRect is registered for XamChart3D but gets no entry in the
                // XamScatterSurface3D block below.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ViewportRect", new DescriptionAttribute(SR.GetString("XamChart3D_ViewportRect_Property")), new DisplayNameAttribute("ViewportRect"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ToolTipVisibility", new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipVisibility_Property")), new DisplayNameAttribute("ToolTipVisibility"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                // Properties named with an Actual prefix are registered exactly like the others,
                // with the same three attributes; the table records nothing about whether a
                // property can be set.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ActualAspect", new DescriptionAttribute(SR.GetString("XamChart3D_ActualAspect_Property")), new DisplayNameAttribute("ActualAspect"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                // ActualXAxis, ActualYAxis and ActualZAxis are not among the properties that
                // AddCustomAttributes gives new-item types; only XAxis, YAxis and ZAxis receive
                // them.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ActualXAxis", new DescriptionAttribute(SR.GetString("XamChart3D_ActualXAxis_Property")), new DisplayNameAttribute("ActualXAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ActualYAxis", new DescriptionAttribute(SR.GetString("XamChart3D_ActualYAxis_Property")), new DisplayNameAttribute("ActualYAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ActualZAxis", new DescriptionAttribute(SR.GetString("XamChart3D_ActualZAxis_Property")), new DisplayNameAttribute("ActualZAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "Scale", new DescriptionAttribute(SR.GetString("XamChart3D_Scale_Property")), new DisplayNameAttribute("Scale"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ToolTipHorizontalOffset", new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipHorizontalOffset_Property")), new DisplayNameAttribute("ToolTipHorizontalOffset"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamChart3D", "ToolTipVerticalOffset", new DescriptionAttribute(SR.GetString("XamChart3D_ToolTipVerticalOffset_Property")), new DisplayNameAttribute("ToolTipVerticalOffset"), DesignMetadataHelper.CreateCategory(SR.GetString("XamChart3D_Properties"), "Infragistics.Controls.Charts.XamChart3D"));


                //////////////// XamScatterSurface3D ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamSurfaceChartAssetLibrary")));
                // XamScatterSurface3D is the only type passed hideFromToolbox false. Inside the
                // IDE it gets the enum value 0 or ToolboxBrowsableAttribute.Yes. In any other host
                // it is shown only if the XamSurfaceChartAssetLibrary text is non-empty. That same
                // text also names the ToolboxCategoryAttribute, so an empty text both hides the
                // control outside the IDE and gives it an empty category name.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", vsAttribute, new ToolboxCategoryAttribute(SR.GetString("XamSurfaceChartAssetLibrary")));
                // Descriptions for this type use keys prefixed XamScatterSurface3D_, and the
                // category uses the XamScatterSurface3D_Properties text. Properties that share a
                // name with XamChart3D ones therefore resolve to their own localized text.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerTemplate", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_PointMarkerTemplate_Property")), new DisplayNameAttribute("PointMarkerTemplate"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                // PointMarkerTemplate, PointMarkerMesh and the other marker, series, floor,
                // wireframe and member-path entries appear only in this block; XamChart3D
                // registers none of them.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerMesh", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_PointMarkerMesh_Property")), new DisplayNameAttribute("PointMarkerMesh"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));

                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "PointMarkerMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_PointMarkerMaterial_Property")), new DisplayNameAttribute("PointMarkerMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "FloorMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_FloorMaterial_Property")), new DisplayNameAttribute("FloorMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "SeriesColorInterpolation", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SeriesColorInterpolation_Property")), new DisplayNameAttribute("SeriesColorInterpolation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "SeriesColors", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SeriesColors_Property")), new DisplayNameAttribute("SeriesColors"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "Shininess", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Shininess_Property")), new DisplayNameAttribute("Shininess"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                // XMemberPath, YMemberPath and ZMemberPath are three independent entries; the
                // table records no link between them beyond their matching attribute pattern.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "XMemberPath", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_XMemberPath_Property")), new DisplayNameAttribute("XMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "YMemberPath", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_YMemberPath_Property")), new DisplayNameAttribute("YMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ZMemberPath", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ZMemberPath_Property")), new DisplayNameAttribute("ZMemberPath"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ShowPointMarkers", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ShowPointMarkers_Property")), new DisplayNameAttribute("ShowPointMarkers"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ActualSeriesMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ActualSeriesMaterial_Property")), new DisplayNameAttribute("ActualSeriesMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "SamplingThreshold", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SamplingThreshold_Property")), new DisplayNameAttribute("SamplingThreshold"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "SeriesMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_SeriesMaterial_Property")), new DisplayNameAttribute("SeriesMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ShowFloorProjection", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ShowFloorProjection_Property")), new DisplayNameAttribute("ShowFloorProjection"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "WireframeMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_WireframeMaterial_Property")), new DisplayNameAttribute("WireframeMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "WireframeThickness", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_WireframeThickness_Property")), new DisplayNameAttribute("WireframeThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "NormalizeTriangulation", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_NormalizeTriangulation_Property")), new DisplayNameAttribute("NormalizeTriangulation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));

                // From here the block repeats the XamChart3D property names with
                // XamScatterSurface3D keys and category. It leaves out ViewportRect, ActualAspect,
                // ActualXAxis, ActualYAxis and ActualZAxis, which get no entries for this type.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "CrosshairAxes", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CrosshairAxes_Property")), new DisplayNameAttribute("CrosshairAxes"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipTemplate", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipTemplate_Property")), new DisplayNameAttribute("ToolTipTemplate"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));

                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "RimThickness", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_RimThickness_Property")), new DisplayNameAttribute("RimThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "Aspect", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Aspect_Property")), new DisplayNameAttribute("Aspect"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "CrosshairBrush", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CrosshairBrush_Property")), new DisplayNameAttribute("CrosshairBrush"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "CrosshairThickness", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CrosshairThickness_Property")), new DisplayNameAttribute("CrosshairThickness"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "CubeMaterial", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_CubeMaterial_Property")), new DisplayNameAttribute("CubeMaterial"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ItemsSource", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ItemsSource_Property")), new DisplayNameAttribute("ItemsSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "LightDirection", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_LightDirection_Property")), new DisplayNameAttribute("LightDirection"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "LightIntensity", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_LightIntensity_Property")), new DisplayNameAttribute("LightIntensity"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "Perspective", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Perspective_Property")), new DisplayNameAttribute("Perspective"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "Rotation", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Rotation_Property")), new DisplayNameAttribute("Rotation"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                // These axis properties on XamScatterSurface3D receive no NewItemTypesAttribute,
                // because AddCustomAttributes targets XamChart3D only.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "XAxis", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_XAxis_Property")), new DisplayNameAttribute("XAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "YAxis", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_YAxis_Property")), new DisplayNameAttribute("YAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ZAxis", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ZAxis_Property")), new DisplayNameAttribute("ZAxis"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "Scale", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_Scale_Property")), new DisplayNameAttribute("Scale"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipHorizontalOffset", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipHorizontalOffset_Property")), new DisplayNameAttribute("ToolTipHorizontalOffset"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipVerticalOffset", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipVerticalOffset_Property")), new DisplayNameAttribute("ToolTipVerticalOffset"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.XamScatterSurface3D", "ToolTipVisibility", new DescriptionAttribute(SR.GetString("XamScatterSurface3D_ToolTipVisibility_Property")), new DisplayNameAttribute("ToolTipVisibility"), DesignMetadataHelper.CreateCategory(SR.GetString("XamScatterSurface3D_Properties"), "Infragistics.Controls.Charts.XamScatterSurface3D"));


                //////////////// ColorCollection ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // ColorCollection and every type registered after it are passed hideFromToolbox
                // true and the always-false last argument. Each one therefore resolves like
                // XamChart3D: value 2 or No inside the IDE, and No anywhere else. ColorCollection
                // itself gets no property entries.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.ColorCollection", vsAttribute);

                //////////////// Chart3DMouseButtonEventArgs ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // From this type on, members get a description and a display name but no category.
                // That is the one way they differ from the two chart controls.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", vsAttribute);
                // X, Y, Value and Item are registered both here and for Chart3DMouseEventArgs
                // below. Each type uses its own key prefix, so the two sets of texts can differ.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "X", new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_X_Property")), new DisplayNameAttribute("X"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "Y", new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_Y_Property")), new DisplayNameAttribute("Y"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "Value", new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseButtonEventArgs", "Item", new DescriptionAttribute(SR.GetString("Chart3DMouseButtonEventArgs_Item_Property")), new DisplayNameAttribute("Item"));

                //////////////// Chart3DMouseEventArgs ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // Same toolbox treatment and same four member names as
                // Chart3DMouseButtonEventArgs, keyed under Chart3DMouseEventArgs_ instead.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseEventArgs", vsAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseEventArgs", "X", new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_X_Property")), new DisplayNameAttribute("X"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseEventArgs", "Y", new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_Y_Property")), new DisplayNameAttribute("Y"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseEventArgs", "Value", new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Chart3DMouseEventArgs", "Item", new DescriptionAttribute(SR.GetString("Chart3DMouseEventArgs_Item_Property")), new DisplayNameAttribute("Item"));

                //////////////// SurfaceChartVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // For types in the VisualData namespace, the full name includes that segment,
                // while the resource keys start with the short type name only, as in
                // SurfaceChartVisualData_Shininess_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", vsAttribute);
                // Shininess, Perspective, Scale and several later names repeat chart control
                // property names. Here they carry no category and use SurfaceChartVisualData_
                // keys, so their texts are separate from the chart controls' texts.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Shininess", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Shininess_Property")), new DisplayNameAttribute("Shininess"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Perspective", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Perspective_Property")), new DisplayNameAttribute("Perspective"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Scale", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Scale_Property")), new DisplayNameAttribute("Scale"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "LightIntensity", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_LightIntensity_Property")), new DisplayNameAttribute("LightIntensity"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "LightDirection", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_LightDirection_Property")), new DisplayNameAttribute("LightDirection"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Aspect", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Aspect_Property")), new DisplayNameAttribute("Aspect"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Rotation", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Rotation_Property")), new DisplayNameAttribute("Rotation"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "FloorMaterial", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_FloorMaterial_Property")), new DisplayNameAttribute("FloorMaterial"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "WireframeMaterial", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_WireframeMaterial_Property")), new DisplayNameAttribute("WireframeMaterial"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "CubeMaterial", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_CubeMaterial_Property")), new DisplayNameAttribute("CubeMaterial"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Series", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Series_Property")), new DisplayNameAttribute("Series"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfaceChartVisualData", "Markers", new DescriptionAttribute(SR.GetString("SurfaceChartVisualData_Markers_Property")), new DisplayNameAttribute("Markers"));

                //////////////// SurfacePrimitiveVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // Type and Name are registered as member names of SurfacePrimitiveVisualData; the
                // strings refer to properties with those names, not to the type's own name.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData", vsAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData", "Type", new DescriptionAttribute(SR.GetString("SurfacePrimitiveVisualData_Type_Property")), new DisplayNameAttribute("Type"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SurfacePrimitiveVisualData", "Name", new DescriptionAttribute(SR.GetString("SurfacePrimitiveVisualData_Name_Property")), new DisplayNameAttribute("Name"));

                //////////////// GeometryVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // GeometryVisualData gets only the type-level toolbox attribute.
                // MaterialVisualData, RotationVisualData, ScaleVisualData and VisualDataConverter
                // below are registered the same way, with no property entries.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.GeometryVisualData", vsAttribute);

                //////////////// MeshGeometryVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", vsAttribute);
                // The five MeshGeometryVisualData members each get their own
                // MeshGeometryVisualData_ key; none of them shares a description with another
                // type.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "TextureCoordinates", new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_TextureCoordinates_Property")), new DisplayNameAttribute("TextureCoordinates"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "TriangleIndices", new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_TriangleIndices_Property")), new DisplayNameAttribute("TriangleIndices"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "Normals", new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_Normals_Property")), new DisplayNameAttribute("Normals"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "Positions", new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_Positions_Property")), new DisplayNameAttribute("Positions"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MeshGeometryVisualData", "Bounds", new DescriptionAttribute(SR.GetString("MeshGeometryVisualData_Bounds_Property")), new DisplayNameAttribute("Bounds"));

                //////////////// SeriesVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SeriesVisualData", vsAttribute);
                // Mesh, Material and BackMaterial are the only SeriesVisualData members listed.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SeriesVisualData", "Mesh", new DescriptionAttribute(SR.GetString("SeriesVisualData_Mesh_Property")), new DisplayNameAttribute("Mesh"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SeriesVisualData", "Material", new DescriptionAttribute(SR.GetString("SeriesVisualData_Material_Property")), new DisplayNameAttribute("Material"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.SeriesVisualData", "BackMaterial", new DescriptionAttribute(SR.GetString("SeriesVisualData_BackMaterial_Property")), new DisplayNameAttribute("BackMaterial"));

                //////////////// MarkerVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MarkerVisualData", vsAttribute);
                // Material is also registered on SeriesVisualData above. The type name in the
                // first argument keeps the two entries apart, and their keys differ by prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MarkerVisualData", "Material", new DescriptionAttribute(SR.GetString("MarkerVisualData_Material_Property")), new DisplayNameAttribute("Material"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MarkerVisualData", "Geometry", new DescriptionAttribute(SR.GetString("MarkerVisualData_Geometry_Property")), new DisplayNameAttribute("Geometry"));

                //////////////// MaterialVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.MaterialVisualData", vsAttribute);

                //////////////// RotationVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.RotationVisualData", vsAttribute);

                //////////////// EulerRotationVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.EulerRotationVisualData", vsAttribute);
                // Angle and Axis are the only members registered for EulerRotationVisualData, and
                // Quaternion is the only one for QuaternionRotationVisualData below.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.EulerRotationVisualData", "Angle", new DescriptionAttribute(SR.GetString("EulerRotationVisualData_Angle_Property")), new DisplayNameAttribute("Angle"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.EulerRotationVisualData", "Axis", new DescriptionAttribute(SR.GetString("EulerRotationVisualData_Axis_Property")), new DisplayNameAttribute("Axis"));

                //////////////// QuaternionRotationVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.QuaternionRotationVisualData", vsAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.QuaternionRotationVisualData", "Quaternion", new DescriptionAttribute(SR.GetString("QuaternionRotationVisualData_Quaternion_Property")), new DisplayNameAttribute("Quaternion"));

                //////////////// ScaleVisualData ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.ScaleVisualData", vsAttribute);

                //////////////// VisualDataConverter ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.VisualDataConverter", vsAttribute);

                //////////////// SurfaceChartToolTipDataContext ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartToolTipDataContext", vsAttribute);
                // Location is the only member registered for SurfaceChartToolTipDataContext.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartToolTipDataContext", "Location", new DescriptionAttribute(SR.GetString("SurfaceChartToolTipDataContext_Location_Property")), new DisplayNameAttribute("Location"));

                //////////////// PickResult ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.PickResult", vsAttribute);
                // Hit and HitPoint are the two PickResult members listed, each with a PickResult_
                // key.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.PickResult", "Hit", new DescriptionAttribute(SR.GetString("PickResult_Hit_Property")), new DisplayNameAttribute("Hit"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.PickResult", "HitPoint", new DescriptionAttribute(SR.GetString("PickResult_HitPoint_Property")), new DisplayNameAttribute("HitPoint"));

                //////////////// SurfaceChart3DMouseHit ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChart3DMouseHit", vsAttribute);
                // HitScaled and HitUnscaled are separate entries with distinct keys, and Item here
                // is keyed under SurfaceChart3DMouseHit_, apart from the Item entries on the mouse
                // event argument types.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChart3DMouseHit", "HitScaled", new DescriptionAttribute(SR.GetString("SurfaceChart3DMouseHit_HitScaled_Property")), new DisplayNameAttribute("HitScaled"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChart3DMouseHit", "HitUnscaled", new DescriptionAttribute(SR.GetString("SurfaceChart3DMouseHit_HitUnscaled_Property")), new DisplayNameAttribute("HitUnscaled"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChart3DMouseHit", "Item", new DescriptionAttribute(SR.GetString("SurfaceChart3DMouseHit_Item_Property")), new DisplayNameAttribute("Item"));

                //////////////// LinearAxis ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // LinearAxis, SurfaceChartAxis and LogarithmicAxis are all hidden from the
                // toolbox, even though AddCustomAttributes offers SurfaceChartAxis as a new item
                // for the XamChart3D axis properties. Toolbox visibility and new-item offers are
                // set independently.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LinearAxis", vsAttribute);
                // MinimumValue and MaximumValue are registered for LinearAxis here and again for
                // LogarithmicAxis below, each under its own key prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LinearAxis", "MinimumValue", new DescriptionAttribute(SR.GetString("LinearAxis_MinimumValue_Property")), new DisplayNameAttribute("MinimumValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LinearAxis", "MaximumValue", new DescriptionAttribute(SR.GetString("LinearAxis_MaximumValue_Property")), new DisplayNameAttribute("MaximumValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LinearAxis", "Interval", new DescriptionAttribute(SR.GetString("LinearAxis_Interval_Property")), new DisplayNameAttribute("Interval"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LinearAxis", "TickmarkMinimumValue", new DescriptionAttribute(SR.GetString("LinearAxis_TickmarkMinimumValue_Property")), new DisplayNameAttribute("TickmarkMinimumValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LinearAxis", "TickmarkMaximumValue", new DescriptionAttribute(SR.GetString("LinearAxis_TickmarkMaximumValue_Property")), new DisplayNameAttribute("TickmarkMaximumValue"));

                //////////////// SurfaceChartAxis ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // SurfaceChartAxis has the longest member list. MinimumValue and MaximumValue are
                // not listed for it; only the LinearAxis and LogarithmicAxis entries name them.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", vsAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "Title", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_Title_Property")), new DisplayNameAttribute("Title"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFormat", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFormat_Property")), new DisplayNameAttribute("LabelFormat"));
                // ActualMinimumValue and ActualMaximumValue are registered on SurfaceChartAxis,
                // apart from the MinimumValue and MaximumValue entries on the two other axis
                // types.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "ActualMinimumValue", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_ActualMinimumValue_Property")), new DisplayNameAttribute("ActualMinimumValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "ActualMaximumValue", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_ActualMaximumValue_Property")), new DisplayNameAttribute("ActualMaximumValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "IsInverted", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_IsInverted_Property")), new DisplayNameAttribute("IsInverted"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelOffset", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelOffset_Property")), new DisplayNameAttribute("LabelOffset"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleOffset", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleOffset_Property")), new DisplayNameAttribute("TitleOffset"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "Stroke", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_Stroke_Property")), new DisplayNameAttribute("Stroke"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "StrokeThickness", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_StrokeThickness_Property")), new DisplayNameAttribute("StrokeThickness"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "GridStroke", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_GridStroke_Property")), new DisplayNameAttribute("GridStroke"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "GridStrokeThickness", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_GridStrokeThickness_Property")), new DisplayNameAttribute("GridStrokeThickness"));
                // The Title font, foreground, opacity, visibility and background entries are
                // mirrored by matching Label entries further down, each with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleFontSize", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleFontSize_Property")), new DisplayNameAttribute("TitleFontSize"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleFontFamily", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleFontFamily_Property")), new DisplayNameAttribute("TitleFontFamily"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleFontWeight", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleFontWeight_Property")), new DisplayNameAttribute("TitleFontWeight"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleForeground", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleForeground_Property")), new DisplayNameAttribute("TitleForeground"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleOpacity", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleOpacity_Property")), new DisplayNameAttribute("TitleOpacity"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleVisibility", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleVisibility_Property")), new DisplayNameAttribute("TitleVisibility"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleBackground", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleBackground_Property")), new DisplayNameAttribute("TitleBackground"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFontSize", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFontSize_Property")), new DisplayNameAttribute("LabelFontSize"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFontFamily", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFontFamily_Property")), new DisplayNameAttribute("LabelFontFamily"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelFontWeight", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelFontWeight_Property")), new DisplayNameAttribute("LabelFontWeight"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelForeground", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelForeground_Property")), new DisplayNameAttribute("LabelForeground"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelOpacity", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelOpacity_Property")), new DisplayNameAttribute("LabelOpacity"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelVisibility", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelVisibility_Property")), new DisplayNameAttribute("LabelVisibility"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelBackground", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelBackground_Property")), new DisplayNameAttribute("LabelBackground"));
                // LabelTemplate and TitleTemplate sit apart from the other Label and Title entries
                // but follow the same pattern of description plus display name.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "LabelTemplate", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_LabelTemplate_Property")), new DisplayNameAttribute("LabelTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "TitleTemplate", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_TitleTemplate_Property")), new DisplayNameAttribute("TitleTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.SurfaceChartAxis", "CrossingValue", new DescriptionAttribute(SR.GetString("SurfaceChartAxis_CrossingValue_Property")), new DisplayNameAttribute("CrossingValue"));

                //////////////// LogarithmicAxis ////////////////
                vsAttribute = ConstructToolboxBrowsableAttribute(isVisualStudio, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // Same hidden toolbox treatment as the other axis types.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LogarithmicAxis", vsAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LogarithmicAxis", "MinimumValue", new DescriptionAttribute(SR.GetString("LogarithmicAxis_MinimumValue_Property")), new DisplayNameAttribute("MinimumValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LogarithmicAxis", "MaximumValue", new DescriptionAttribute(SR.GetString("LogarithmicAxis_MaximumValue_Property")), new DisplayNameAttribute("MaximumValue"));
                // LogarithmBase is registered only for LogarithmicAxis.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.LogarithmicAxis", "LogarithmBase", new DescriptionAttribute(SR.GetString("LogarithmicAxis_LogarithmBase_Property")), new DisplayNameAttribute("LogarithmBase"));

                // Runs after all the inline registrations, so the NewItemTypesAttribute entries
                // for XAxis, YAxis and ZAxis go into the same builder before the table is created.
                AddCustomAttributes(builder);
                // CreateTable turns everything added so far into the AttributeTable handed to the
                // designer. Because the builder is a local, each read of the property yields a
                // separate table.
                return builder.CreateTable();
            }
        }
    }
}
