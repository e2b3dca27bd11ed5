/*
 * Builds the design-time attribute table for the org chart control library, which the designer
 * host reads through IProvideAttributeTable. Each read of AttributeTable first checks whether the
 * running process is devenv.exe and whether the toolbox-behavior enum can be found by reflection.
 * It then asks ConstructToolboxBrowsableAttribute for each type's toolbox visibility. For each
 * listed type it registers that attribute, plus a resource-backed description and a display name
 * for each listed member. Two types also get a toolbox category, and XamOrgChart and its
 * automation peer also get a property-grid category. The finished table is returned from the
 * builder.
 */
using System;
using System.Diagnostics;
using System.Linq;
using System.Text;
using System.ComponentModel;
using System.Reflection;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Infragistics.Controls.Maps;
using Infragistics.DesignTools;

namespace Infragistics.Controls.Maps.XamOrgChartDesign
{
	/// <summary>
	/// Holds no instance state; every value it uses is either a static field or is recomputed
	/// inside the AttributeTable getter, so any number of instances behave identically.
	/// </summary>
	internal class MetadataStore : IProvideAttributeTable
	{	
	    /// <summary>
	    /// Underlying value passed to Enum.ToObject when a type is not hidden from the toolbox; it
	    /// is the value XamOrgChart gets inside devenv.exe when the behavior enum exists.
	    /// </summary>
	    private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
		/// <summary>
		/// Underlying value chosen only when hideFromToolbox and couldBeAddedToToolboxManually are
		/// both true and the behavior enum is available inside devenv.exe.
		/// </summary>
		private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
		/// <summary>
		/// Underlying value chosen when hideFromToolbox is true but couldBeAddedToToolboxManually
		/// is false, with the behavior enum available inside devenv.exe; most types in the table
		/// take this path there.
		/// </summary>
		private static byte _toolBoxBrowsableBehaviur_Disabled = 2;
		/// <summary>
		/// Resolved once, during static initialization, by scanning the exported types of the
		/// assembly that defines ToolboxBrowsableAttribute and matching on the simple Name only, so
		/// namespace is ignored and the first match wins. It is null when no such type exists, and
		/// the getter turns that null check into the supportsToolboxBrowsableBehavior flag.
		/// </summary>
		internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

		/// <summary>
		/// Chooses a toolbox-visibility attribute from the host and request flags. With the enum
		/// present inside devenv.exe, it maps the two hide flags to one of the three enum values.
		/// Inside devenv.exe without the enum, only hideFromToolbox matters. Outside devenv.exe,
		/// only shouldAddIfNotVS matters. Example: isVS=true, supports=true, hide=true,
		/// manual=false gives the enum value built from 2; the same flags with isVS=false and
		/// shouldAddIfNotVS=false give ToolboxBrowsableAttribute.No.
		/// </summary>
		private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
		{
			Attribute attr = null;
			object val = null;

			// Both conditions are required because Enum.ToObject needs the resolved enum type.
			// When the enum exists but the host is not devenv.exe, control skips the middle branch
			// and reaches the final else.
			if (supportsToolboxBrowsableBehavior && isVS)
			{
				// The combined test must come before the plain hideFromToolbox test. If the order
				// were swapped, a type that is hidden but manually addable would be given the
				// Disabled value instead.
				if (hideFromToolbox && couldBeAddedToToolboxManually)
				{
					// Enum.ToObject boxes the byte as a member of the runtime-resolved enum type.
					// It would throw if a type with that name were found but were not an enum.
					val = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
				}
				else if (hideFromToolbox)
				{
					val = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
				}
				else
				{
					val = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
				}

				if (val != null)
				{
					// The enum type is only known at run time, so the constructor is bound by
					// reflection using the boxed enum value. Activator.CreateInstance throws
					// MissingMethodException if ToolboxBrowsableAttribute has no constructor
					// accepting that argument.
					attr = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), new object[] {val});
				}
			}
			else if (isVS)
			{
				// This is the two-state fallback for devenv.exe when the behavior enum is absent.
				// couldBeAddedToToolboxManually has no effect here, so a hidden type simply gets
				// No.
				attr = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
			}
			else
			{
				// Outside devenv.exe the hideFromToolbox flag is ignored entirely. A type hidden
				// in devenv.exe can therefore still be listed elsewhere when shouldAddIfNotVS is
				// true.
				attr = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
			}

			return attr;
		}		

		/// <summary>
		/// Every get repeats the process check and builds a brand-new table with fresh attribute
		/// instances, so callers that read it repeatedly pay the full cost each time.
		/// </summary>
		public AttributeTable AttributeTable
		{
			get
			{
				bool isVS;
				// The using block disposes the Process object as soon as the module name has been
				// read; isVS is the only value kept from it.
				using (Process currentProcess = Process.GetCurrentProcess())
				{
					// string.Equals(string) is ordinal and case-sensitive. "devenv.exe" yields
					// true, but a differently cased or different host module name yields false and
					// sends every type down the non-VS branches.
					isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
				}
                // Captures once per get whether the static reflection lookup succeeded, so each
                // ConstructToolboxBrowsableAttribute call receives the same capability answer.
                bool supportsToolboxBrowsableBehavior = (ToolboxBrowsableBehaviorType != null);

				AttributeTableBuilder builder = new AttributeTableBuilder();
				// This single variable is reassigned before each type's entry. A type block moved
				// or copied without its own assignment would silently reuse the previous type's
				// toolbox setting.
				Attribute attr = null;

				// Trace for this flag set: string.IsNullOrEmpty(null) is true, so shouldAddIfNotVS
				// is false. The result is the Disabled enum value inside devenv.exe with the enum
				// present, No inside devenv.exe without it, and No in any other host. Every type
				// except XamOrgChart and OrgChartNodeControl uses these same arguments.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				// Types are named by full-name strings rather than typeof, so a renamed or
				// mistyped class or member name is not reported at compile time; the entry just
				// fails to match anything.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodesPanel", new Attribute[] { attr});
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeSelectionEventArgs", new Attribute[] { attr});
				// Member entries pair a DescriptionAttribute, whose text comes from SR.GetString
				// with a key of the form Type_Member_Property, with a DisplayNameAttribute that
				// repeats the member name literally.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeSelectionEventArgs", "OriginalSelectedNodes"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeSelectionEventArgs_OriginalSelectedNodes_Property")), new DisplayNameAttribute("OriginalSelectedNodes")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeSelectionEventArgs", "CurrentSelectedNodes"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeSelectionEventArgs_CurrentSelectedNodes_Property")), new DisplayNameAttribute("CurrentSelectedNodes")
				);
				// The collection type gets only the hidden-toolbox attribute and no member
				// entries.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayoutCollection", new Attribute[] { attr});
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				// MouseEventArgs is registered separately under three event-argument types (this
				// one, the click one and the wheel one). Each uses its own resource key, so the
				// three descriptions can differ.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeMouseEventArgs", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeMouseEventArgs", "MouseEventArgs"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeMouseEventArgs_MouseEventArgs_Property")), new DisplayNameAttribute("MouseEventArgs")
				);
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				// The base node event-argument type exposes a single described member, Node.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeEventArgs", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeEventArgs", "Node"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeEventArgs_Node_Property")), new DisplayNameAttribute("Node")
				);
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeClickEventArgs", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeClickEventArgs", "MouseEventArgs"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeClickEventArgs_MouseEventArgs_Property")), new DisplayNameAttribute("MouseEventArgs")
				);
				// OrgChartNodeLayout receives fourteen member entries. Several share names with
				// XamOrgChart properties, but the type-prefixed resource keys keep their
				// descriptions independent.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "NodeLayouts"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_NodeLayouts_Property")), new DisplayNameAttribute("NodeLayouts")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "Key"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_Key_Property")), new DisplayNameAttribute("Key")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "TargetTypeName"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_TargetTypeName_Property")), new DisplayNameAttribute("TargetTypeName")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "DisplayMemberPath"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_DisplayMemberPath_Property")), new DisplayNameAttribute("DisplayMemberPath")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "ItemTemplate"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_ItemTemplate_Property")), new DisplayNameAttribute("ItemTemplate")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "ExpansionIndicatorVisibility"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_ExpansionIndicatorVisibility_Property")), new DisplayNameAttribute("ExpansionIndicatorVisibility")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "ExpansionIndicatorStyle"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_ExpansionIndicatorStyle_Property")), new DisplayNameAttribute("ExpansionIndicatorStyle")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "NodeStyle"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_NodeStyle_Property")), new DisplayNameAttribute("NodeStyle")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "AllowToolTips"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_AllowToolTips_Property")), new DisplayNameAttribute("AllowToolTips")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "ToolTipPath"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_ToolTipPath_Property")), new DisplayNameAttribute("ToolTipPath")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "ToolTipContentTemplate"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_ToolTipContentTemplate_Property")), new DisplayNameAttribute("ToolTipContentTemplate")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "HorizontalNodeBuffer"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_HorizontalNodeBuffer_Property")), new DisplayNameAttribute("HorizontalNodeBuffer")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "VerticalNodeBuffer"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_VerticalNodeBuffer_Property")), new DisplayNameAttribute("VerticalNodeBuffer")
				);
				// The last OrgChartNodeLayout entry; like the others in this block it has no
				// category attribute, so the property grid groups it by whatever default the host
				// applies.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeLayout", "ExcludeProperties"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeLayout_ExcludeProperties_Property")), new DisplayNameAttribute("ExcludeProperties")
				);
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeMouseWheelEventArgs", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeMouseWheelEventArgs", "MouseEventArgs"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeMouseWheelEventArgs_MouseEventArgs_Property")), new DisplayNameAttribute("MouseEventArgs")
				);
				// OrgChartNode is hidden from the toolbox like the event-argument types, and its
				// twelve properties below each get a description and display name without a
				// category.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "ParentNode"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_ParentNode_Property")), new DisplayNameAttribute("ParentNode")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "Level"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_Level_Property")), new DisplayNameAttribute("Level")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "IsExpanded"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "Control"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_Control_Property")), new DisplayNameAttribute("Control")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "Data"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_Data_Property")), new DisplayNameAttribute("Data")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "NodeLayout"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_NodeLayout_Property")), new DisplayNameAttribute("NodeLayout")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "OrgChart"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_OrgChart_Property")), new DisplayNameAttribute("OrgChart")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "ChildNodes"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_ChildNodes_Property")), new DisplayNameAttribute("ChildNodes")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "Style"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_Style_Property")), new DisplayNameAttribute("Style")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "ExpansionIndicatorVisibility"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_ExpansionIndicatorVisibility_Property")), new DisplayNameAttribute("ExpansionIndicatorVisibility")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "ExpansionIndicatorStyle"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_ExpansionIndicatorStyle_Property")), new DisplayNameAttribute("ExpansionIndicatorStyle")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNode", "IsSelected"
					, new DescriptionAttribute(SR.GetString("OrgChartNode_IsSelected_Property")), new DisplayNameAttribute("IsSelected")
				);
				// This event-argument type describes two members, NodeLayout and DataType.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NodeLayoutAssignedEventArgs", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NodeLayoutAssignedEventArgs", "NodeLayout"
					, new DescriptionAttribute(SR.GetString("NodeLayoutAssignedEventArgs_NodeLayout_Property")), new DisplayNameAttribute("NodeLayout")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.NodeLayoutAssignedEventArgs", "DataType"
					, new DescriptionAttribute(SR.GetString("NodeLayoutAssignedEventArgs_DataType_Property")), new DisplayNameAttribute("DataType")
				);
				// The selection collection is hidden and only its OrgChart member is described.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.SelectedOrgChartNodesCollection", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.SelectedOrgChartNodesCollection", "OrgChart"
					, new DescriptionAttribute(SR.GetString("SelectedOrgChartNodesCollection_OrgChart_Property")), new DisplayNameAttribute("OrgChart")
				);
				// This is the only call passing hideFromToolbox=false. Inside devenv.exe it yields
				// the AddedByDefault value (0), or Yes when the enum is missing. In other hosts it
				// yields Yes only when SR.GetString("XamOrgChartAssetLibrary") returns a non-null,
				// non-empty string.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamOrgChartAssetLibrary")));
				// The toolbox category is built from the same resource key that decided
				// shouldAddIfNotVS, so outside devenv.exe the visibility and category always come
				// from one lookup key.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", new Attribute[] { attr, new ToolboxCategoryAttribute(SR.GetString("XamOrgChartAssetLibrary"))});
				// XamOrgChart members carry a third attribute from
				// DesignMetadataHelper.CreateCategory, built from the group text and the owning
				// type name. Only XamOrgChart and XamOrgChartAutomationPeer members receive one.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ItemsSource"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ItemsSource_Property")), new DisplayNameAttribute("ItemsSource") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "Line"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_Line_Property")), new DisplayNameAttribute("Line") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "LineThickness"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_LineThickness_Property")), new DisplayNameAttribute("LineThickness") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "LineEffect"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_LineEffect_Property")), new DisplayNameAttribute("LineEffect") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "LineCapSize"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_LineCapSize_Property")), new DisplayNameAttribute("LineCapSize") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "LineStartCap"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_LineStartCap_Property")), new DisplayNameAttribute("LineStartCap") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "LineEndCap"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_LineEndCap_Property")), new DisplayNameAttribute("LineEndCap") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "GlobalNodeLayouts"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_GlobalNodeLayouts_Property")), new DisplayNameAttribute("GlobalNodeLayouts") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "NodeLayouts"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_NodeLayouts_Property")), new DisplayNameAttribute("NodeLayouts") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				// Each of the 43 XamOrgChart entries repeats the lookup of the same group text and
				// creates its own category attribute instance; none of the attribute objects are
				// shared between members.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "MaxDepth"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_MaxDepth_Property")), new DisplayNameAttribute("MaxDepth") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ActualDepth"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ActualDepth_Property")), new DisplayNameAttribute("ActualDepth") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "SelectedNodes"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_SelectedNodes_Property")), new DisplayNameAttribute("SelectedNodes") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "RootNode"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_RootNode_Property")), new DisplayNameAttribute("RootNode") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "DisplayMemberPath"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_DisplayMemberPath_Property")), new DisplayNameAttribute("DisplayMemberPath") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ItemTemplate"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ItemTemplate_Property")), new DisplayNameAttribute("ItemTemplate") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "NodeStyle"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_NodeStyle_Property")), new DisplayNameAttribute("NodeStyle") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ExpansionIndicatorStyle"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ExpansionIndicatorStyle_Property")), new DisplayNameAttribute("ExpansionIndicatorStyle") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ExpansionIndicatorVisibility"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ExpansionIndicatorVisibility_Property")), new DisplayNameAttribute("ExpansionIndicatorVisibility") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "AllowToolTips"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_AllowToolTips_Property")), new DisplayNameAttribute("AllowToolTips") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ToolTipPath"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ToolTipPath_Property")), new DisplayNameAttribute("ToolTipPath") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ToolTipContentTemplate"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ToolTipContentTemplate_Property")), new DisplayNameAttribute("ToolTipContentTemplate") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "HorizontalNodeBuffer"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_HorizontalNodeBuffer_Property")), new DisplayNameAttribute("HorizontalNodeBuffer") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "VerticalNodeBuffer"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_VerticalNodeBuffer_Property")), new DisplayNameAttribute("VerticalNodeBuffer") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "NodeArrangementStrategy"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_NodeArrangementStrategy_Property")), new DisplayNameAttribute("NodeArrangementStrategy") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "NodeFlowDirection"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_NodeFlowDirection_Property")), new DisplayNameAttribute("NodeFlowDirection") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "SelectionType"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_SelectionType_Property")), new DisplayNameAttribute("SelectionType") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ToolTipStyle"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ToolTipStyle_Property")), new DisplayNameAttribute("ToolTipStyle") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "InitialTreeDepth"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_InitialTreeDepth_Property")), new DisplayNameAttribute("InitialTreeDepth") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "LevelsToExpand"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_LevelsToExpand_Property")), new DisplayNameAttribute("LevelsToExpand") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "DragStroke"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_DragStroke_Property")), new DisplayNameAttribute("DragStroke") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "DragStrokeThickness"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_DragStrokeThickness_Property")), new DisplayNameAttribute("DragStrokeThickness") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "DragStrokeDashArray"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_DragStrokeDashArray_Property")), new DisplayNameAttribute("DragStrokeDashArray") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				// A new property added to this block needs a matching XamOrgChart_<Name>_Property
				// resource key and the same three-attribute shape to sit alongside its neighbours
				// in the property grid.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "MinimumZoomLevel"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_MinimumZoomLevel_Property")), new DisplayNameAttribute("MinimumZoomLevel") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "MaximumZoomLevel"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_MaximumZoomLevel_Property")), new DisplayNameAttribute("MaximumZoomLevel") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "HorizontalOverviewPlusDetailPaneAlignment"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_HorizontalOverviewPlusDetailPaneAlignment_Property")), new DisplayNameAttribute("HorizontalOverviewPlusDetailPaneAlignment") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "VerticalOverviewPlusDetailPaneAlignment"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_VerticalOverviewPlusDetailPaneAlignment_Property")), new DisplayNameAttribute("VerticalOverviewPlusDetailPaneAlignment") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "OverviewPlusDetailPaneVisibility"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_OverviewPlusDetailPaneVisibility_Property")), new DisplayNameAttribute("OverviewPlusDetailPaneVisibility") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "OverviewPlusDetailPaneStyle"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_OverviewPlusDetailPaneStyle_Property")), new DisplayNameAttribute("OverviewPlusDetailPaneStyle") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "WindowRect"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_WindowRect_Property")), new DisplayNameAttribute("WindowRect") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "PreviewRect"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_PreviewRect_Property")), new DisplayNameAttribute("PreviewRect") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "PreviewBrush"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_PreviewBrush_Property")), new DisplayNameAttribute("PreviewBrush") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "WorldRect"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_WorldRect_Property")), new DisplayNameAttribute("WorldRect") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));
				// The last XamOrgChart member entry; the control's block ends here, and the
				// supporting-control entries follow.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChart", "ZoomLevel"
					, new DescriptionAttribute(SR.GetString("XamOrgChart_ZoomLevel_Property")), new DisplayNameAttribute("ZoomLevel") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChart_Properties"), "Infragistics.Controls.Maps.XamOrgChart"));

				// Trace: with hideFromToolbox=true and manual=false, the type is hidden inside
				// devenv.exe (Disabled or No). In other hosts it is listed with Yes whenever
				// SR.GetString("XamOrgChartSupportingControlsAssetLibrary") is non-empty, because
				// that path ignores the hide flag.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamOrgChartSupportingControlsAssetLibrary")));
				// As with XamOrgChart, the category comes from the same key that drove
				// shouldAddIfNotVS, keeping non-VS visibility and grouping consistent.
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeControl", new Attribute[] { attr, new ToolboxCategoryAttribute(SR.GetString("XamOrgChartSupportingControlsAssetLibrary"))});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeControl", "Node"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeControl_Node_Property")), new DisplayNameAttribute("Node")
				);
				// The chart's automation peer is hidden like the other non-control types, yet its
				// three members are grouped under their own XamOrgChartAutomationPeer_Properties
				// category.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChartAutomationPeer", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChartAutomationPeer", "XamOrgChart"
					, new DescriptionAttribute(SR.GetString("XamOrgChartAutomationPeer_XamOrgChart_Property")), new DisplayNameAttribute("XamOrgChart") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChartAutomationPeer_Properties"), "Infragistics.Controls.Maps.XamOrgChartAutomationPeer"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChartAutomationPeer", "CanSelectMultiple"
					, new DescriptionAttribute(SR.GetString("XamOrgChartAutomationPeer_CanSelectMultiple_Property")), new DisplayNameAttribute("CanSelectMultiple") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChartAutomationPeer_Properties"), "Infragistics.Controls.Maps.XamOrgChartAutomationPeer"));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.XamOrgChartAutomationPeer", "IsSelectionRequired"
					, new DescriptionAttribute(SR.GetString("XamOrgChartAutomationPeer_IsSelectionRequired_Property")), new DisplayNameAttribute("IsSelectionRequired") ,
					DesignMetadataHelper.CreateCategory(SR.GetString("XamOrgChartAutomationPeer_Properties"), "Infragistics.Controls.Maps.XamOrgChartAutomationPeer"));
				// The node automation peer is hidden too; unlike the chart peer, its four members
				// get no category attribute.
				attr = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(null));
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeAutomationPeer", new Attribute[] { attr});
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeAutomationPeer", "IsSelected"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeAutomationPeer_IsSelected_Property")), new DisplayNameAttribute("IsSelected")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeAutomationPeer", "SelectionContainer"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeAutomationPeer_SelectionContainer_Property")), new DisplayNameAttribute("SelectionContainer")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeAutomationPeer", "ExpandCollapseState"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeAutomationPeer_ExpandCollapseState_Property")), new DisplayNameAttribute("ExpandCollapseState")
				);
				builder.AddCustomAttributes("Infragistics.Controls.Maps.OrgChartNodeAutomationPeer", "IsExpanded"
					, new DescriptionAttribute(SR.GetString("OrgChartNodeAutomationPeer_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded")
				);

				// The builder is local to this get, so the returned table is a new object on every
				// read and holds no reference shared with earlier reads.
				return builder.CreateTable();
			}
		}


	}
}
