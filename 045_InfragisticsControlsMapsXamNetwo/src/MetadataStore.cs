/*
 * Builds the design-time attribute table for the network-node control and its supporting types.
 * For each type it sets whether the type shows in the toolbox and under which toolbox category.
 * For each registered property it sets a description, a display name and, for some types, a
 * category. The AttributeTable getter first checks whether the host process is devenv.exe and
 * whether the attribute assembly exports a ToolboxBrowsableBehavior enum. It then passes both
 * facts, with per-type flags, to ConstructToolboxBrowsableAttribute before registering each type.
 * Types and properties are named by plain strings, so the compiler does not check them against the
 * control assembly, and nothing is cached: each read repeats the process check and rebuilds the
 * whole table.
 */
using System.Linq;
using System.ComponentModel;
using System.Diagnostics;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.Reflection;
using System;
namespace Infragistics.Controls.Maps.XamNetworkNodeDesign
{
	#region MetadataStore
	/// <summary>
	/// Implements IProvideAttributeTable through its single AttributeTable property. The class
	/// keeps no instance state; the static enum values and the reflected enum type are the only
	/// shared data, and every read of AttributeTable uses them the same way.
	/// </summary>
	internal class MetadataStore : IProvideAttributeTable
	{
		/// <summary>
		/// Raw underlying values passed to Enum.ToObject so that members of the reflected
		/// ToolboxBrowsableBehavior enum can be built without naming that enum at compile time.
		/// Enum.ToObject accepts a byte and converts it to the enum's underlying type. This value
		/// is chosen for types that should be added to the toolbox by default.
		/// </summary>
		private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
		/// <summary>
		/// Chosen only when a type is hidden from the toolbox but may still be added by hand, that
		/// is, when both hideFromToolbox and couldBeAddedToToolboxManually are true.
		/// </summary>
		private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
		/// <summary>
		/// Chosen when a type is hidden and may not be added by hand. Every hidden type registered
		/// in AttributeTable is passed couldBeAddedToToolboxManually false, so inside Visual Studio
		/// with the enum present, each of them receives this value.
		/// </summary>
		private static byte _toolBoxBrowsableBehaviur_Disabled = 2;
		/// <summary>
		/// Computed once, when the class is first used, by scanning the public types of the
		/// assembly that defines ToolboxBrowsableAttribute for one whose simple Name is exactly
		/// ToolboxBrowsableBehavior; the namespace is not compared. FirstOrDefault yields null when
		/// no such type is exported, and AttributeTable tests that null to decide whether the
		/// enum-based constructor path may be taken.
		/// </summary>
		internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

		/// <summary>
		/// Picks a ToolboxBrowsableAttribute for one type from three cases. Inside Visual Studio
		/// with the enum available, the two hide flags choose an enum value. Inside Visual Studio
		/// without it, hideFromToolbox alone chooses No or Yes. Outside Visual Studio, only
		/// shouldAddIfNotVS counts. Example: isVS true, enum present, hide true, manual false ends
		/// on the Disabled value; the same flags with the enum missing give
		/// ToolboxBrowsableAttribute.No; with isVS false, the result is Yes or No purely from
		/// shouldAddIfNotVS.
		/// </summary>
		private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
		{
			Attribute result = null;
			// Both conditions must hold. When supportsToolboxBrowsableBehavior is false,
			// ToolboxBrowsableBehaviorType is null, and Enum.ToObject would throw
			// ArgumentNullException on it. An enum that exists outside Visual Studio is ignored,
			// because that host falls to the last branch.
			if (supportsToolboxBrowsableBehavior && isVS)
			{
				object toolboxBrowsableBehaviourInstance = null;
				// The combined test must come first. The plain hideFromToolbox test below also
				// matches this case and would otherwise choose Disabled even when manual adding is
				// allowed.
				if (hideFromToolbox && couldBeAddedToToolboxManually)
				{
					toolboxBrowsableBehaviourInstance = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
				}
				else if (hideFromToolbox)
				{
					toolboxBrowsableBehaviourInstance = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
				}
				else
				{
					// Reached whenever hideFromToolbox is false, whatever
					// couldBeAddedToToolboxManually says.
					toolboxBrowsableBehaviourInstance = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
				}

				if (toolboxBrowsableBehaviourInstance != null)
				{
					// Activator.CreateInstance picks the constructor at run time from the
					// argument's type, so this code never binds at compile time to a
					// ToolboxBrowsableAttribute constructor that takes the enum. If no constructor
					// accepts the argument, CreateInstance throws MissingMethodException. Nothing
					// catches it here, so it escapes from the AttributeTable getter.
					result = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), toolboxBrowsableBehaviourInstance);
				}
			}
			else if (isVS)	
			{
				// Fallback when the enum is not exported. The static Yes and No instances express
				// only shown or hidden, so the difference between Disabled and CanBeAdded is lost
				// on this path.
				result = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
			}
			else
			{
				// Outside Visual Studio, neither hide flag is consulted. Even XamNetworkNode,
				// which is never hidden, is marked No here when the string behind its
				// shouldAddIfNotVS argument is empty.
				result = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
			}
			return result;
		}

		/// <summary>
		/// Rebuilt on every read. Two reads return two separate tables, each built after its own
		/// process check and its own SR.GetString lookups.
		/// </summary>
		public AttributeTable AttributeTable
		{ 
			get 
			{
				bool isVS;
				// The Process object is disposed as soon as the module name has been read. The
				// comparison is ordinal and case-sensitive, so a main module named with different
				// casing, or any other host executable, is treated as not Visual Studio.
				using (Process currentProcess = Process.GetCurrentProcess())
					isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
				// True only when the reflection lookup in the static field found the enum. It is
				// passed unchanged into each ConstructToolboxBrowsableAttribute call below.
				bool DoesToolboxBrowsableBehaviorExist = ToolboxBrowsableBehaviorType!=null;
				// Collects type-level and member-level attributes. The table itself is produced
				// only by CreateTable at the end of the getter.
				AttributeTableBuilder builder = new AttributeTableBuilder();
				// attr is reused for every type. Each block recomputes it right before its own
				// type-level AddCustomAttributes call. A block moved or copied without its
				// ConstructToolboxBrowsableAttribute line would register the previous type's
				// toolbox setting without any error.
				Attribute attr = null;

				// Event-argument and helper types are passed hideFromToolbox true and
				// couldBeAddedToToolboxManually false. Inside Visual Studio they therefore get the
				// Disabled enum value when the enum exists, or ToolboxBrowsableAttribute.No when
				// it does not. Outside Visual Studio, only the last argument decides.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				// Type-level overload: only the toolbox attribute is attached to the type itself.
				// The full type name is a plain string, so a renamed or moved runtime type would
				// not be caught by the compiler, and this string must be changed by hand.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeClickEventArgs", attr);
				// Member-level overload: the second string names the property, and the attributes
				// after it go onto that property. The description is the text SR.GetString returns
				// for a key built from the type name, the property name and the suffix Property.
				// The display name repeats the property name unchanged.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeClickEventArgs"
					, "MouseEventArgs"
					, new DescriptionAttribute(SR.GetString("NetworkNodeClickEventArgs_MouseEventArgs_Property"))
					, new DisplayNameAttribute("MouseEventArgs"));
				// The NodeControl entry follows the same key pattern. Renaming the property means
				// changing the member string, the resource key and the display name together.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeEventArgs", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeEventArgs"
					, "NodeControl"
					, new DescriptionAttribute(SR.GetString("NetworkNodeEventArgs_NodeControl_Property"))
					, new DisplayNameAttribute("NodeControl"));
				// The property string MouseEventArgs is scoped by the type name in the first
				// argument. Repeating it across several event-argument types does not collide, and
				// each type keeps its own resource key.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeMouseEventArgs", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeMouseEventArgs"
					, "MouseEventArgs"
					, new DescriptionAttribute(SR.GetString("NetworkNodeMouseEventArgs_MouseEventArgs_Property"))
					, new DisplayNameAttribute("MouseEventArgs"));
				// NetworkNodeNodesPanel receives only the type-level toolbox attribute. No member
				// attributes are added for it.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodesPanel", attr);
				// The main control is the only type passed hideFromToolbox false. Inside Visual
				// Studio that gives the AddedByDefault enum value when the enum exists, or
				// ToolboxBrowsableAttribute.Yes when it does not. Outside Visual Studio it is
				// shown only when SR.GetString returns a non-empty string for
				// XamNetworkNodeAssetLibrary.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, false, false, !string.IsNullOrEmpty(SR.GetString("XamNetworkNodeAssetLibrary")));
				// The same asset-library string also becomes the toolbox category. Outside Visual
				// Studio, the category and the visibility decision therefore come from one value.
				// Both attributes go onto the type in a single call.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode", attr, new ToolboxCategoryAttribute(SR.GetString("XamNetworkNodeAssetLibrary")));
				// Unlike most other types, each XamNetworkNode property also gets a third
				// attribute from DesignMetadataHelper.CreateCategory. It is built from the string
				// under key XamNetworkNode_Properties and the control's full type name. Every
				// property of this type passes those same two arguments.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "Nodes"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_Nodes_Property"))
					, new DisplayNameAttribute("Nodes")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "Connections"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_Connections_Property"))
					, new DisplayNameAttribute("Connections")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ItemsSource"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ItemsSource_Property"))
					, new DisplayNameAttribute("ItemsSource")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ItemTemplate"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ItemTemplate_Property"))
					, new DisplayNameAttribute("ItemTemplate")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "NodeStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_NodeStyle_Property"))
					, new DisplayNameAttribute("NodeStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// Line, LineThickness and LineEffect are registered again on NetworkNodeConnection
				// under keys prefixed with that type's name. The two sets of descriptions are
				// separate resource entries and must be kept up to date separately.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "Line"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_Line_Property"))
					, new DisplayNameAttribute("Line")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineThickness"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineThickness_Property"))
					, new DisplayNameAttribute("LineThickness")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineEffect"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineEffect_Property"))
					, new DisplayNameAttribute("LineEffect")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "SelectedNodes"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_SelectedNodes_Property"))
					, new DisplayNameAttribute("SelectedNodes")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "GlobalNodeLayouts"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_GlobalNodeLayouts_Property"))
					, new DisplayNameAttribute("GlobalNodeLayouts")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "SelectionType"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_SelectionType_Property"))
					, new DisplayNameAttribute("SelectionType")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "NodeDistance"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_NodeDistance_Property"))
					, new DisplayNameAttribute("NodeDistance")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "AllowToolTips"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_AllowToolTips_Property"))
					, new DisplayNameAttribute("AllowToolTips")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ToolTipStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ToolTipStyle_Property"))
					, new DisplayNameAttribute("ToolTipStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// The cap size, cap shape and cap style entries for XamNetworkNode are repeated
				// later for NetworkNodeConnection with its own keys. Only the XamNetworkNode
				// copies carry the category attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineCapSize"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineCapSize_Property"))
					, new DisplayNameAttribute("LineCapSize")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineStartCapSize"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineStartCapSize_Property"))
					, new DisplayNameAttribute("LineStartCapSize")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineEndCapSize"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineEndCapSize_Property"))
					, new DisplayNameAttribute("LineEndCapSize")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineStartCap"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineStartCap_Property"))
					, new DisplayNameAttribute("LineStartCap")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineEndCap"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineEndCap_Property"))
					, new DisplayNameAttribute("LineEndCap")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineStyle_Property"))
					, new DisplayNameAttribute("LineStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineStartCapStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineStartCapStyle_Property"))
					, new DisplayNameAttribute("LineStartCapStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "LineEndCapStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_LineEndCapStyle_Property"))
					, new DisplayNameAttribute("LineEndCapStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ExpansionIndicatorStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ExpansionIndicatorStyle_Property"))
					, new DisplayNameAttribute("ExpansionIndicatorStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ExpansionIndicatorVisibility"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ExpansionIndicatorVisibility_Property"))
					, new DisplayNameAttribute("ExpansionIndicatorVisibility")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// DefineConnectionCallback is described on both the control and
				// NetworkNodeConnection, each under its own type-prefixed key.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "DefineConnectionCallback"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_DefineConnectionCallback_Property"))
					, new DisplayNameAttribute("DefineConnectionCallback")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ActiveNode"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ActiveNode_Property"))
					, new DisplayNameAttribute("ActiveNode")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "DragStroke"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_DragStroke_Property"))
					, new DisplayNameAttribute("DragStroke")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "DragStrokeThickness"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_DragStrokeThickness_Property"))
					, new DisplayNameAttribute("DragStrokeThickness")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "DragStrokeDashArray"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_DragStrokeDashArray_Property"))
					, new DisplayNameAttribute("DragStrokeDashArray")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// The zoom limits, like every other property here, receive only description,
				// display name and category. No editor, converter or range attribute is added for
				// them in this table.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "MinimumZoomLevel"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_MinimumZoomLevel_Property"))
					, new DisplayNameAttribute("MinimumZoomLevel")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "MaximumZoomLevel"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_MaximumZoomLevel_Property"))
					, new DisplayNameAttribute("MaximumZoomLevel")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// The longer overview-pane property names still follow the type_property_Property
				// key pattern, so the resource key grows with the property name.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "HorizontalOverviewPlusDetailPaneAlignment"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_HorizontalOverviewPlusDetailPaneAlignment_Property"))
					, new DisplayNameAttribute("HorizontalOverviewPlusDetailPaneAlignment")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "VerticalOverviewPlusDetailPaneAlignment"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_VerticalOverviewPlusDetailPaneAlignment_Property"))
					, new DisplayNameAttribute("VerticalOverviewPlusDetailPaneAlignment")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "OverviewPlusDetailPaneVisibility"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_OverviewPlusDetailPaneVisibility_Property"))
					, new DisplayNameAttribute("OverviewPlusDetailPaneVisibility")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "OverviewPlusDetailPaneStyle"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_OverviewPlusDetailPaneStyle_Property"))
					, new DisplayNameAttribute("OverviewPlusDetailPaneStyle")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// The rectangle and preview entries complete the XamNetworkNode block. All of them
				// use the same CreateCategory arguments as the rest of the block.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "WindowRect"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_WindowRect_Property"))
					, new DisplayNameAttribute("WindowRect")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "PreviewRect"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_PreviewRect_Property"))
					, new DisplayNameAttribute("PreviewRect")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "PreviewBrush"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_PreviewBrush_Property"))
					, new DisplayNameAttribute("PreviewBrush")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "WorldRect"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_WorldRect_Property"))
					, new DisplayNameAttribute("WorldRect")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNode"
					, "ZoomLevel"
					, new DescriptionAttribute(SR.GetString("XamNetworkNode_ZoomLevel_Property"))
					, new DisplayNameAttribute("ZoomLevel")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNode_Properties"), "Infragistics.Controls.Maps.XamNetworkNode"));
				// NetworkNodeNode is hidden like the event-argument types. Its properties get only
				// a description and a display name, with no category attribute, unlike those of
				// XamNetworkNode.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode", attr);
				// NetworkNode, Connections and Data reuse property names also registered on other
				// types. They do not clash, because each registration is keyed by its own type
				// string.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "NetworkNode"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_NetworkNode_Property"))
					, new DisplayNameAttribute("NetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Degree"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Degree_Property"))
					, new DisplayNameAttribute("Degree"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Connections"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Connections_Property"))
					, new DisplayNameAttribute("Connections"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "ConnectedNodes"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_ConnectedNodes_Property"))
					, new DisplayNameAttribute("ConnectedNodes"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Data"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Data_Property"))
					, new DisplayNameAttribute("Data"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Style"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Style_Property"))
					, new DisplayNameAttribute("Style"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Control"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Control_Property"))
					, new DisplayNameAttribute("Control"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IsSelected"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IsSelected_Property"))
					, new DisplayNameAttribute("IsSelected"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "NodeLayout"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_NodeLayout_Property"))
					, new DisplayNameAttribute("NodeLayout"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "ToolTipContentTemplate"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_ToolTipContentTemplate_Property"))
					, new DisplayNameAttribute("ToolTipContentTemplate"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Location"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Location_Property"))
					, new DisplayNameAttribute("Location"));
				// IncomingDegree and OutgoingDegree, and the incoming and outgoing connection
				// lists that follow, each get a separate entry and resource key beside the plain
				// Degree and Connections entries.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IncomingDegree"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IncomingDegree_Property"))
					, new DisplayNameAttribute("IncomingDegree"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "OutgoingDegree"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_OutgoingDegree_Property"))
					, new DisplayNameAttribute("OutgoingDegree"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IncomingConnections"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IncomingConnections_Property"))
					, new DisplayNameAttribute("IncomingConnections"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "OutgoingConnections"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_OutgoingConnections_Property"))
					, new DisplayNameAttribute("OutgoingConnections"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "ExpansionIndicatorVisibility"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_ExpansionIndicatorVisibility_Property"))
					, new DisplayNameAttribute("ExpansionIndicatorVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "ExpansionIndicatorStyle"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_ExpansionIndicatorStyle_Property"))
					, new DisplayNameAttribute("ExpansionIndicatorStyle"));
				// The state flags from IsExpanded through IsActive are registered one by one.
				// Adding a new flag to the node type needs another call here, or it shows without
				// these attributes.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IsExpanded"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IsExpanded_Property"))
					, new DisplayNameAttribute("IsExpanded"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "Visibility"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_Visibility_Property"))
					, new DisplayNameAttribute("Visibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IsEditing"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IsEditing_Property"))
					, new DisplayNameAttribute("IsEditing"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IsReadOnly"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IsReadOnly_Property"))
					, new DisplayNameAttribute("IsReadOnly"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IsEnabled"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IsEnabled_Property"))
					, new DisplayNameAttribute("IsEnabled"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNode"
					, "IsActive"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNode_IsActive_Property"))
					, new DisplayNameAttribute("IsActive"));
				// NetworkNodeConnection is hidden like the other supporting types. Its line and
				// cap entries duplicate the control's names but not its category attribute.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "Data"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_Data_Property"))
					, new DisplayNameAttribute("Data"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "Weight"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_Weight_Property"))
					, new DisplayNameAttribute("Weight"));
				// Source and Target are described separately, each under its own
				// NetworkNodeConnection key.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "Source"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_Source_Property"))
					, new DisplayNameAttribute("Source"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "Target"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_Target_Property"))
					, new DisplayNameAttribute("Target"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "NetworkNode"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_NetworkNode_Property"))
					, new DisplayNameAttribute("NetworkNode"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineCapSize"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineCapSize_Property"))
					, new DisplayNameAttribute("LineCapSize"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineStartCapSize"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineStartCapSize_Property"))
					, new DisplayNameAttribute("LineStartCapSize"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineEndCapSize"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineEndCapSize_Property"))
					, new DisplayNameAttribute("LineEndCapSize"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineStartCap"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineStartCap_Property"))
					, new DisplayNameAttribute("LineStartCap"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineEndCap"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineEndCap_Property"))
					, new DisplayNameAttribute("LineEndCap"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineStyle"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineStyle_Property"))
					, new DisplayNameAttribute("LineStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineStartCapStyle"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineStartCapStyle_Property"))
					, new DisplayNameAttribute("LineStartCapStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineEndCapStyle"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineEndCapStyle_Property"))
					, new DisplayNameAttribute("LineEndCapStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "Line"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_Line_Property"))
					, new DisplayNameAttribute("Line"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineThickness"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineThickness_Property"))
					, new DisplayNameAttribute("LineThickness"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "LineEffect"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_LineEffect_Property"))
					, new DisplayNameAttribute("LineEffect"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "Visibility"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_Visibility_Property"))
					, new DisplayNameAttribute("Visibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeConnection"
					, "DefineConnectionCallback"
					, new DescriptionAttribute(SR.GetString("NetworkNodeConnection_DefineConnectionCallback_Property"))
					, new DisplayNameAttribute("DefineConnectionCallback"));
				// The mouse-wheel arguments follow the same hidden-type pattern as the other mouse
				// event arguments, with one MouseEventArgs entry.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeMouseWheelEventArgs", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeMouseWheelEventArgs"
					, "MouseEventArgs"
					, new DescriptionAttribute(SR.GetString("NetworkNodeMouseWheelEventArgs_MouseEventArgs_Property"))
					, new DisplayNameAttribute("MouseEventArgs"));
				// The supporting node control is hidden inside Visual Studio, like the other parts'
				// supporting controls: disabled if the behavior enum exists, else not browsable.
				// Outside Visual Studio it appears only when the supporting-controls asset-library
				// string is non-empty. That string is also its toolbox category, so it stays
				// separate from the main control's group.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(SR.GetString("XamNetworkNodeSupportingControlsAssetLibrary")));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeControl", attr, new ToolboxCategoryAttribute(SR.GetString("XamNetworkNodeSupportingControlsAssetLibrary")));
				// The NetworkNodeNodeControl properties get no category attribute, even though the
				// type itself carries a toolbox category.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeControl"
					, "Node"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeControl_Node_Property"))
					, new DisplayNameAttribute("Node"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeControl"
					, "CornerRadius"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeControl_CornerRadius_Property"))
					, new DisplayNameAttribute("CornerRadius"));
				// NetworkNodeSelectionEventArgs registers the selection before and after the
				// change as two separately described properties.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeSelectionEventArgs", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeSelectionEventArgs"
					, "OriginalSelectedNodes"
					, new DescriptionAttribute(SR.GetString("NetworkNodeSelectionEventArgs_OriginalSelectedNodes_Property"))
					, new DisplayNameAttribute("OriginalSelectedNodes"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeSelectionEventArgs"
					, "CurrentSelectedNodes"
					, new DescriptionAttribute(SR.GetString("NetworkNodeSelectionEventArgs_CurrentSelectedNodes_Property"))
					, new DisplayNameAttribute("CurrentSelectedNodes"));
				// SelectedNetworkNodesCollection is hidden, and only its NetworkNode property is
				// described.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.SelectedNetworkNodesCollection", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.SelectedNetworkNodesCollection"
					, "NetworkNode"
					, new DescriptionAttribute(SR.GetString("SelectedNetworkNodesCollection_NetworkNode_Property"))
					, new DisplayNameAttribute("NetworkNode"));
				// NetworkNodeNodeLayoutCollection gets the type-level toolbox attribute alone.
				// attr is recomputed again at once for NetworkNodeNodeLayout, keeping one
				// computation per type.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayoutCollection", attr);
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout", attr);
				// NetworkNodeNodeLayout repeats several control property names, such as
				// ItemTemplate, NodeStyle, AllowToolTips and the expansion-indicator pair. It does
				// so under its own keys and without a category attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "TargetTypeName"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_TargetTypeName_Property"))
					, new DisplayNameAttribute("TargetTypeName"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ItemTemplate"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ItemTemplate_Property"))
					, new DisplayNameAttribute("ItemTemplate"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "NodeStyle"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_NodeStyle_Property"))
					, new DisplayNameAttribute("NodeStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "AllowToolTips"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_AllowToolTips_Property"))
					, new DisplayNameAttribute("AllowToolTips"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "DisplayMemberPath"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_DisplayMemberPath_Property"))
					, new DisplayNameAttribute("DisplayMemberPath"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ToolTipMemberPath"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ToolTipMemberPath_Property"))
					, new DisplayNameAttribute("ToolTipMemberPath"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ToolTipContentTemplate"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ToolTipContentTemplate_Property"))
					, new DisplayNameAttribute("ToolTipContentTemplate"));
				// The member-path entries name data properties used for connection weight, target
				// and list. Only their descriptions and display names are set here.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ConnectionWeightMemberPath"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ConnectionWeightMemberPath_Property"))
					, new DisplayNameAttribute("ConnectionWeightMemberPath"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ConnectionTargetMemberPath"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ConnectionTargetMemberPath_Property"))
					, new DisplayNameAttribute("ConnectionTargetMemberPath"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ConnectionsMemberPath"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ConnectionsMemberPath_Property"))
					, new DisplayNameAttribute("ConnectionsMemberPath"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ExpansionIndicatorVisibility"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ExpansionIndicatorVisibility_Property"))
					, new DisplayNameAttribute("ExpansionIndicatorVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeLayout"
					, "ExpansionIndicatorStyle"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeLayout_ExpansionIndicatorStyle_Property"))
					, new DisplayNameAttribute("ExpansionIndicatorStyle"));
				// NetworkNodeLayoutAssignedEventArgs is hidden, and its NodeLayout and DataType
				// properties are described.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeLayoutAssignedEventArgs", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeLayoutAssignedEventArgs"
					, "NodeLayout"
					, new DescriptionAttribute(SR.GetString("NetworkNodeLayoutAssignedEventArgs_NodeLayout_Property"))
					, new DisplayNameAttribute("NodeLayout"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeLayoutAssignedEventArgs"
					, "DataType"
					, new DescriptionAttribute(SR.GetString("NetworkNodeLayoutAssignedEventArgs_DataType_Property"))
					, new DisplayNameAttribute("DataType"));

				// The blank line after this call does not change anything: attr still belongs to
				// the Layout registration that follows.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));

				// Layout receives only the type-level toolbox attribute, with no member entries.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.Layout", attr);
				// The node automation peer is hidden. IsSelected and SelectionContainer are
				// described without a category.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeAutomationPeer", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeAutomationPeer"
					, "IsSelected"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeAutomationPeer_IsSelected_Property"))
					, new DisplayNameAttribute("IsSelected"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NetworkNodeNodeAutomationPeer"
					, "SelectionContainer"
					, new DescriptionAttribute(SR.GetString("NetworkNodeNodeAutomationPeer_SelectionContainer_Property"))
					, new DisplayNameAttribute("SelectionContainer"));
				// XamNetworkNodeAutomationPeer is the second type whose properties get a category.
				// It is built from the key XamNetworkNodeAutomationPeer_Properties and this peer's
				// own full type name, not the control's.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer"
					, "XamNetworkNode"
					, new DescriptionAttribute(SR.GetString("XamNetworkNodeAutomationPeer_XamNetworkNode_Property"))
					, new DisplayNameAttribute("XamNetworkNode")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNodeAutomationPeer_Properties"), "Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer"
					, "CanSelectMultiple"
					, new DescriptionAttribute(SR.GetString("XamNetworkNodeAutomationPeer_CanSelectMultiple_Property"))
					, new DisplayNameAttribute("CanSelectMultiple")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNodeAutomationPeer_Properties"), "Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer"
					, "IsSelectionRequired"
					, new DescriptionAttribute(SR.GetString("XamNetworkNodeAutomationPeer_IsSelectionRequired_Property"))
					, new DisplayNameAttribute("IsSelectionRequired")
					, DesignMetadataHelper.CreateCategory(SR.GetString("XamNetworkNodeAutomationPeer_Properties"), "Infragistics.Controls.Maps.XamNetworkNodeAutomationPeer"));
				// NodeExpansionChangedEventArgs is the last registered type, hidden like the
				// others, with its Node property described.
				attr = ConstructToolboxBrowsableAttribute(isVS, DoesToolboxBrowsableBehaviorExist, true, false, !string.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NodeExpansionChangedEventArgs", attr);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NodeExpansionChangedEventArgs"
					, "Node"
					, new DescriptionAttribute(SR.GetString("NodeExpansionChangedEventArgs_Node_Property"))
					, new DisplayNameAttribute("Node"));
				// CreateTable turns everything added above into the returned table. A new
				// registration must be placed before this return to take effect.
				return builder.CreateTable();
			}
		}
	}
#endregion MetadataStore
}
