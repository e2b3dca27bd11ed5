/*
 * Builds the design-time attribute table that the designer host reads for the geographic map
 * control library. The table holds toolbox visibility, a toolbox category, property descriptions,
 * display names, property categories and the item types offered for the map's Series collection.
 * The AttributeTable getter first checks whether the host process is devenv.exe and whether the
 * designer extensibility assembly exports a ToolboxBrowsableBehavior enum. It passes both facts to
 * ConstructToolboxBrowsableAttribute for each type it registers, then adds per-property
 * attributes, calls the private AddCustomAttributes for the Series item types last, and closes
 * with CreateTable. The only shared state is static: the three byte fields and
 * ToolboxBrowsableBehaviorType.
 */
namespace Infragistics.Controls.Maps.XamGeographicMapDesign
{
	using System;
	using System.Diagnostics;
	using System.Linq;
	using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

	/// <summary>
	/// Implements IProvideAttributeTable, whose AttributeTable property is the class's only entry
	/// point. The class holds no instance state, so each read of that property rebuilds the whole
	/// table from scratch rather than returning a cached copy.
	/// </summary>
	internal class MetadataStore : Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.IProvideAttributeTable
	{
		#region IProvideAttributeTable Members

		/// <summary>
		/// Attaches a NewItemTypesAttribute to the map's Series property, listing the series types
		/// the designer can create as new entries in that collection. It runs after every other
		/// registration in the AttributeTable getter and before CreateTable. A type added to this
		/// list still needs its own toolbox and description entries in the getter to receive that
		/// metadata.
		/// </summary>
		private void AddCustomAttributes(Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.AttributeTableBuilder builder)
		{
			// The names are plain strings, not typeof references, so the compiler cannot confirm
			// they exist, and a renamed or moved series class has to be updated here by hand.
			// Eight types are offered. GeographicProportionalSymbolSeries gets property metadata
			// in the getter but is not in this array; offering it means appending its full name
			// here.
			builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "Series", new Attribute[] { new Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.NewItemTypesAttribute(new string[] { "Infragistics.Controls.Maps.GeographicPolylineSeries", "Infragistics.Controls.Maps.GeographicScatterAreaSeries", "Infragistics.Controls.Maps.GeographicShapeSeries", "Infragistics.Controls.Maps.GeographicShapeControlSeries", "Infragistics.Controls.Maps.GeographicSymbolSeries", "Infragistics.Controls.Maps.GeographicContourLineSeries", "Infragistics.Controls.Maps.GeographicTileSeries", "Infragistics.Controls.Maps.GeographicHighDensityScatterSeries" }) });
		}

		/// <summary>
		/// Picks the toolbox visibility attribute for one type from five flags. When the enum is
		/// available inside devenv.exe, it builds a three-state ToolboxBrowsableAttribute through
		/// reflection. Inside devenv.exe without the enum, it falls back to the static Yes or No
		/// instances. Outside devenv.exe only shouldAddIfNotVS counts. Example: isVS true, enum
		/// found, hide true and couldBeAdded false give value 2, the Disabled field; the same call
		/// with the enum missing gives ToolboxBrowsableAttribute.No.
		/// </summary>
		private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
		{
			// Each of the three branches below sets toReturn in its own way; obj is used only by
			// the enum-aware branch, to carry the boxed enum value into the attribute constructor.
			Attribute toReturn = null;
			object obj = null;
			// Both conditions are required. A host other than devenv.exe that does export the enum
			// still skips this branch and the next one, landing in the final else where only
			// shouldAddIfNotVS decides.
			if (supportsToolboxBrowsableBehavior && isVS)
			{
				// Hidden but addable by hand maps to value 1, the
				// _toolBoxBrowsableBehavior_CanBeAdded field. Every call in the AttributeTable
				// getter passes false for couldBeAddedToToolboxManually, so with the calls shown
				// this branch is never taken. A type that needs this behavior only has to pass
				// true as the fourth argument.
				if (hideFromToolbox && couldBeAddedToToolboxManually)
				{
					obj = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
				}
				else if (hideFromToolbox)
				{
					// Hidden and not addable maps to value 2. Under devenv.exe with the enum
					// present, this is the outcome for every type other than XamGeographicMap,
					// because those calls pass hideFromToolbox true and
					// couldBeAddedToToolboxManually false.
					obj = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
				}
				else
				{
					// Reached only when hideFromToolbox is false. In the shown calls that is
					// XamGeographicMap alone, which gets value 0 so that it is added to the
					// toolbox by default.
					obj = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
				}
				if (obj != null)
				{
					// The enum type is known only at run time, so the attribute constructor that
					// takes it cannot be called directly. Activator.CreateInstance picks the
					// ToolboxBrowsableAttribute constructor whose parameter accepts the boxed enum
					// value and throws MissingMethodException if none does. The cast is needed
					// because CreateInstance returns object.
					toReturn = (Attribute)Activator.CreateInstance(
						typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute),
						new object[] { obj }
					);
				}
			}
			else if (isVS)
			{
				// Fallback for devenv.exe when the enum is absent. The two static instances
				// express only visible or hidden, so couldBeAddedToToolboxManually has no effect
				// here and a hidden type simply gets No.
				toReturn = hideFromToolbox ? Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No : Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes;
			}
			else
			{

				// Outside devenv.exe the visibility comes from shouldAddIfNotVS alone;
				// hideFromToolbox and couldBeAddedToToolboxManually are ignored. For
				// XamGeographicMap the flag is true exactly when the string fetched for the
				// XamGeographicMapAssetLibrary key is neither null nor empty.
				toReturn = shouldAddIfNotVS ? Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.Yes : Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute.No;
			}
			return toReturn;
		}

        /// <summary>
        /// The three byte fields are the numbers handed to Enum.ToObject, which matches by
        /// underlying value rather than by member name. Each must equal the value of the matching
        /// member in the enum found at run time, so changing one picks a different toolbox behavior
        /// without any compile-time error. Nothing in this class writes them after initialization.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;

        /// <summary>
        /// Value 1, read only by the branch where hideFromToolbox and couldBeAddedToToolboxManually
        /// are both true.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;

        /// <summary>
        /// Value 2, read only by the branch where hideFromToolbox is true and
        /// couldBeAddedToToolboxManually is false.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = 2;

        /// <summary>
        /// Found once, during static field initialization, by scanning the public types of the
        /// assembly that defines ToolboxBrowsableAttribute. It takes the first type whose simple
        /// name is ToolboxBrowsableBehavior and does not compare namespaces. It is null when that
        /// assembly exports no such type, and the getter turns that null into
        /// supportsToolboxBrowsableBehavior false, which selects the two-state fallback.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType =
            typeof(Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        /// <summary>
        /// Each get builds a new AttributeTableBuilder, registers every type and property in the
        /// order below, and returns builder.CreateTable(). Nothing is cached, so the process check
        /// and every string lookup are repeated on each read.
        /// </summary>
        public AttributeTable AttributeTable
		{
			get
			{
				// isVS is true only when the main module of the current process is named exactly
				// devenv.exe. string.Equals(string) is ordinal and case-sensitive, so a name that
				// differs only in case counts as another host and takes the shouldAddIfNotVS path.
				bool isVS;
				// Process wraps an operating system handle, and the using block disposes it as
				// soon as the module name has been read.
				using (Process currentProcess = Process.GetCurrentProcess())
					isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // The same value is passed to every ConstructToolboxBrowsableAttribute call below,
                // so all types in one table get the same form of toolbox attribute, either
                // three-state or two-state.
                bool supportsToolboxBrowsableBehavior = ToolboxBrowsableBehaviorType != null;
                // A fresh builder on each read keeps tables from separate reads independent.
                // Everything has to be added to it before the CreateTable call at the end of the
                // getter.
                AttributeTableBuilder builder = new AttributeTableBuilder();
				// Reused for each type in turn. Every block below overwrites it with a new call
				// before attaching it, so no attribute instance carries over from one type to the
				// next.
				Attribute toolBoxAttr = null;


                // The map is the only type passed hideFromToolbox false, so inside devenv.exe it
                // resolves to value 0 or to ToolboxBrowsableAttribute.Yes. The last argument is
                // true only when the XamGeographicMapAssetLibrary string is non-empty, so outside
                // devenv.exe an empty result gives ToolboxBrowsableAttribute.No and a non-empty
                // one gives Yes.
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, false, false, (!String.IsNullOrEmpty(global::SR.GetString("XamGeographicMapAssetLibrary"))));
				// The same XamGeographicMapAssetLibrary string used as the visibility test above
				// becomes the toolbox category. The category name and the map's visibility outside
				// devenv.exe therefore change together whenever that key's value changes.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", toolBoxAttr, new Microsoft.VisualStudio.DesignTools.Extensibility.ToolboxCategoryAttribute(global::SR.GetString("XamGeographicMapAssetLibrary")));

                
                
				// Only XamGeographicMap properties also get DesignMetadataHelper.CreateCategory,
				// called with the XamGeographicMap_Properties string and the type's full name.
				// Every property entry follows one pattern: a description keyed
				// TypeName_PropertyName_Property and a display name equal to the property name.
				// Renaming a property therefore means changing the property string, the key and
				// the display name together.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "WorldRect", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_WorldRect_Property")), new System.ComponentModel.DisplayNameAttribute("WorldRect"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				// The second argument must match a member of the named type. The display-name
				// literal is a separate copy and is not derived from that argument.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "BackgroundContent", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_BackgroundContent_Property")), new System.ComponentModel.DisplayNameAttribute("BackgroundContent"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "XAxis", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_XAxis_Property")), new System.ComponentModel.DisplayNameAttribute("XAxis"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "YAxis", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_YAxis_Property")), new System.ComponentModel.DisplayNameAttribute("YAxis"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				// ActualWorldRect gets its own key and is passed the same category arguments as
				// WorldRect, so the two differ only in their property string, key and display
				// name.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "ActualWorldRect", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_ActualWorldRect_Property")), new System.ComponentModel.DisplayNameAttribute("ActualWorldRect"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "Zoomable", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_Zoomable_Property")), new System.ComponentModel.DisplayNameAttribute("Zoomable"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "WindowScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_WindowScale_Property")), new System.ComponentModel.DisplayNameAttribute("WindowScale"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "ActualWindowScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_ActualWindowScale_Property")), new System.ComponentModel.DisplayNameAttribute("ActualWindowScale"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "ZoomIsReady", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_ZoomIsReady_Property")), new System.ComponentModel.DisplayNameAttribute("ZoomIsReady"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "IsMap", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_IsMap_Property")), new System.ComponentModel.DisplayNameAttribute("IsMap"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "ResizeBehavior", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_ResizeBehavior_Property")), new System.ComponentModel.DisplayNameAttribute("ResizeBehavior"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
				// Last entry of the map block. A new XamGeographicMap property needs the same
				// three attributes, including the CreateCategory call, to match the other map
				// entries.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMap", "UseWorldRectForZoomBounds", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamGeographicMap_UseWorldRectForZoomBounds_Property")), new System.ComponentModel.DisplayNameAttribute("UseWorldRectForZoomBounds"), DesignMetadataHelper.CreateCategory(global::SR.GetString("XamGeographicMap_Properties"), "Infragistics.Controls.Maps.XamGeographicMap") });
                // From here on every type is passed hideFromToolbox true and
                // couldBeAddedToToolboxManually false. Inside devenv.exe that yields value 2 when
                // the enum exists, or ToolboxBrowsableAttribute.No when it does not. Outside
                // devenv.exe the result depends only on the fifth argument.
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // This overload attaches a type-level attribute with no property name. The
                // property calls that follow pass the property name as their second argument
                // instead.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SphericalMercatorVerticalScaler", toolBoxAttr);

                
                
				// Property entries for types other than XamGeographicMap carry only a description
				// and a display name, with no category argument.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.SphericalMercatorVerticalScaler", "MaximumValue", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("SphericalMercatorVerticalScaler_MaximumValue_Property")), new System.ComponentModel.DisplayNameAttribute("MaximumValue") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.SphericalMercatorVerticalScaler", "MinimumValue", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("SphericalMercatorVerticalScaler_MinimumValue_Property")), new System.ComponentModel.DisplayNameAttribute("MinimumValue") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // GeographicShapeSeries gets a toolbox entry here and is also listed among the
                // Series new item types added at the end; the two are separate entries in the
                // table.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", toolBoxAttr);

                
                
				// The marker keys here are prefixed GeographicShapeSeries, so they stay separate
				// from the same-named marker keys of GeographicSymbolSeries and
				// GeographicProportionalSymbolSeries, and each type's text is looked up on its
				// own.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "MarkerTemplate", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_MarkerTemplate_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerTemplate") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "MarkerType", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_MarkerType_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerType") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "MarkerBrush", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_MarkerBrush_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerBrush") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "MarkerOutline", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_MarkerOutline_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerOutline") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "MarkerStyle", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_MarkerStyle_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerStyle") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "MarkerCollisionAvoidance", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_MarkerCollisionAvoidance_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerCollisionAvoidance") });
				// ShapeStyleSelector and ShapeStyle are registered separately on
				// GeographicShapeSeries, GeographicPolylineSeries and
				// GeographicShapeControlSeries, each with its own key. GeographicShapeSeriesBase
				// gets only ShapeMemberPath and ShapeFilterResolution.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "ShapeStyleSelector", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_ShapeStyleSelector_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeStyleSelector") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeries", "ShapeStyle", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeries_ShapeStyle_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeStyle") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.OpenStreetMapImagery", toolBoxAttr);

                
                
				// TilePath is the only property registered for OpenStreetMapImagery, so other
				// members of that type receive no description from this table.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OpenStreetMapImagery", "TilePath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("OpenStreetMapImagery_TilePath_Property")), new System.ComponentModel.DisplayNameAttribute("TilePath") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // Some types, such as XamGeographicMapView and SphericalMercatorHorizontalScaler
                // just below, receive only the toolbox attribute and no property entries.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.XamGeographicMapView", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.SphericalMercatorHorizontalScaler", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // Types from the Charts namespace, such as TriangulationSource, are registered in
                // this same table. Names are given as full strings, so both the Maps and the
                // Charts prefixes have to be exact.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", toolBoxAttr);

                
                
				// The three TriangleVertexMemberPath properties are numbered 1 to 3 in both the
				// property string and the key, and each needs its own entry.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", "TrianglesSource", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicXYTriangulatingSeries_TrianglesSource_Property")), new System.ComponentModel.DisplayNameAttribute("TrianglesSource") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", "TriangleVertexMemberPath1", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicXYTriangulatingSeries_TriangleVertexMemberPath1_Property")), new System.ComponentModel.DisplayNameAttribute("TriangleVertexMemberPath1") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", "TriangleVertexMemberPath2", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicXYTriangulatingSeries_TriangleVertexMemberPath2_Property")), new System.ComponentModel.DisplayNameAttribute("TriangleVertexMemberPath2") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", "TriangleVertexMemberPath3", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicXYTriangulatingSeries_TriangleVertexMemberPath3_Property")), new System.ComponentModel.DisplayNameAttribute("TriangleVertexMemberPath3") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", "LongitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicXYTriangulatingSeries_LongitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LongitudeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicXYTriangulatingSeries", "LatitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicXYTriangulatingSeries_LatitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LatitudeMemberPath") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationSource", toolBoxAttr);

                
                
				// Points and Triangles are registered on TriangulationSource under its Charts
				// namespace name, not under Maps.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationSource", "Points", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TriangulationSource_Points_Property")), new System.ComponentModel.DisplayNameAttribute("Points") });
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationSource", "Triangles", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TriangulationSource_Triangles_Property")), new System.ComponentModel.DisplayNameAttribute("Triangles") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "LatitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_LatitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LatitudeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "LongitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_LongitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LongitudeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "MarkerType", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_MarkerType_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerType") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "MarkerTemplate", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_MarkerTemplate_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerTemplate") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "MarkerBrush", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_MarkerBrush_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerBrush") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "MarkerOutline", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_MarkerOutline_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerOutline") });
				// MaximumMarkers and MarkerCollisionAvoidance appear on several series types, and
				// each registration uses its own type-prefixed key.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "MaximumMarkers", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_MaximumMarkers_Property")), new System.ComponentModel.DisplayNameAttribute("MaximumMarkers") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "MarkerCollisionAvoidance", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_MarkerCollisionAvoidance_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerCollisionAvoidance") });
				// UseLightweightMarkers is registered only for GeographicSymbolSeries in this
				// table.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicSymbolSeries", "UseLightweightMarkers", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicSymbolSeries_UseLightweightMarkers_Property")), new System.ComponentModel.DisplayNameAttribute("UseLightweightMarkers") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", toolBoxAttr);

                
                
				// The BingMapsMapImagery block lists both settable properties and Actual-prefixed
				// ones (ActualTilePath, ActualSubDomains, ActualBingImageryRestUri). Each has its
				// own key and display name, and the table marks no difference between them.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "TilePath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_TilePath_Property")), new System.ComponentModel.DisplayNameAttribute("TilePath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "SubDomains", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_SubDomains_Property")), new System.ComponentModel.DisplayNameAttribute("SubDomains") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "CultureName", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_CultureName_Property")), new System.ComponentModel.DisplayNameAttribute("CultureName") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "IsInitialized", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_IsInitialized_Property")), new System.ComponentModel.DisplayNameAttribute("IsInitialized") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "IsDeferredLoad", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_IsDeferredLoad_Property")), new System.ComponentModel.DisplayNameAttribute("IsDeferredLoad") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "ActualTilePath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_ActualTilePath_Property")), new System.ComponentModel.DisplayNameAttribute("ActualTilePath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "ActualSubDomains", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_ActualSubDomains_Property")), new System.ComponentModel.DisplayNameAttribute("ActualSubDomains") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "BingImageryRestUri", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_BingImageryRestUri_Property")), new System.ComponentModel.DisplayNameAttribute("BingImageryRestUri") });
				// ApiKey gets the same description and display-name attributes as any other
				// property; nothing in this table changes how its value is shown.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "ApiKey", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_ApiKey_Property")), new System.ComponentModel.DisplayNameAttribute("ApiKey") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "ImageryStyle", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_ImageryStyle_Property")), new System.ComponentModel.DisplayNameAttribute("ImageryStyle") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingMapsMapImagery", "ActualBingImageryRestUri", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingMapsMapImagery_ActualBingImageryRestUri_Property")), new System.ComponentModel.DisplayNameAttribute("ActualBingImageryRestUri") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", toolBoxAttr);

                
                
				// GeographicMapImagery properties are registered under that type's name. A derived
				// imagery type such as BingMapsMapImagery gets its own entries under its own name
				// rather than sharing these.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", "WindowRect", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapImagery_WindowRect_Property")), new System.ComponentModel.DisplayNameAttribute("WindowRect") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", "GeographicMap", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapImagery_GeographicMap_Property")), new System.ComponentModel.DisplayNameAttribute("GeographicMap") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", "DeferralHandler", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapImagery_DeferralHandler_Property")), new System.ComponentModel.DisplayNameAttribute("DeferralHandler") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", "CacheSize", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapImagery_CacheSize_Property")), new System.ComponentModel.DisplayNameAttribute("CacheSize") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", "Referer", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapImagery_Referer_Property")), new System.ComponentModel.DisplayNameAttribute("Referer") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImagery", "UserAgent", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapImagery_UserAgent_Property")), new System.ComponentModel.DisplayNameAttribute("UserAgent") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicContourLineSeries", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicContourLineSeries", "ValueMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicContourLineSeries_ValueMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("ValueMemberPath") });
				// FillScale is also registered for GeographicProportionalSymbolSeries, under a
				// separate key prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicContourLineSeries", "FillScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicContourLineSeries_FillScale_Property")), new System.ComponentModel.DisplayNameAttribute("FillScale") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicContourLineSeries", "ValueResolver", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicContourLineSeries_ValueResolver_Property")), new System.ComponentModel.DisplayNameAttribute("ValueResolver") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // Attributes registered on GeographicShapeSeriesBase and on GeographicShapeSeries
                // are separate table entries, each keyed by its own full name.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeriesBase", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeriesBase", "ShapeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeriesBase_ShapeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeSeriesBase", "ShapeFilterResolution", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeSeriesBase_ShapeFilterResolution_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeFilterResolution") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationSourcePointRecord", toolBoxAttr);

                
                
				// Point and Value are registered on TriangulationSourcePointRecord under its
				// Charts namespace name.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationSourcePointRecord", "Point", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TriangulationSourcePointRecord_Point_Property")), new System.ComponentModel.DisplayNameAttribute("Point") });
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationSourcePointRecord", "Value", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TriangulationSourcePointRecord_Value_Property")), new System.ComponentModel.DisplayNameAttribute("Value") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicPolylineSeries", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicPolylineSeries", "ShapeStyleSelector", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicPolylineSeries_ShapeStyleSelector_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeStyleSelector") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicPolylineSeries", "ShapeStyle", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicPolylineSeries_ShapeStyle_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeStyle") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // View classes such as GeographicMapImageryView get only the toolbox entry.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapImageryView", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.Triangle", toolBoxAttr);

                
                
				// V1, V2 and V3 each need their own entry, and their keys follow the
				// Triangle_Vn_Property pattern.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Triangle", "V1", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("Triangle_V1_Property")), new System.ComponentModel.DisplayNameAttribute("V1") });
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Triangle", "V2", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("Triangle_V2_Property")), new System.ComponentModel.DisplayNameAttribute("V2") });
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Triangle", "V3", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("Triangle_V3_Property")), new System.ComponentModel.DisplayNameAttribute("V3") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeControlSeries", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeControlSeries", "ShapeStyleSelector", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeControlSeries_ShapeStyleSelector_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeStyleSelector") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicShapeControlSeries", "ShapeStyle", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicShapeControlSeries_ShapeStyle_Property")), new System.ComponentModel.DisplayNameAttribute("ShapeStyle") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicScatterAreaSeries", toolBoxAttr);

                
                
				// ColorMemberPath and ColorScale are the only properties registered for
				// GeographicScatterAreaSeries.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicScatterAreaSeries", "ColorMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicScatterAreaSeries_ColorMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("ColorMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicScatterAreaSeries", "ColorScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicScatterAreaSeries_ColorScale_Property")), new System.ComponentModel.DisplayNameAttribute("ColorScale") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // Event argument classes such as TriangulationStatusEventArgs also receive the
                // toolbox attribute. Each type in this table gets one, whatever its role.
                builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationStatusEventArgs", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TriangulationStatusEventArgs", "CurrentStatus", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TriangulationStatusEventArgs_CurrentStatus_Property")), new System.ComponentModel.DisplayNameAttribute("CurrentStatus") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "LatitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_LatitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LatitudeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "LongitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_LongitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LongitudeMemberPath") });
				// UseBruteForce, ProgressiveLoad and MouseOverEnabled, like the heat entries
				// below, use keys prefixed GeographicHighDensityScatterSeries.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "UseBruteForce", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_UseBruteForce_Property")), new System.ComponentModel.DisplayNameAttribute("UseBruteForce") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "ProgressiveLoad", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_ProgressiveLoad_Property")), new System.ComponentModel.DisplayNameAttribute("ProgressiveLoad") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "MouseOverEnabled", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_MouseOverEnabled_Property")), new System.ComponentModel.DisplayNameAttribute("MouseOverEnabled") });
				// HeatMinimum and HeatMaximum are registered separately from HeatMinimumColor and
				// HeatMaximumColor, so four entries cover the range and its two colors.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "HeatMinimum", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_HeatMinimum_Property")), new System.ComponentModel.DisplayNameAttribute("HeatMinimum") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "HeatMaximum", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_HeatMaximum_Property")), new System.ComponentModel.DisplayNameAttribute("HeatMaximum") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "HeatMinimumColor", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_HeatMinimumColor_Property")), new System.ComponentModel.DisplayNameAttribute("HeatMinimumColor") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "HeatMaximumColor", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_HeatMaximumColor_Property")), new System.ComponentModel.DisplayNameAttribute("HeatMaximumColor") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "PointExtent", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_PointExtent_Property")), new System.ComponentModel.DisplayNameAttribute("PointExtent") });
				// ProgressiveStatus closes this block. The table does not mark it as differing
				// from the settable properties above.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicHighDensityScatterSeries", "ProgressiveStatus", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicHighDensityScatterSeries_ProgressiveStatus_Property")), new System.ComponentModel.DisplayNameAttribute("ProgressiveStatus") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", toolBoxAttr);

                
                
				// This block repeats the location and marker entries of GeographicSymbolSeries
				// under its own key prefix and adds radius, label and fill entries. With fourteen
				// entries it is the largest property block in the table.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "LatitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_LatitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LatitudeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "LongitudeMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_LongitudeMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LongitudeMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "MarkerType", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_MarkerType_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerType") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "MarkerTemplate", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_MarkerTemplate_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerTemplate") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "MarkerBrush", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_MarkerBrush_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerBrush") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "MarkerOutline", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_MarkerOutline_Property")), new System.ComponentModel.DisplayNameAttribute("MarkerOutline") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "MaximumMarkers", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_MaximumMarkers_Property")), new System.ComponentModel.DisplayNameAttribute("MaximumMarkers") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "RadiusMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_RadiusMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("RadiusMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "RadiusScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_RadiusScale_Property")), new System.ComponentModel.DisplayNameAttribute("RadiusScale") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "LabelMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_LabelMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("LabelMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "FillMemberPath", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_FillMemberPath_Property")), new System.ComponentModel.DisplayNameAttribute("FillMemberPath") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "FillScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_FillScale_Property")), new System.ComponentModel.DisplayNameAttribute("FillScale") });
				// FillScaleUseGlobalValues and RadiusScaleUseGlobalValues pair with FillScale and
				// RadiusScale above, and each is its own entry.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "FillScaleUseGlobalValues", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_FillScaleUseGlobalValues_Property")), new System.ComponentModel.DisplayNameAttribute("FillScaleUseGlobalValues") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicProportionalSymbolSeries", "RadiusScaleUseGlobalValues", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicProportionalSymbolSeries_RadiusScaleUseGlobalValues_Property")), new System.ComponentModel.DisplayNameAttribute("RadiusScaleUseGlobalValues") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicTileSeries", toolBoxAttr);

                
                
				// GeographicTileSeries and TileSeries both register TileImagery and
				// ClippingFillRule under separate key prefixes, so their texts are looked up
				// independently.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicTileSeries", "TileImagery", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicTileSeries_TileImagery_Property")), new System.ComponentModel.DisplayNameAttribute("TileImagery") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicTileSeries", "ClippingFillRule", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicTileSeries_ClippingFillRule_Property")), new System.ComponentModel.DisplayNameAttribute("ClippingFillRule") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.TileSeries", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TileSeries", "TileImagery", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TileSeries_TileImagery_Property")), new System.ComponentModel.DisplayNameAttribute("TileImagery") });
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TileSeries", "ClippingFillRule", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TileSeries_ClippingFillRule_Property")), new System.ComponentModel.DisplayNameAttribute("ClippingFillRule") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", toolBoxAttr);

                
                
				// The ArcGISOnlineMapImagery block registers eight properties, including UserName,
				// Password and UserToken. Like every other non-map property, each receives only a
				// description and a display name.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "MapServerUri", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_MapServerUri_Property")), new System.ComponentModel.DisplayNameAttribute("MapServerUri") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "UserName", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_UserName_Property")), new System.ComponentModel.DisplayNameAttribute("UserName") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "Password", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_Password_Property")), new System.ComponentModel.DisplayNameAttribute("Password") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "UserToken", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_UserToken_Property")), new System.ComponentModel.DisplayNameAttribute("UserToken") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "IsMapPublic", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_IsMapPublic_Property")), new System.ComponentModel.DisplayNameAttribute("IsMapPublic") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "DefaultTokenTimeout", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_DefaultTokenTimeout_Property")), new System.ComponentModel.DisplayNameAttribute("DefaultTokenTimeout") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "TokenGenerationEndPoint", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_TokenGenerationEndPoint_Property")), new System.ComponentModel.DisplayNameAttribute("TokenGenerationEndPoint") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ArcGISOnlineMapImagery", "RefererUri", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ArcGISOnlineMapImagery_RefererUri_Property")), new System.ComponentModel.DisplayNameAttribute("RefererUri") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Charts.TileSeriesView", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.BingResponse", toolBoxAttr);

                
                
				// BingResponse, BingResourceSet and ImageryMetadata are registered like the visual
				// types: each gets a toolbox entry plus descriptions for its properties.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingResponse", "ResourceSets", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingResponse_ResourceSets_Property")), new System.ComponentModel.DisplayNameAttribute("ResourceSets") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.BingResourceSet", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.BingResourceSet", "Resources", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("BingResourceSet_Resources_Property")), new System.ComponentModel.DisplayNameAttribute("Resources") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ImageryMetadata", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ImageryMetadata", "ImageUrl", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ImageryMetadata_ImageUrl_Property")), new System.ComponentModel.DisplayNameAttribute("ImageUrl") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.ImageryMetadata", "ImageUrlSubdomains", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ImageryMetadata_ImageUrlSubdomains_Property")), new System.ComponentModel.DisplayNameAttribute("ImageUrlSubdomains") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // The automation peer class gets only the toolbox attribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.AutomationPeers.XamGeographicMapAutomationPeer", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapSeriesHost", toolBoxAttr);

                
                
				// VisibleFromScale and IsGeographic are the only properties registered for
				// GeographicMapSeriesHost.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapSeriesHost", "VisibleFromScale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapSeriesHost_VisibleFromScale_Property")), new System.ComponentModel.DisplayNameAttribute("VisibleFromScale") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.GeographicMapSeriesHost", "IsGeographic", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GeographicMapSeriesHost_IsGeographic_Property")), new System.ComponentModel.DisplayNameAttribute("IsGeographic") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // The two converter classes, ImageUriConverter and
                // ResourceUriToFrozenImageBrushConverter, receive only the toolbox attribute.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ImageUriConverter", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.ResourceUriToFrozenImageBrushConverter", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TokenResponseModel", toolBoxAttr);

                
                
				// TokenResponseModel, MapServerResponseModel, TileInfoResponseModel and
				// LevelOfDetailResponseModel are registered one after another, each with its own
				// properties and keys.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.TokenResponseModel", "Token", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TokenResponseModel_Token_Property")), new System.ComponentModel.DisplayNameAttribute("Token") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.TokenResponseModel", "Expires", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TokenResponseModel_Expires_Property")), new System.ComponentModel.DisplayNameAttribute("Expires") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.TokenResponseModel", "Ssl", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TokenResponseModel_Ssl_Property")), new System.ComponentModel.DisplayNameAttribute("Ssl") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.MapServerResponseModel", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.MapServerResponseModel", "Name", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("MapServerResponseModel_Name_Property")), new System.ComponentModel.DisplayNameAttribute("Name") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.MapServerResponseModel", "TileInfo", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("MapServerResponseModel_TileInfo_Property")), new System.ComponentModel.DisplayNameAttribute("TileInfo") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TileInfoResponseModel", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.TileInfoResponseModel", "LevelOfDetails", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TileInfoResponseModel_LevelOfDetails_Property")), new System.ComponentModel.DisplayNameAttribute("LevelOfDetails") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.LevelOfDetailResponseModel", toolBoxAttr);

                
                
				builder.AddCustomAttributes("Infragistics.Controls.Maps.LevelOfDetailResponseModel", "Level", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("LevelOfDetailResponseModel_Level_Property")), new System.ComponentModel.DisplayNameAttribute("Level") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.LevelOfDetailResponseModel", "Resolution", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("LevelOfDetailResponseModel_Resolution_Property")), new System.ComponentModel.DisplayNameAttribute("Resolution") });
				builder.AddCustomAttributes("Infragistics.Controls.Maps.LevelOfDetailResponseModel", "Scale", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("LevelOfDetailResponseModel_Scale_Property")), new System.ComponentModel.DisplayNameAttribute("Scale") });
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                // CustomMapImagery and HostSeriesView get only the toolbox entry.
                builder.AddCustomAttributes("Infragistics.Controls.Maps.CustomMapImagery", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.HostSeriesView", toolBoxAttr);
                toolBoxAttr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, (!String.IsNullOrEmpty("")));
                builder.AddCustomAttributes("Infragistics.Controls.Maps.TileGeneratorMapImagery", toolBoxAttr);

                
                
				// TileGenerator is the last per-property entry before the Series item types are
				// added.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.TileGeneratorMapImagery", "TileGenerator", new Attribute[] { new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TileGeneratorMapImagery_TileGenerator_Property")), new System.ComponentModel.DisplayNameAttribute("TileGenerator") });

				// Runs after every per-type registration, so the Series item types are the last
				// entries added. Moving this call after CreateTable would leave them out of the
				// returned table.
				AddCustomAttributes(builder);
				// CreateTable turns everything added so far into the table handed back to the
				// caller. The builder is not kept, so the next read starts over.
				return builder.CreateTable();
			}
		}

		#endregion

	}
}
