/*
 * Builds the design-time attribute table that the designer gets through IProvideAttributeTable.
 * Each read of AttributeTable creates a new AttributeTableBuilder and registers entries type by
 * type. For each type it first adds one toolbox-browsable attribute to the type itself, then adds
 * a localized description, a display name and sometimes a category to each listed member. The
 * builder then goes to AddCustomAttributes, and CreateTable produces the result. Two values
 * computed at the top feed every ConstructToolboxBrowsableAttribute call: whether the host process
 * matches, and whether ToolboxBrowsableBehaviorType is non-null. Blocks do not depend on each
 * other's order; the one ordering rule is that AddCustomAttributes runs after all of them.
 */
namespace Infragistics.Controls.Charts.XamDiagramDesign
{
    using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
    using System;
    using System.ComponentModel;
    using System.Diagnostics;

    internal partial class MetadataStore : Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.IProvideAttributeTable
	{
        /// <summary>
        /// Nothing is cached. Every read reruns the process check, rebuilds every attribute and
        /// returns a new table, so a caller that reads this property repeatedly pays the full cost
        /// each time and gets distinct table objects.
        /// </summary>
        public Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.AttributeTable AttributeTable
        {
            get
            {
                // Stays false unless the current process's main module name is exactly devenv.exe.
                // String.Equals with no comparison argument is ordinal and case-sensitive, so a
                // name that differs only in letter case also leaves this false.
                bool isDesignEnvironment = false;
                // The using block disposes the Process object as soon as the module name has been
                // read; only the bool survives past it.
                using (Process process = Process.GetCurrentProcess())
                {
                    if (process.MainModule.ModuleName.Equals("devenv.exe"))
                        isDesignEnvironment = true;
                }
				// Only whether this value is null matters below. The null test is written out
				// again in every ConstructToolboxBrowsableAttribute call rather than stored once,
				// but every call sees the same result because the local never changes.
				Type appAssemblyBoundType = ToolboxBrowsableBehaviorType;

				// One builder collects every type-level and member-level entry in this getter,
				// then is handed to AddCustomAttributes before CreateTable turns it into the
				// returned table.
				AttributeTableBuilder builder = new AttributeTableBuilder();

				// One variable is reused for every type. Each block overwrites it with a fresh
				// call before registering it, so no block depends on the value left by the block
				// before.
				System.Attribute connectorToolboxBrowsableAttribute = null;
				// The five arguments, in order, are the process flag, whether
				// ToolboxBrowsableBehaviorType is non-null, a per-type flag, a constant false, and
				// !string.IsNullOrEmpty(string.Empty). The last one always evaluates to false,
				// because the empty string is empty. Across this getter only the third argument
				// varies: it is true here and false in just two blocks.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				// The two-argument overload attaches the attribute to the type named by the
				// string. The calls that follow pass a member name as the second string and attach
				// their attributes to that member of the same type.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionCapPresenter", connectorToolboxBrowsableAttribute);

				// Member entries follow a fixed pattern. The description text comes from
				// SR.GetString with a key made of the type's short name, the member name and
				// Property, joined by underscores. The display name is the literal member name.
				// For example, LineOffset looks up
				// DiagramConnectionCapPresenter_LineOffset_Property and displays as LineOffset.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionCapPresenter", "LineOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenter_LineOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("LineOffset"));
				// UseRotation follows the same key pattern. If a key is renamed in the resources,
				// only this string has to change, because the display name is not taken from the
				// resource.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionCapPresenter", "UseRotation",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenter_UseRotation_Property")),
					new System.ComponentModel.DisplayNameAttribute("UseRotation"));
				// Type and member names are plain strings, so the compiler does not check that
				// PlacementOffset, or any other name here, matches a real member of the type.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionCapPresenter", "PlacementOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenter_PlacementOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("PlacementOffset"));
				// None of the four DiagramConnectionCapPresenter members receives a category,
				// unlike the members of XamDiagramToolbox, XamDiagram, DiagramItem, DiagramNode
				// and DiagramConnection further down.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionCapPresenter", "Connection",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenter_Connection_Property")),
					new System.ComponentModel.DisplayNameAttribute("Connection"));

				// Same arguments as the DiagramConnectionCapPresenter block. The call is repeated
				// per type instead of reusing the earlier result, so each type gets the attribute
				// returned by its own call.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxItem", connectorToolboxBrowsableAttribute);

				// DiagramToolboxItem's four members get description and display name only, with no
				// category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxItem", "Title",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItem_Title_Property")),
					new System.ComponentModel.DisplayNameAttribute("Title"));
				// The display name is set explicitly to the member name, so the designer shows
				// Item regardless of any name the type itself declares for it.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxItem", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItem_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));
				// BeginEditOnDrop uses the key DiagramToolboxItem_BeginEditOnDrop_Property. A
				// missing resource key affects only the description text, not whether the entry is
				// registered.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxItem", "BeginEditOnDrop",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItem_BeginEditOnDrop_Property")),
					new System.ComponentModel.DisplayNameAttribute("BeginEditOnDrop"));
				// Content is also registered for DiagramItem further down. Each entry is keyed by
				// its owning type's full name, so same-named members on different types do not
				// overwrite each other.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxItem", "Content",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItem_Content_Property")),
					new System.ComponentModel.DisplayNameAttribute("Content"));

				// The third argument is false here. This is one of only two blocks in this getter
				// where it is; the other is XamDiagram. Every other type passes true.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, false, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", connectorToolboxBrowsableAttribute);

				// Every XamDiagramToolbox member also receives a category from
				// DesignMetadataHelper.CreateCategory. It is built from the shared
				// XamDiagramToolbox_Properties resource text and the type's full name, so all
				// eight members of this type are given the same category inputs.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "Header",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_Header_Property")),
					new System.ComponentModel.DisplayNameAttribute("Header"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// The category argument is repeated verbatim for each member instead of being held
				// in a local. Changing the category text for this type therefore means changing
				// the shared resource key, or every one of these calls.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "HeaderBackground",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_HeaderBackground_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderBackground"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// The description keys keep the member's exact casing, for example
				// XamDiagramToolbox_HeaderBorderBrush_Property, so the resource names must match
				// it.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "HeaderBorderBrush",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_HeaderBorderBrush_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderBorderBrush"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// HeaderBorderThickness gets the same three attributes as the other header
				// members.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "HeaderBorderThickness",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_HeaderBorderThickness_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderBorderThickness"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// The attribute order within a call is description, display name, then category,
				// the same as for the other members of this type.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "HeaderForeground",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_HeaderForeground_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderForeground"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// Categories and CustomCategories are registered as two separate members with
				// separate description keys.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "Categories",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_Categories_Property")),
					new System.ComponentModel.DisplayNameAttribute("Categories"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// CustomCategories uses the key XamDiagramToolbox_CustomCategories_Property, built
				// by the same pattern as the rest.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "CustomCategories",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_CustomCategories_Property")),
					new System.ComponentModel.DisplayNameAttribute("CustomCategories"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// HeaderVisibility is the last XamDiagramToolbox entry. The next block starts a
				// new type, beginning with that type's toolbox-browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagramToolbox", "HeaderVisibility",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagramToolbox_HeaderVisibility_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderVisibility"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagramToolbox_Properties"), "Infragistics.Controls.Charts.XamDiagramToolbox"));
				// DrawingVisualHost is registered at type level only. No member of it receives a
				// description, display name or category here.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DrawingVisualHost", connectorToolboxBrowsableAttribute);

				// SelectedDiagramItemCollection gets its type-level attribute with the common
				// argument set, with the third argument true.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.SelectedDiagramItemCollection", connectorToolboxBrowsableAttribute);

				// This type's single listed member has no category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.SelectedDiagramItemCollection", "Diagram",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("SelectedDiagramItemCollection_Diagram_Property")),
					new System.ComponentModel.DisplayNameAttribute("Diagram"));

				// XamDiagram is the second of the two types whose third argument is false; it
				// matches the XamDiagramToolbox call.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, false, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", connectorToolboxBrowsableAttribute);

				// CopiedItems is the only member in this getter given BrowsableAttribute(false).
				// That attribute tells System.ComponentModel-based property browsers not to list
				// the member, yet the member still gets a description, display name and category
				// like its neighbours.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "CopiedItems",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_CopiedItems_Property")),
					new System.ComponentModel.DisplayNameAttribute("CopiedItems"),
					new System.ComponentModel.BrowsableAttribute(false),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// Every other XamDiagram member gets description, display name and a category
				// built from the XamDiagram_Properties resource text and the type's full name.
				// None of them gets a BrowsableAttribute.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "WorldRect",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_WorldRect_Property")),
					new System.ComponentModel.DisplayNameAttribute("WorldRect"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// WindowRect follows the same pattern as WorldRect. The rectangle-valued members
				// are listed one after another but are independent entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "WindowRect",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_WindowRect_Property")),
					new System.ComponentModel.DisplayNameAttribute("WindowRect"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// The entries only add designer metadata; they set no value, range or constraint
				// on the member they describe.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "PreviewRect",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_PreviewRect_Property")),
					new System.ComponentModel.DisplayNameAttribute("PreviewRect"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ViewportRect uses the key XamDiagram_ViewportRect_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ViewportRect",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ViewportRect_Property")),
					new System.ComponentModel.DisplayNameAttribute("ViewportRect"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ZoomLevel, MinimumZoomLevel and MaximumZoomLevel receive only descriptive
				// attributes. No relation between the three values is recorded in this table.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ZoomLevel",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ZoomLevel_Property")),
					new System.ComponentModel.DisplayNameAttribute("ZoomLevel"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// The key is built from the exact member text, giving
				// XamDiagram_MinimumZoomLevel_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "MinimumZoomLevel",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_MinimumZoomLevel_Property")),
					new System.ComponentModel.DisplayNameAttribute("MinimumZoomLevel"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// MaximumZoomLevel shares the XamDiagram category with the other zoom members.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "MaximumZoomLevel",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_MaximumZoomLevel_Property")),
					new System.ComponentModel.DisplayNameAttribute("MaximumZoomLevel"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ZoomLevelDisplayText is registered like any other member, with description,
				// display name and category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ZoomLevelDisplayText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ZoomLevelDisplayText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ZoomLevelDisplayText"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ItemsSource and ConnectionsSource are separate entries with separate description
				// keys, even though both come from data-source settings on the same type.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ItemsSource",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ItemsSource_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemsSource"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// OptionsPanePlacement sits among the data members in the call order, but order
				// inside the builder does not group entries. Grouping in a designer comes from the
				// shared category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "OptionsPanePlacement",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_OptionsPanePlacement_Property")),
					new System.ComponentModel.DisplayNameAttribute("OptionsPanePlacement"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ConnectionsSource uses the key XamDiagram_ConnectionsSource_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ConnectionsSource",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ConnectionsSource_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionsSource"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// NodeDefinitions, ConnectionDefinitions and ConnectionPointDefinitions are
				// registered here on XamDiagram. The definition types themselves get their own
				// blocks near the end of the getter.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "NodeDefinitions",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_NodeDefinitions_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeDefinitions"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ConnectionDefinitions has the same description, display name and category as its
				// neighbours.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ConnectionDefinitions",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ConnectionDefinitions_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionDefinitions"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ConnectionPointDefinitions keeps the full member name in its key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ConnectionPointDefinitions",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ConnectionPointDefinitions_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPointDefinitions"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// DefaultDragInteraction uses the key XamDiagram_DefaultDragInteraction_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "DefaultDragInteraction",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_DefaultDragInteraction_Property")),
					new System.ComponentModel.DisplayNameAttribute("DefaultDragInteraction"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// Layout is described here on XamDiagram. The layout types GridDiagramLayout,
				// TreeDiagramLayout and ForceDirectedGraphDiagramLayout get their own blocks
				// further down.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "Layout",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_Layout_Property")),
					new System.ComponentModel.DisplayNameAttribute("Layout"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// SelectionMode uses the key XamDiagram_SelectionMode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "SelectionMode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_SelectionMode_Property")),
					new System.ComponentModel.DisplayNameAttribute("SelectionMode"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// Tool uses the key XamDiagram_Tool_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "Tool",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_Tool_Property")),
					new System.ComponentModel.DisplayNameAttribute("Tool"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// IsDragging is given the same category as the settable members. The table does
				// not distinguish read-only members from writable ones.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "IsDragging",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_IsDragging_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsDragging"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// Items, SelectedItems and SelectedDataItems are three separate entries, each with
				// its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "Items",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_Items_Property")),
					new System.ComponentModel.DisplayNameAttribute("Items"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// SelectedItems on XamDiagram is categorized. SelectedDiagramItemCollection's own
				// Diagram member above is not.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "SelectedItems",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_SelectedItems_Property")),
					new System.ComponentModel.DisplayNameAttribute("SelectedItems"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// SelectedDataItems uses the key XamDiagram_SelectedDataItems_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "SelectedDataItems",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_SelectedDataItems_Property")),
					new System.ComponentModel.DisplayNameAttribute("SelectedDataItems"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ConnectionPointsDisplayMode uses the key
				// XamDiagram_ConnectionPointsDisplayMode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ConnectionPointsDisplayMode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ConnectionPointsDisplayMode_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPointsDisplayMode"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// UndoManager and IsUndoEnabled are separate entries. The undo-unit types
				// themselves are registered later, with uncategorized Target members.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "UndoManager",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_UndoManager_Property")),
					new System.ComponentModel.DisplayNameAttribute("UndoManager"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// IsUndoEnabled uses the key XamDiagram_IsUndoEnabled_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "IsUndoEnabled",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_IsUndoEnabled_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsUndoEnabled"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// The four NavigationPane entries and OptionsPaneVisibility all share the
				// XamDiagram category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "NavigationPane",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_NavigationPane_Property")),
					new System.ComponentModel.DisplayNameAttribute("NavigationPane"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// NavigationPaneHorizontalAlignment uses the key
				// XamDiagram_NavigationPaneHorizontalAlignment_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "NavigationPaneHorizontalAlignment",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_NavigationPaneHorizontalAlignment_Property")),
					new System.ComponentModel.DisplayNameAttribute("NavigationPaneHorizontalAlignment"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// The vertical counterpart is registered separately, with its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "NavigationPaneVerticalAlignment",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_NavigationPaneVerticalAlignment_Property")),
					new System.ComponentModel.DisplayNameAttribute("NavigationPaneVerticalAlignment"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// NavigationPaneVisibility uses the key
				// XamDiagram_NavigationPaneVisibility_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "NavigationPaneVisibility",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_NavigationPaneVisibility_Property")),
					new System.ComponentModel.DisplayNameAttribute("NavigationPaneVisibility"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// OptionsPaneVisibility uses the key XamDiagram_OptionsPaneVisibility_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "OptionsPaneVisibility",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_OptionsPaneVisibility_Property")),
					new System.ComponentModel.DisplayNameAttribute("OptionsPaneVisibility"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// AllowEdit, AllowDelete and AllowResize are categorized on XamDiagram. The same
				// three names on DiagramItem further down get no category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "AllowEdit",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_AllowEdit_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowEdit"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// AllowDelete uses the key XamDiagram_AllowDelete_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "AllowDelete",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_AllowDelete_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowDelete"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// AllowResize uses the key XamDiagram_AllowResize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "AllowResize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_AllowResize_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowResize"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// EnterKeyBehavior uses the key XamDiagram_EnterKeyBehavior_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "EnterKeyBehavior",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_EnterKeyBehavior_Property")),
					new System.ComponentModel.DisplayNameAttribute("EnterKeyBehavior"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// ConnectionLineJumps here belongs to XamDiagram. A same-named member of
				// DiagramConnectionVisualData is registered later, without a category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "ConnectionLineJumps",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_ConnectionLineJumps_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionLineJumps"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// SupportDataErrorInfo is the last XamDiagram entry; the next call switches to
				// DiagramItem.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.XamDiagram", "SupportDataErrorInfo",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamDiagram_SupportDataErrorInfo_Property")),
					new System.ComponentModel.DisplayNameAttribute("SupportDataErrorInfo"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("XamDiagram_Properties"), "Infragistics.Controls.Charts.XamDiagram"));
				// DiagramItem uses the common argument set, with the third argument true.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", connectorToolboxBrowsableAttribute);

				// DiagramItem members from EditTemplate through DisplayTemplate get a category
				// built from DiagramItem_Properties and the type's full name.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "EditTemplate",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_EditTemplate_Property")),
					new System.ComponentModel.DisplayNameAttribute("EditTemplate"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// This Content entry belongs to DiagramItem and is independent of the
				// DiagramToolboxItem Content entry above.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "Content",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_Content_Property")),
					new System.ComponentModel.DisplayNameAttribute("Content"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// StrokeDashArray uses the key DiagramItem_StrokeDashArray_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "StrokeDashArray",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_StrokeDashArray_Property")),
					new System.ComponentModel.DisplayNameAttribute("StrokeDashArray"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// Fill, Stroke and StrokeThickness each get their own description key under
				// DiagramItem.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "Fill",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_Fill_Property")),
					new System.ComponentModel.DisplayNameAttribute("Fill"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// Stroke uses the key DiagramItem_Stroke_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "Stroke",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_Stroke_Property")),
					new System.ComponentModel.DisplayNameAttribute("Stroke"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// StrokeThickness uses the key DiagramItem_StrokeThickness_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "StrokeThickness",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_StrokeThickness_Property")),
					new System.ComponentModel.DisplayNameAttribute("StrokeThickness"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// Bounds uses the key DiagramItem_Bounds_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "Bounds",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_Bounds_Property")),
					new System.ComponentModel.DisplayNameAttribute("Bounds"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// IsInEditMode uses the key DiagramItem_IsInEditMode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "IsInEditMode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_IsInEditMode_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsInEditMode"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// This Diagram entry is keyed to DiagramItem. The Diagram entries on
				// SelectedDiagramItemCollection and DiagramOptionsPane are separate.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "Diagram",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_Diagram_Property")),
					new System.ComponentModel.DisplayNameAttribute("Diagram"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// ZIndex uses the key DiagramItem_ZIndex_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "ZIndex",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_ZIndex_Property")),
					new System.ComponentModel.DisplayNameAttribute("ZIndex"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// IsSelected is categorized here. DiagramItemVisualData's IsSelected further down
				// is not.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "IsSelected",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_IsSelected_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsSelected"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// IsInView uses the key DiagramItem_IsInView_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "IsInView",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_IsInView_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsInView"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// DisplayTemplate is the last DiagramItem member given a category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "DisplayTemplate",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_DisplayTemplate_Property")),
					new System.ComponentModel.DisplayNameAttribute("DisplayTemplate"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramItem_Properties"), "Infragistics.Controls.Charts.DiagramItem"));
				// From AllowEdit onward the DiagramItem entries carry only a description and a
				// display name. These four members do not get the category entry the earlier
				// DiagramItem members have.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "AllowEdit",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_AllowEdit_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowEdit"));
				// AllowDelete uses the key DiagramItem_AllowDelete_Property, with no category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "AllowDelete",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_AllowDelete_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowDelete"));
				// AllowResize uses the key DiagramItem_AllowResize_Property, with no category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "AllowResize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_AllowResize_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowResize"));
				// DragDropData is the last DiagramItem entry and also has no category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItem", "DragDropData",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItem_DragDropData_Property")),
					new System.ComponentModel.DisplayNameAttribute("DragDropData"));


				// DiagramNode uses the common argument set.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", connectorToolboxBrowsableAttribute);

				// Every DiagramNode member gets a category built from DiagramNode_Properties and
				// the type's full name.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "ActualGeometry",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_ActualGeometry_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualGeometry"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// ActualGeometry and Geometry are two separate entries, each with its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "Geometry",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_Geometry_Property")),
					new System.ComponentModel.DisplayNameAttribute("Geometry"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// VerticalContentAlignment uses the key
				// DiagramNode_VerticalContentAlignment_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "VerticalContentAlignment",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_VerticalContentAlignment_Property")),
					new System.ComponentModel.DisplayNameAttribute("VerticalContentAlignment"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// HorizontalContentAlignment uses the key
				// DiagramNode_HorizontalContentAlignment_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "HorizontalContentAlignment",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_HorizontalContentAlignment_Property")),
					new System.ComponentModel.DisplayNameAttribute("HorizontalContentAlignment"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// ContentLayoutBehavior is also registered for DiagramItemContentPanel later,
				// without a category. The two entries are independent.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "ContentLayoutBehavior",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_ContentLayoutBehavior_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContentLayoutBehavior"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// Position uses the key DiagramNode_Position_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "Position",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_Position_Property")),
					new System.ComponentModel.DisplayNameAttribute("Position"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// LeftContentOffset and RightContentOffset recur on DiagramItemContentPanel under
				// their own keys.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "LeftContentOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_LeftContentOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("LeftContentOffset"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// RightContentOffset uses the key DiagramNode_RightContentOffset_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "RightContentOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_RightContentOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("RightContentOffset"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// ConnectionPoints uses the key DiagramNode_ConnectionPoints_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "ConnectionPoints",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_ConnectionPoints_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPoints"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// NodeDefinition uses the key DiagramNode_NodeDefinition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "NodeDefinition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_NodeDefinition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeDefinition"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// ResizeRatio, MaintainAspectRatio and UniformHeight are described independently.
				// No dependency among them is expressed in this table.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "ResizeRatio",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_ResizeRatio_Property")),
					new System.ComponentModel.DisplayNameAttribute("ResizeRatio"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// MaintainAspectRatio uses the key DiagramNode_MaintainAspectRatio_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "MaintainAspectRatio",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_MaintainAspectRatio_Property")),
					new System.ComponentModel.DisplayNameAttribute("MaintainAspectRatio"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// UniformHeight also appears on DiagramResizeHandleBase later, uncategorized.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "UniformHeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_UniformHeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("UniformHeight"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// IncomingConnections and OutgoingConnections are separate entries with separate
				// keys.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "IncomingConnections",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_IncomingConnections_Property")),
					new System.ComponentModel.DisplayNameAttribute("IncomingConnections"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// OutgoingConnections uses the key DiagramNode_OutgoingConnections_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "OutgoingConnections",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_OutgoingConnections_Property")),
					new System.ComponentModel.DisplayNameAttribute("OutgoingConnections"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// Key uses the key DiagramNode_Key_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "Key",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_Key_Property")),
					new System.ComponentModel.DisplayNameAttribute("Key"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// ShapeType is the last DiagramNode entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNode", "ShapeType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNode_ShapeType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ShapeType"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramNode_Properties"), "Infragistics.Controls.Charts.DiagramNode"));
				// Both category event-args types expose Category, each registered under its own
				// type, so their descriptions can differ.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategoryAddedEventArgs", connectorToolboxBrowsableAttribute);

				// The resource key includes the full event-args type name:
				// DiagramToolboxCategoryAddedEventArgs_Category_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategoryAddedEventArgs", "Category",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategoryAddedEventArgs_Category_Property")),
					new System.ComponentModel.DisplayNameAttribute("Category"));

				// DiagramToolboxCategoryAddingEventArgs is the Adding counterpart of the block
				// above, with the same structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategoryAddingEventArgs", connectorToolboxBrowsableAttribute);

				// This Category entry is keyed to DiagramToolboxCategoryAddingEventArgs.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategoryAddingEventArgs", "Category",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategoryAddingEventArgs_Category_Property")),
					new System.ComponentModel.DisplayNameAttribute("Category"));

				// DiagramToolboxCategoryCollection gets only the type-level attribute.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategoryCollection", connectorToolboxBrowsableAttribute);

				// DiagramToolboxCategory's three members below get no category.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategory", connectorToolboxBrowsableAttribute);

				// IsExpanded uses the key DiagramToolboxCategory_IsExpanded_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategory", "IsExpanded",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategory_IsExpanded_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsExpanded"));
				// Items uses the key DiagramToolboxCategory_Items_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategory", "Items",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategory_Items_Property")),
					new System.ComponentModel.DisplayNameAttribute("Items"));
				// Name uses the key DiagramToolboxCategory_Name_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxCategory", "Name",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategory_Name_Property")),
					new System.ComponentModel.DisplayNameAttribute("Name"));
				// ConnectionDefinitionCollection is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionDefinitionCollection", connectorToolboxBrowsableAttribute);

				// DiagramConnection uses the common argument set.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", connectorToolboxBrowsableAttribute);

				// DiagramConnection members from ConnectionDefinition through StartNodeKey get a
				// category built from DiagramConnection_Properties and the type's full name.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "ConnectionDefinition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_ConnectionDefinition_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionDefinition"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// StartNode and EndNode are separate from StartNodeKey and EndNodeKey; all four
				// are registered with their own keys.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartNode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartNode_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNode"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// EndNode uses the key DiagramConnection_EndNode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndNode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndNode_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNode"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// StartNodeConnectionPointName uses the key
				// DiagramConnection_StartNodeConnectionPointName_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartNodeConnectionPointName",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartNodeConnectionPointName_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNodeConnectionPointName"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// EndNodeConnectionPointName uses the key
				// DiagramConnection_EndNodeConnectionPointName_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndNodeConnectionPointName",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndNodeConnectionPointName_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNodeConnectionPointName"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// The start and end cap members come in matched pairs: type, size and style.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapType"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// EndCapType uses the key DiagramConnection_EndCapType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapType"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// ContentPosition uses the key DiagramConnection_ContentPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "ContentPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_ContentPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContentPosition"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// StartCapSize uses the key DiagramConnection_StartCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapSize"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// EndCapSize uses the key DiagramConnection_EndCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapSize"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// StartCapStyle uses the key DiagramConnection_StartCapStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartCapStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartCapStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapStyle"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// EndCapStyle uses the key DiagramConnection_EndCapStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndCapStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndCapStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapStyle"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// ConnectionType uses the key DiagramConnection_ConnectionType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "ConnectionType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_ConnectionType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionType"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// EndNodeKey is registered before StartNodeKey. Order within the builder carries
				// no meaning for lookups.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndNodeKey",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndNodeKey_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNodeKey"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// StartNodeKey is the last categorized DiagramConnection entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartNodeKey",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartNodeKey_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNodeKey"),
					DesignMetadataHelper.CreateCategory(global::SR.GetString("DiagramConnection_Properties"), "Infragistics.Controls.Charts.DiagramConnection"));
				// StartPosition and EndPosition carry no category, unlike every other
				// DiagramConnection member above.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "StartPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_StartPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartPosition"));
				// EndPosition uses the key DiagramConnection_EndPosition_Property, with no
				// category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnection", "EndPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnection_EndPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndPosition"));

				// DiagramCommands uses the common argument set.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", connectorToolboxBrowsableAttribute);

				// The DiagramCommands names go through the same member overload as properties,
				// with the same key pattern. Nothing here separates them from ordinary properties.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "ShowOptionsPane",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_ShowOptionsPane_Property")),
					new System.ComponentModel.DisplayNameAttribute("ShowOptionsPane"));
				// CloseOptionsPane uses the key DiagramCommands_CloseOptionsPane_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "CloseOptionsPane",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_CloseOptionsPane_Property")),
					new System.ComponentModel.DisplayNameAttribute("CloseOptionsPane"));
				// The four z-order entries each get their own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "BringForward",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_BringForward_Property")),
					new System.ComponentModel.DisplayNameAttribute("BringForward"));
				// SendBackward uses the key DiagramCommands_SendBackward_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "SendBackward",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_SendBackward_Property")),
					new System.ComponentModel.DisplayNameAttribute("SendBackward"));
				// BringToFront uses the key DiagramCommands_BringToFront_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "BringToFront",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_BringToFront_Property")),
					new System.ComponentModel.DisplayNameAttribute("BringToFront"));
				// SendToBack uses the key DiagramCommands_SendToBack_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "SendToBack",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_SendToBack_Property")),
					new System.ComponentModel.DisplayNameAttribute("SendToBack"));
				// The three edit-mode entries each get their own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "EnterEditMode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_EnterEditMode_Property")),
					new System.ComponentModel.DisplayNameAttribute("EnterEditMode"));
				// ExitEditMode uses the key DiagramCommands_ExitEditMode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "ExitEditMode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_ExitEditMode_Property")),
					new System.ComponentModel.DisplayNameAttribute("ExitEditMode"));
				// ToggleEditMode is the last DiagramCommands entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommands", "ToggleEditMode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommands_ToggleEditMode_Property")),
					new System.ComponentModel.DisplayNameAttribute("ToggleEditMode"));
				// ReadOnlyDiagramConnectionCollection is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ReadOnlyDiagramConnectionCollection", connectorToolboxBrowsableAttribute);

				// DiagramDependencyPropertyChangeUndoUnit lists one member, Target, with no
				// category.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramDependencyPropertyChangeUndoUnit", connectorToolboxBrowsableAttribute);

				// Target uses the key DiagramDependencyPropertyChangeUndoUnit_Target_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramDependencyPropertyChangeUndoUnit", "Target",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramDependencyPropertyChangeUndoUnit_Target_Property")),
					new System.ComponentModel.DisplayNameAttribute("Target"));

				// The backtick-2 suffix is the CLR metadata name of a generic type with two type
				// parameters. The string must keep that form to name the open generic type, not a
				// closed one.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramPropertyChangeUndoUnit`2", connectorToolboxBrowsableAttribute);

				// The resource key copies the backtick form too, giving
				// DiagramPropertyChangeUndoUnit`2_Target_Property, so the resource entry must
				// contain the backtick.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramPropertyChangeUndoUnit`2", "Target",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramPropertyChangeUndoUnit`2_Target_Property")),
					new System.ComponentModel.DisplayNameAttribute("Target"));

				// The backtick-1 suffix marks a generic type with one type parameter, in the same
				// metadata-name form as the block above.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCollectionChangedUndoUnit`1", connectorToolboxBrowsableAttribute);

				// The key again keeps the arity suffix:
				// DiagramCollectionChangedUndoUnit`1_Target_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCollectionChangedUndoUnit`1", "Target",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCollectionChangedUndoUnit`1_Target_Property")),
					new System.ComponentModel.DisplayNameAttribute("Target"));

				// DrawingVisualPresenter lists one member.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DrawingVisualPresenter", connectorToolboxBrowsableAttribute);

				// DrawingVisual uses the key DrawingVisualPresenter_DrawingVisual_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DrawingVisualPresenter", "DrawingVisual",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DrawingVisualPresenter_DrawingVisual_Property")),
					new System.ComponentModel.DisplayNameAttribute("DrawingVisual"));

				// DiagramConnectionPoint's three members have no category.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionPoint", connectorToolboxBrowsableAttribute);

				// This Position belongs to DiagramConnectionPoint and is independent of the
				// DiagramNode Position above.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionPoint", "Position",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPoint_Position_Property")),
					new System.ComponentModel.DisplayNameAttribute("Position"));
				// Name uses the key DiagramConnectionPoint_Name_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionPoint", "Name",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPoint_Name_Property")),
					new System.ComponentModel.DisplayNameAttribute("Name"));
				// ConnectionPointDefinition here is the member; the type of the same name has its
				// own block later.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionPoint", "ConnectionPointDefinition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPoint_ConnectionPointDefinition_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPointDefinition"));

				// DiagramConnectionPointCollection is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionPointCollection", connectorToolboxBrowsableAttribute);

				// Types in the Primitives sub-namespace are named with that segment in the full
				// type name. Their resource keys still start with the short type name, as the next
				// entry shows.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.AdvancedFocusTextBox", connectorToolboxBrowsableAttribute);

				// The key is AdvancedFocusTextBox_FocusBehavior_Property, with no namespace part.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.AdvancedFocusTextBox", "FocusBehavior",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("AdvancedFocusTextBox_FocusBehavior_Property")),
					new System.ComponentModel.DisplayNameAttribute("FocusBehavior"));

				// AdvancedEditableComboBox is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.AdvancedEditableComboBox", connectorToolboxBrowsableAttribute);

				// Each layout type gets its own block, and none of their members is categorized.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.GridDiagramLayout", connectorToolboxBrowsableAttribute);

				// The four GridDiagramLayout entries only describe members; they set no defaults
				// or limits.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.GridDiagramLayout", "ColumnCount",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GridDiagramLayout_ColumnCount_Property")),
					new System.ComponentModel.DisplayNameAttribute("ColumnCount"));
				// ColumnWidth uses the key GridDiagramLayout_ColumnWidth_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.GridDiagramLayout", "ColumnWidth",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GridDiagramLayout_ColumnWidth_Property")),
					new System.ComponentModel.DisplayNameAttribute("ColumnWidth"));
				// RowHeight uses the key GridDiagramLayout_RowHeight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.GridDiagramLayout", "RowHeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GridDiagramLayout_RowHeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("RowHeight"));
				// StartPoint uses the key GridDiagramLayout_StartPoint_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.GridDiagramLayout", "StartPoint",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("GridDiagramLayout_StartPoint_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartPoint"));

				// TreeDiagramLayout uses the common argument set.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TreeDiagramLayout", connectorToolboxBrowsableAttribute);

				// HorizontalBuffer and VerticalBuffer are registered as separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TreeDiagramLayout", "HorizontalBuffer",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TreeDiagramLayout_HorizontalBuffer_Property")),
					new System.ComponentModel.DisplayNameAttribute("HorizontalBuffer"));
				// VerticalBuffer uses the key TreeDiagramLayout_VerticalBuffer_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TreeDiagramLayout", "VerticalBuffer",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TreeDiagramLayout_VerticalBuffer_Property")),
					new System.ComponentModel.DisplayNameAttribute("VerticalBuffer"));
				// This Mode is keyed to TreeDiagramLayout. DiagramOptionsPaneDataContext has its
				// own Mode entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TreeDiagramLayout", "Mode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TreeDiagramLayout_Mode_Property")),
					new System.ComponentModel.DisplayNameAttribute("Mode"));
				// NodeFlowDirection uses the key TreeDiagramLayout_NodeFlowDirection_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.TreeDiagramLayout", "NodeFlowDirection",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("TreeDiagramLayout_NodeFlowDirection_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeFlowDirection"));

				// DiagramToolboxCategoryItem is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramToolboxCategoryItem", connectorToolboxBrowsableAttribute);

				// Types in the VisualData sub-namespace follow the same rules as the others: full
				// name for the type string, short name in the resource keys.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", connectorToolboxBrowsableAttribute);

				// Title uses the key DiagramToolboxVisualData_Title_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "Title",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_Title_Property")),
					new System.ComponentModel.DisplayNameAttribute("Title"));
				// The header members mirror XamDiagramToolbox's, but here they get no category,
				// while the XamDiagramToolbox ones do.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "HeaderBackground",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_HeaderBackground_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderBackground"));
				// HeaderForeground uses the key
				// DiagramToolboxVisualData_HeaderForeground_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "HeaderForeground",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_HeaderForeground_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderForeground"));
				// HeaderBorderBrush uses the key
				// DiagramToolboxVisualData_HeaderBorderBrush_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "HeaderBorderBrush",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_HeaderBorderBrush_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderBorderBrush"));
				// HeaderBorderThickness uses the key
				// DiagramToolboxVisualData_HeaderBorderThickness_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "HeaderBorderThickness",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_HeaderBorderThickness_Property")),
					new System.ComponentModel.DisplayNameAttribute("HeaderBorderThickness"));
				// Categories uses the key DiagramToolboxVisualData_Categories_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "Categories",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_Categories_Property")),
					new System.ComponentModel.DisplayNameAttribute("Categories"));
				// ToolboxItemsPanels is the last DiagramToolboxVisualData entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxVisualData", "ToolboxItemsPanels",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxVisualData_ToolboxItemsPanels_Property")),
					new System.ComponentModel.DisplayNameAttribute("ToolboxItemsPanels"));

				// DiagramToolboxCategoriesVisualData is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxCategoriesVisualData", connectorToolboxBrowsableAttribute);

				// DiagramToolboxCategoryVisualData lists two members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxCategoryVisualData", connectorToolboxBrowsableAttribute);

				// Title uses the key DiagramToolboxCategoryVisualData_Title_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxCategoryVisualData", "Title",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategoryVisualData_Title_Property")),
					new System.ComponentModel.DisplayNameAttribute("Title"));
				// Items uses the key DiagramToolboxCategoryVisualData_Items_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxCategoryVisualData", "Items",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxCategoryVisualData_Items_Property")),
					new System.ComponentModel.DisplayNameAttribute("Items"));

				// DiagramToolboxItemsVisualData is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxItemsVisualData", connectorToolboxBrowsableAttribute);

				// DiagramToolboxItemVisualData lists four members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxItemVisualData", connectorToolboxBrowsableAttribute);

				// Title uses the key DiagramToolboxItemVisualData_Title_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxItemVisualData", "Title",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItemVisualData_Title_Property")),
					new System.ComponentModel.DisplayNameAttribute("Title"));
				// Foreground uses the key DiagramToolboxItemVisualData_Foreground_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxItemVisualData", "Foreground",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItemVisualData_Foreground_Property")),
					new System.ComponentModel.DisplayNameAttribute("Foreground"));
				// Item uses the key DiagramToolboxItemVisualData_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxItemVisualData", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItemVisualData_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));
				// ItemType uses the key DiagramToolboxItemVisualData_ItemType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramToolboxItemVisualData", "ItemType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramToolboxItemVisualData_ItemType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemType"));
				// DiagramToolboxCategoryItemsControl is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramToolboxCategoryItemsControl", connectorToolboxBrowsableAttribute);

				// ForceDirectedGraphDiagramLayout lists two members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ForceDirectedGraphDiagramLayout", connectorToolboxBrowsableAttribute);

				// AverageNodeSize uses the key
				// ForceDirectedGraphDiagramLayout_AverageNodeSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ForceDirectedGraphDiagramLayout", "AverageNodeSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ForceDirectedGraphDiagramLayout_AverageNodeSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("AverageNodeSize"));
				// Buffer uses the key ForceDirectedGraphDiagramLayout_Buffer_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ForceDirectedGraphDiagramLayout", "Buffer",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ForceDirectedGraphDiagramLayout_Buffer_Property")),
					new System.ComponentModel.DisplayNameAttribute("Buffer"));

				// DiagramItemContentPanel repeats three member names from DiagramNode, registered
				// here without a category.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramItemContentPanel", connectorToolboxBrowsableAttribute);

				// LeftContentOffset uses the key
				// DiagramItemContentPanel_LeftContentOffset_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramItemContentPanel", "LeftContentOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemContentPanel_LeftContentOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("LeftContentOffset"));
				// RightContentOffset uses the key
				// DiagramItemContentPanel_RightContentOffset_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramItemContentPanel", "RightContentOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemContentPanel_RightContentOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("RightContentOffset"));
				// ContentLayoutBehavior uses the key
				// DiagramItemContentPanel_ContentLayoutBehavior_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramItemContentPanel", "ContentLayoutBehavior",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemContentPanel_ContentLayoutBehavior_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContentLayoutBehavior"));

				// DiagramVisualData lists its members from Width through Viewport, none of them
				// categorized.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", connectorToolboxBrowsableAttribute);

				// Width and Height are keyed per type, so the many Width and Height entries in
				// this getter do not clash.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramVisualData_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// Items uses the key DiagramVisualData_Items_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "Items",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_Items_Property")),
					new System.ComponentModel.DisplayNameAttribute("Items"));
				// HandlesLayer is a member name. DiagramHandlesLayer, registered later, is a
				// separate type entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "HandlesLayer",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_HandlesLayer_Property")),
					new System.ComponentModel.DisplayNameAttribute("HandlesLayer"));
				// ConnectionPointsLayer uses the key
				// DiagramVisualData_ConnectionPointsLayer_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "ConnectionPointsLayer",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_ConnectionPointsLayer_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPointsLayer"));
				// MainGrid uses the key DiagramVisualData_MainGrid_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "MainGrid",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_MainGrid_Property")),
					new System.ComponentModel.DisplayNameAttribute("MainGrid"));
				// BoundsManager uses the key DiagramVisualData_BoundsManager_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "BoundsManager",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_BoundsManager_Property")),
					new System.ComponentModel.DisplayNameAttribute("BoundsManager"));
				// OptionsPane and OptionsPaneButton are separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "OptionsPane",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_OptionsPane_Property")),
					new System.ComponentModel.DisplayNameAttribute("OptionsPane"));
				// OptionsPaneButton uses the key DiagramVisualData_OptionsPaneButton_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "OptionsPaneButton",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_OptionsPaneButton_Property")),
					new System.ComponentModel.DisplayNameAttribute("OptionsPaneButton"));
				// Viewport is the last DiagramVisualData entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramVisualData", "Viewport",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramVisualData_Viewport_Property")),
					new System.ComponentModel.DisplayNameAttribute("Viewport"));

				// DiagramConnectionVisualData lists many members that mirror DiagramConnection's,
				// all without a category.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", connectorToolboxBrowsableAttribute);

				// StartNodeKey uses the key DiagramConnectionVisualData_StartNodeKey_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "StartNodeKey",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_StartNodeKey_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNodeKey"));
				// EndNodeKey uses the key DiagramConnectionVisualData_EndNodeKey_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "EndNodeKey",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_EndNodeKey_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNodeKey"));
				// ConnectionType uses the key DiagramConnectionVisualData_ConnectionType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "ConnectionType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_ConnectionType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionType"));
				// StartCapType uses the key DiagramConnectionVisualData_StartCapType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "StartCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_StartCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapType"));
				// EndCapType uses the key DiagramConnectionVisualData_EndCapType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "EndCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_EndCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapType"));
				// Path uses the key DiagramConnectionVisualData_Path_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "Path",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_Path_Property")),
					new System.ComponentModel.DisplayNameAttribute("Path"));
				// StartCapSize uses the key DiagramConnectionVisualData_StartCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "StartCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_StartCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapSize"));
				// EndCapSize uses the key DiagramConnectionVisualData_EndCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "EndCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_EndCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapSize"));
				// The Actual-prefixed cap members are registered separately from the plain cap
				// members above, each with its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "ActualStartCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_ActualStartCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualStartCapType"));
				// ActualEndCapType uses the key
				// DiagramConnectionVisualData_ActualEndCapType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "ActualEndCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_ActualEndCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualEndCapType"));
				// ActualStartCapSize uses the key
				// DiagramConnectionVisualData_ActualStartCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "ActualStartCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_ActualStartCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualStartCapSize"));
				// ActualEndCapSize uses the key
				// DiagramConnectionVisualData_ActualEndCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "ActualEndCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_ActualEndCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualEndCapSize"));
				// DisplayedMemberPathValue also appears on DiagramNodeVisualData, under that
				// type's own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "DisplayedMemberPathValue",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_DisplayedMemberPathValue_Property")),
					new System.ComponentModel.DisplayNameAttribute("DisplayedMemberPathValue"));
				// StartCapPresenter uses the key
				// DiagramConnectionVisualData_StartCapPresenter_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "StartCapPresenter",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_StartCapPresenter_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapPresenter"));
				// EndCapPresenter uses the key
				// DiagramConnectionVisualData_EndCapPresenter_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "EndCapPresenter",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_EndCapPresenter_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapPresenter"));
				// StartPosition uses the key DiagramConnectionVisualData_StartPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "StartPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_StartPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartPosition"));
				// EndPosition uses the key DiagramConnectionVisualData_EndPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "EndPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_EndPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndPosition"));
				// ConnectionLineJumps is the last DiagramConnectionVisualData entry; the next
				// block starts DiagramItemVisualData.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionVisualData", "ConnectionLineJumps",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionVisualData_ConnectionLineJumps_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionLineJumps"));
				// DiagramItemVisualData has the longest uncategorized member list in this getter,
				// running from Key through ZIndex.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", connectorToolboxBrowsableAttribute);

				// Key uses the key DiagramItemVisualData_Key_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "Key",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_Key_Property")),
					new System.ComponentModel.DisplayNameAttribute("Key"));
				// X and Y are registered for several VisualData types, each under its own
				// type-qualified key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramItemVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// Width uses the key DiagramItemVisualData_Width_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramItemVisualData_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// Content uses the key DiagramItemVisualData_Content_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "Content",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_Content_Property")),
					new System.ComponentModel.DisplayNameAttribute("Content"));
				// IsSelected uses the key DiagramItemVisualData_IsSelected_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "IsSelected",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_IsSelected_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsSelected"));
				// IsVisible uses the key DiagramItemVisualData_IsVisible_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "IsVisible",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_IsVisible_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsVisible"));
				// Appearance also appears on DiagramHandleVisualData under that type's key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "Appearance",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_Appearance_Property")),
					new System.ComponentModel.DisplayNameAttribute("Appearance"));
				// StrokeDashArray uses the key DiagramItemVisualData_StrokeDashArray_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "StrokeDashArray",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_StrokeDashArray_Property")),
					new System.ComponentModel.DisplayNameAttribute("StrokeDashArray"));
				// The plain font members come first; their Actual-prefixed counterparts follow as
				// separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "FontBrush",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_FontBrush_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontBrush"));
				// FontFamily uses the key DiagramItemVisualData_FontFamily_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "FontFamily",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_FontFamily_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontFamily"));
				// FontSize uses the key DiagramItemVisualData_FontSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "FontSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_FontSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontSize"));
				// FontStyle uses the key DiagramItemVisualData_FontStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "FontStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_FontStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontStyle"));
				// FontWeight uses the key DiagramItemVisualData_FontWeight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "FontWeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_FontWeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontWeight"));
				// ActualFill opens the run of Actual-prefixed members, each described separately
				// from the plain member it pairs with.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualFill",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualFill_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualFill"));
				// ActualFontBrush uses the key DiagramItemVisualData_ActualFontBrush_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualFontBrush",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualFontBrush_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualFontBrush"));
				// ActualFontFamily uses the key DiagramItemVisualData_ActualFontFamily_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualFontFamily",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualFontFamily_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualFontFamily"));
				// ActualFontSize uses the key DiagramItemVisualData_ActualFontSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualFontSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualFontSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualFontSize"));
				// ActualFontStyle uses the key DiagramItemVisualData_ActualFontStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualFontStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualFontStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualFontStyle"));
				// ActualFontWeight uses the key DiagramItemVisualData_ActualFontWeight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualFontWeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualFontWeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualFontWeight"));
				// ActualStroke uses the key DiagramItemVisualData_ActualStroke_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualStroke",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualStroke_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualStroke"));
				// ActualStrokeThickness uses the key
				// DiagramItemVisualData_ActualStrokeThickness_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualStrokeThickness",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualStrokeThickness_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualStrokeThickness"));
				// ActualStrokeDashArray uses the key
				// DiagramItemVisualData_ActualStrokeDashArray_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualStrokeDashArray",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualStrokeDashArray_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualStrokeDashArray"));
				// ActualOpacity has no plain Opacity counterpart in this type's list.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ActualOpacity",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ActualOpacity_Property")),
					new System.ComponentModel.DisplayNameAttribute("ActualOpacity"));
				// IsAttached uses the key DiagramItemVisualData_IsAttached_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "IsAttached",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_IsAttached_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsAttached"));
				// ZIndex is the last DiagramItemVisualData entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemVisualData", "ZIndex",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemVisualData_ZIndex_Property")),
					new System.ComponentModel.DisplayNameAttribute("ZIndex"));

				// DiagramConnectionCapPresenterVisualData repeats the first three member names of
				// DiagramConnectionCapPresenter and adds position and transform members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", connectorToolboxBrowsableAttribute);

				// LineOffset uses the key
				// DiagramConnectionCapPresenterVisualData_LineOffset_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "LineOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_LineOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("LineOffset"));
				// UseRotation uses the key
				// DiagramConnectionCapPresenterVisualData_UseRotation_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "UseRotation",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_UseRotation_Property")),
					new System.ComponentModel.DisplayNameAttribute("UseRotation"));
				// PlacementOffset uses the key
				// DiagramConnectionCapPresenterVisualData_PlacementOffset_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "PlacementOffset",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_PlacementOffset_Property")),
					new System.ComponentModel.DisplayNameAttribute("PlacementOffset"));
				// X uses the key DiagramConnectionCapPresenterVisualData_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramConnectionCapPresenterVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// Transform and Angle are separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "Transform",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_Transform_Property")),
					new System.ComponentModel.DisplayNameAttribute("Transform"));
				// Angle is the last member of this type.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionCapPresenterVisualData", "Angle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionCapPresenterVisualData_Angle_Property")),
					new System.ComponentModel.DisplayNameAttribute("Angle"));

				// DiagramNodeVisualData lists three members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramNodeVisualData", connectorToolboxBrowsableAttribute);

				// DisplayedMemberPathValue uses the key
				// DiagramNodeVisualData_DisplayedMemberPathValue_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramNodeVisualData", "DisplayedMemberPathValue",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeVisualData_DisplayedMemberPathValue_Property")),
					new System.ComponentModel.DisplayNameAttribute("DisplayedMemberPathValue"));
				// Geometry uses the key DiagramNodeVisualData_Geometry_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramNodeVisualData", "Geometry",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeVisualData_Geometry_Property")),
					new System.ComponentModel.DisplayNameAttribute("Geometry"));
				// ShapeType uses the key DiagramNodeVisualData_ShapeType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramNodeVisualData", "ShapeType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeVisualData_ShapeType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ShapeType"));

				// DiagramItemsVisualData is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramItemsVisualData", connectorToolboxBrowsableAttribute);

				// DiagramHandleVisualData lists five members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandleVisualData", connectorToolboxBrowsableAttribute);

				// X uses the key DiagramHandleVisualData_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandleVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandleVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramHandleVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandleVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandleVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// Width uses the key DiagramHandleVisualData_Width_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandleVisualData", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandleVisualData_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramHandleVisualData_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandleVisualData", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandleVisualData_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// Appearance uses the key DiagramHandleVisualData_Appearance_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandleVisualData", "Appearance",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandleVisualData_Appearance_Property")),
					new System.ComponentModel.DisplayNameAttribute("Appearance"));

				// DiagramCornerResizeHandleVisualData is registered at type level only. No members
				// are listed for it here, even though DiagramHandleVisualData above has some.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramCornerResizeHandleVisualData", connectorToolboxBrowsableAttribute);

				// DiagramSideResizeHandleVisualData is likewise registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramSideResizeHandleVisualData", connectorToolboxBrowsableAttribute);

				// DiagramConnectionPointsLayerVisualData lists one member.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointsLayerVisualData", connectorToolboxBrowsableAttribute);

				// ConnectionPointPresenters uses the key
				// DiagramConnectionPointsLayerVisualData_ConnectionPointPresenters_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointsLayerVisualData", "ConnectionPointPresenters",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointsLayerVisualData_ConnectionPointPresenters_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPointPresenters"));

				// DiagramConnectionPointPresenterVisualData lists nine members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", connectorToolboxBrowsableAttribute);

				// X uses the key DiagramConnectionPointPresenterVisualData_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramConnectionPointPresenterVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// InnerRectangleX and InnerRectangleY are separate from InnerRectangle, which is
				// registered further down.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "InnerRectangleX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_InnerRectangleX_Property")),
					new System.ComponentModel.DisplayNameAttribute("InnerRectangleX"));
				// InnerRectangleY uses the key
				// DiagramConnectionPointPresenterVisualData_InnerRectangleY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "InnerRectangleY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_InnerRectangleY_Property")),
					new System.ComponentModel.DisplayNameAttribute("InnerRectangleY"));
				// Width uses the key DiagramConnectionPointPresenterVisualData_Width_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramConnectionPointPresenterVisualData_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// Visibility uses the key
				// DiagramConnectionPointPresenterVisualData_Visibility_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "Visibility",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_Visibility_Property")),
					new System.ComponentModel.DisplayNameAttribute("Visibility"));
				// InnerRectangle uses the key
				// DiagramConnectionPointPresenterVisualData_InnerRectangle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "InnerRectangle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_InnerRectangle_Property")),
					new System.ComponentModel.DisplayNameAttribute("InnerRectangle"));
				// OuterRectangle is the last member of this type.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionPointPresenterVisualData", "OuterRectangle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenterVisualData_OuterRectangle_Property")),
					new System.ComponentModel.DisplayNameAttribute("OuterRectangle"));

				// DiagramConnectionDrawingHandleVisualData is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramConnectionDrawingHandleVisualData", connectorToolboxBrowsableAttribute);

				// DiagramHandlesLayer lists two members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandlesLayer", connectorToolboxBrowsableAttribute);

				// ResizeRectangle uses the key DiagramHandlesLayer_ResizeRectangle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandlesLayer", "ResizeRectangle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandlesLayer_ResizeRectangle_Property")),
					new System.ComponentModel.DisplayNameAttribute("ResizeRectangle"));
				// Handles uses the key DiagramHandlesLayer_Handles_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramHandlesLayer", "Handles",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramHandlesLayer_Handles_Property")),
					new System.ComponentModel.DisplayNameAttribute("Handles"));

				// DiagramMainGridVisualData lists four members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramMainGridVisualData", connectorToolboxBrowsableAttribute);

				// X uses the key DiagramMainGridVisualData_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramMainGridVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramMainGridVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramMainGridVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramMainGridVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramMainGridVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// ScaleX and ScaleY are separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramMainGridVisualData", "ScaleX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramMainGridVisualData_ScaleX_Property")),
					new System.ComponentModel.DisplayNameAttribute("ScaleX"));
				// ScaleY uses the key DiagramMainGridVisualData_ScaleY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramMainGridVisualData", "ScaleY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramMainGridVisualData_ScaleY_Property")),
					new System.ComponentModel.DisplayNameAttribute("ScaleY"));

				// DiagramBoundsManagerVisualData lists four value members, then four index
				// members, one of each per side.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", connectorToolboxBrowsableAttribute);

				// TopValues uses the key DiagramBoundsManagerVisualData_TopValues_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "TopValues",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_TopValues_Property")),
					new System.ComponentModel.DisplayNameAttribute("TopValues"));
				// LeftValues uses the key DiagramBoundsManagerVisualData_LeftValues_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "LeftValues",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_LeftValues_Property")),
					new System.ComponentModel.DisplayNameAttribute("LeftValues"));
				// BottomValues uses the key DiagramBoundsManagerVisualData_BottomValues_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "BottomValues",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_BottomValues_Property")),
					new System.ComponentModel.DisplayNameAttribute("BottomValues"));
				// RightValues uses the key DiagramBoundsManagerVisualData_RightValues_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "RightValues",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_RightValues_Property")),
					new System.ComponentModel.DisplayNameAttribute("RightValues"));
				// The index members follow the same top, left, bottom, right order as the value
				// members.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "TopIndexes",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_TopIndexes_Property")),
					new System.ComponentModel.DisplayNameAttribute("TopIndexes"));
				// LeftIndexes uses the key DiagramBoundsManagerVisualData_LeftIndexes_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "LeftIndexes",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_LeftIndexes_Property")),
					new System.ComponentModel.DisplayNameAttribute("LeftIndexes"));
				// BottomIndexes uses the key
				// DiagramBoundsManagerVisualData_BottomIndexes_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "BottomIndexes",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_BottomIndexes_Property")),
					new System.ComponentModel.DisplayNameAttribute("BottomIndexes"));
				// RightIndexes uses the key DiagramBoundsManagerVisualData_RightIndexes_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsManagerVisualData", "RightIndexes",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsManagerVisualData_RightIndexes_Property")),
					new System.ComponentModel.DisplayNameAttribute("RightIndexes"));

				// DiagramBoundsIndexesListVisualData is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesListVisualData", connectorToolboxBrowsableAttribute);

				// DiagramBoundsIndexesVisualData lists five members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesVisualData", connectorToolboxBrowsableAttribute);

				// DiagramItem here is a member name; it does not refer to the DiagramItem type
				// block above.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesVisualData", "DiagramItem",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsIndexesVisualData_DiagramItem_Property")),
					new System.ComponentModel.DisplayNameAttribute("DiagramItem"));
				// Top uses the key DiagramBoundsIndexesVisualData_Top_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesVisualData", "Top",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsIndexesVisualData_Top_Property")),
					new System.ComponentModel.DisplayNameAttribute("Top"));
				// Left uses the key DiagramBoundsIndexesVisualData_Left_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesVisualData", "Left",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsIndexesVisualData_Left_Property")),
					new System.ComponentModel.DisplayNameAttribute("Left"));
				// Right comes before Bottom in this block, unlike the top, left, bottom, right
				// order of DiagramBoundsManagerVisualData. Order has no effect on lookups.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesVisualData", "Right",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsIndexesVisualData_Right_Property")),
					new System.ComponentModel.DisplayNameAttribute("Right"));
				// Bottom uses the key DiagramBoundsIndexesVisualData_Bottom_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramBoundsIndexesVisualData", "Bottom",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramBoundsIndexesVisualData_Bottom_Property")),
					new System.ComponentModel.DisplayNameAttribute("Bottom"));

				// DrawingPanel is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DrawingPanel", connectorToolboxBrowsableAttribute);

				// The four item add and remove event-args types each expose Item, registered
				// separately per type.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemAddedEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramItemAddedEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemAddedEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemAddedEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramItemRemovedEventArgs has the same one-member structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemRemovedEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramItemRemovedEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemRemovedEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemRemovedEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramItemAddingEventArgs has the same one-member structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemAddingEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramItemAddingEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemAddingEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemAddingEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramItemRemovingEventArgs has the same one-member structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemRemovingEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramItemRemovingEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemRemovingEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemRemovingEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramSelectionChangedEventArgs lists two members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramSelectionChangedEventArgs", connectorToolboxBrowsableAttribute);

				// RemovedItems is registered before AddedItems; order has no effect.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramSelectionChangedEventArgs", "RemovedItems",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramSelectionChangedEventArgs_RemovedItems_Property")),
					new System.ComponentModel.DisplayNameAttribute("RemovedItems"));
				// AddedItems uses the key DiagramSelectionChangedEventArgs_AddedItems_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramSelectionChangedEventArgs", "AddedItems",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramSelectionChangedEventArgs_AddedItems_Property")),
					new System.ComponentModel.DisplayNameAttribute("AddedItems"));

				// DiagramResizeHandleBase lists one member, with no category.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramResizeHandleBase", connectorToolboxBrowsableAttribute);

				// UniformHeight uses the key DiagramResizeHandleBase_UniformHeight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramResizeHandleBase", "UniformHeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramResizeHandleBase_UniformHeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("UniformHeight"));

				// DiagramResizeHandle is registered at type level only; UniformHeight is listed on
				// DiagramResizeHandleBase, not here.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramResizeHandle", connectorToolboxBrowsableAttribute);

				// DiagramResizeHandleLine is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramResizeHandleLine", connectorToolboxBrowsableAttribute);

				// DiagramItemContentPresenter is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramItemContentPresenter", connectorToolboxBrowsableAttribute);

				// DiagramItemsCollection lists one member.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemsCollection", connectorToolboxBrowsableAttribute);

				// IsReadOnly uses the key DiagramItemsCollection_IsReadOnly_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramItemsCollection", "IsReadOnly",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramItemsCollection_IsReadOnly_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsReadOnly"));

				// DiagramConnectionPointPresenter lists four members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionPointPresenter", connectorToolboxBrowsableAttribute);

				// HighlightBrush uses the key
				// DiagramConnectionPointPresenter_HighlightBrush_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionPointPresenter", "HighlightBrush",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenter_HighlightBrush_Property")),
					new System.ComponentModel.DisplayNameAttribute("HighlightBrush"));
				// IsHighlighted uses the key
				// DiagramConnectionPointPresenter_IsHighlighted_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionPointPresenter", "IsHighlighted",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenter_IsHighlighted_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsHighlighted"));
				// Node uses the key DiagramConnectionPointPresenter_Node_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionPointPresenter", "Node",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenter_Node_Property")),
					new System.ComponentModel.DisplayNameAttribute("Node"));
				// ConnectionPoint uses the key
				// DiagramConnectionPointPresenter_ConnectionPoint_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionPointPresenter", "ConnectionPoint",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionPointPresenter_ConnectionPoint_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPoint"));

				// DiagramStringSettings has the longest member list of any type here: one text
				// member per string, all uncategorized.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", connectorToolboxBrowsableAttribute);

				// Each DiagramStringSettings entry follows the usual key pattern.
				// ToolboxHeaderText, for example, looks up
				// DiagramStringSettings_ToolboxHeaderText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ToolboxHeaderText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ToolboxHeaderText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ToolboxHeaderText"));
				// The context-menu header entries are registered one per header, each with its own
				// key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuGeneralHeaderText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuGeneralHeaderText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuGeneralHeaderText"));
				// ContextMenuShapeHeaderText uses the key
				// DiagramStringSettings_ContextMenuShapeHeaderText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeHeaderText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeHeaderText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeHeaderText"));
				// ContextMenuConnectionHeaderText uses the key
				// DiagramStringSettings_ContextMenuConnectionHeaderText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionHeaderText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionHeaderText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionHeaderText"));
				// ContextMenuSizeHeaderText uses the key
				// DiagramStringSettings_ContextMenuSizeHeaderText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuSizeHeaderText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuSizeHeaderText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuSizeHeaderText"));
				// ContextMenuTextHeaderText uses the key
				// DiagramStringSettings_ContextMenuTextHeaderText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuTextHeaderText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuTextHeaderText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuTextHeaderText"));
				// The shape text entries run from fill through the start-point coordinates.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeFillText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeFillText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeFillText"));
				// ContextMenuShapeOpacityText uses the key
				// DiagramStringSettings_ContextMenuShapeOpacityText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeOpacityText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeOpacityText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeOpacityText"));
				// ContextMenuShapeWidthText uses the key
				// DiagramStringSettings_ContextMenuShapeWidthText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeWidthText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeWidthText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeWidthText"));
				// ContextMenuShapeHeightText uses the key
				// DiagramStringSettings_ContextMenuShapeHeightText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeHeightText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeHeightText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeHeightText"));
				// ContextMenuShapeStartPointXText uses the key
				// DiagramStringSettings_ContextMenuShapeStartPointXText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeStartPointXText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeStartPointXText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeStartPointXText"));
				// ContextMenuShapeStartPointYText uses the key
				// DiagramStringSettings_ContextMenuShapeStartPointYText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuShapeStartPointYText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuShapeStartPointYText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuShapeStartPointYText"));
				// The connection coordinate entries come in X and Y pairs for the start and end
				// points.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionStartPointXText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionStartPointXText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionStartPointXText"));
				// ContextMenuConnectionStartPointYText uses the key
				// DiagramStringSettings_ContextMenuConnectionStartPointYText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionStartPointYText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionStartPointYText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionStartPointYText"));
				// ContextMenuConnectionEndPointXText uses the key
				// DiagramStringSettings_ContextMenuConnectionEndPointXText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionEndPointXText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionEndPointXText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionEndPointXText"));
				// ContextMenuConnectionEndPointYText uses the key
				// DiagramStringSettings_ContextMenuConnectionEndPointYText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionEndPointYText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionEndPointYText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionEndPointYText"));
				// The line text entries run from stroke through end size.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineStrokeText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineStrokeText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineStrokeText"));
				// ContextMenuLineThicknessText uses the key
				// DiagramStringSettings_ContextMenuLineThicknessText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineThicknessText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineThicknessText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineThicknessText"));
				// ContextMenuLineDashTypeText uses the key
				// DiagramStringSettings_ContextMenuLineDashTypeText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineDashTypeText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineDashTypeText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineDashTypeText"));
				// ContextMenuLineStartText uses the key
				// DiagramStringSettings_ContextMenuLineStartText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineStartText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineStartText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineStartText"));
				// ContextMenuLineEndText uses the key
				// DiagramStringSettings_ContextMenuLineEndText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineEndText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineEndText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineEndText"));
				// ContextMenuLineStartSizeText uses the key
				// DiagramStringSettings_ContextMenuLineStartSizeText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineStartSizeText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineStartSizeText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineStartSizeText"));
				// ContextMenuLineEndSizeText uses the key
				// DiagramStringSettings_ContextMenuLineEndSizeText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuLineEndSizeText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuLineEndSizeText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuLineEndSizeText"));
				// ContextMenuConnectionTypeStraightText and
				// ContextMenuConnectionTypeRightAngleText are two independent entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionTypeStraightText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionTypeStraightText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionTypeStraightText"));
				// ContextMenuConnectionTypeRightAngleText uses the key
				// DiagramStringSettings_ContextMenuConnectionTypeRightAngleText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuConnectionTypeRightAngleText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuConnectionTypeRightAngleText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuConnectionTypeRightAngleText"));
				// The clipboard and delete command texts follow, one entry each.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuCutCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuCutCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuCutCommandText"));
				// ContextMenuCopyCommandText uses the key
				// DiagramStringSettings_ContextMenuCopyCommandText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuCopyCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuCopyCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuCopyCommandText"));
				// ContextMenuPasteCommandText uses the key
				// DiagramStringSettings_ContextMenuPasteCommandText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuPasteCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuPasteCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuPasteCommandText"));
				// ContextMenuDeleteCommandText uses the key
				// DiagramStringSettings_ContextMenuDeleteCommandText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuDeleteCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuDeleteCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuDeleteCommandText"));
				// The z-order command texts appear twice, once as short Text members and again
				// below as FullText members. Each of the eight has its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuSendToBackCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuSendToBackCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuSendToBackCommandText"));
				// ContextMenuBringToFrontCommandText uses the key
				// DiagramStringSettings_ContextMenuBringToFrontCommandText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuBringToFrontCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuBringToFrontCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuBringToFrontCommandText"));
				// ContextMenuSendBackwardCommandText uses the key
				// DiagramStringSettings_ContextMenuSendBackwardCommandText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuSendBackwardCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuSendBackwardCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuSendBackwardCommandText"));
				// ContextMenuBringForwardCommandText uses the key
				// DiagramStringSettings_ContextMenuBringForwardCommandText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuBringForwardCommandText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuBringForwardCommandText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuBringForwardCommandText"));
				// The FullText variants start here, in the same send-to-back, bring-to-front,
				// send-backward, bring-forward order as the short ones.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuSendToBackCommandFullText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuSendToBackCommandFullText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuSendToBackCommandFullText"));
				// ContextMenuBringToFrontCommandFullText uses the key
				// DiagramStringSettings_ContextMenuBringToFrontCommandFullText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuBringToFrontCommandFullText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuBringToFrontCommandFullText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuBringToFrontCommandFullText"));
				// ContextMenuSendBackwardCommandFullText uses the key
				// DiagramStringSettings_ContextMenuSendBackwardCommandFullText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuSendBackwardCommandFullText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuSendBackwardCommandFullText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuSendBackwardCommandFullText"));
				// ContextMenuBringForwardCommandFullText uses the key
				// DiagramStringSettings_ContextMenuBringForwardCommandFullText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ContextMenuBringForwardCommandFullText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ContextMenuBringForwardCommandFullText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ContextMenuBringForwardCommandFullText"));
				// MaintainAspectRatioText uses the key
				// DiagramStringSettings_MaintainAspectRatioText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "MaintainAspectRatioText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_MaintainAspectRatioText_Property")),
					new System.ComponentModel.DisplayNameAttribute("MaintainAspectRatioText"));
				// ConnectionText is the last DiagramStringSettings entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramStringSettings", "ConnectionText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramStringSettings_ConnectionText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionText"));

				// The definition types start here. None of their members is categorized, unlike
				// the XamDiagram members that hold them.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionPointDefinition", connectorToolboxBrowsableAttribute);

				// TargetType appears on ConnectionPointDefinition, ConnectionSourceDefinition and
				// NodeDefinition, each time under that type's own key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionPointDefinition", "TargetType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionPointDefinition_TargetType_Property")),
					new System.ComponentModel.DisplayNameAttribute("TargetType"));
				// NameMemberPath uses the key ConnectionPointDefinition_NameMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionPointDefinition", "NameMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionPointDefinition_NameMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("NameMemberPath"));
				// PositionMemberPath uses the key
				// ConnectionPointDefinition_PositionMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionPointDefinition", "PositionMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionPointDefinition_PositionMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("PositionMemberPath"));

				// ConnectionSourceDefinition lists eight members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", connectorToolboxBrowsableAttribute);

				// TargetType uses the key ConnectionSourceDefinition_TargetType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "TargetType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_TargetType_Property")),
					new System.ComponentModel.DisplayNameAttribute("TargetType"));
				// The node member paths and node key member paths are four separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "StartNodeMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_StartNodeMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNodeMemberPath"));
				// EndNodeMemberPath uses the key
				// ConnectionSourceDefinition_EndNodeMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "EndNodeMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_EndNodeMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNodeMemberPath"));
				// StartNodeKeyMemberPath uses the key
				// ConnectionSourceDefinition_StartNodeKeyMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "StartNodeKeyMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_StartNodeKeyMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNodeKeyMemberPath"));
				// EndNodeKeyMemberPath uses the key
				// ConnectionSourceDefinition_EndNodeKeyMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "EndNodeKeyMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_EndNodeKeyMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNodeKeyMemberPath"));
				// StartNodeConnectionPointNameMemberPath uses the key
				// ConnectionSourceDefinition_StartNodeConnectionPointNameMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "StartNodeConnectionPointNameMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_StartNodeConnectionPointNameMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartNodeConnectionPointNameMemberPath"));
				// EndNodeConnectionPointNameMemberPath uses the key
				// ConnectionSourceDefinition_EndNodeConnectionPointNameMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "EndNodeConnectionPointNameMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_EndNodeConnectionPointNameMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndNodeConnectionPointNameMemberPath"));
				// DisplayMemberPath also appears on NodeDefinition, under that type's key.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionSourceDefinition", "DisplayMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionSourceDefinition_DisplayMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("DisplayMemberPath"));

				// ConnectionDefinitionBase lists one member. Entries are keyed by exact type name,
				// so types that derive from it do not pick up this entry from the table itself.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionDefinitionBase", connectorToolboxBrowsableAttribute);

				// ConnectionStyle uses the key ConnectionDefinitionBase_ConnectionStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionDefinitionBase", "ConnectionStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionDefinitionBase_ConnectionStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionStyle"));

				// ConnectionPointDefinitionCollection is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionPointDefinitionCollection", connectorToolboxBrowsableAttribute);

				// NodeDefinitionCollection is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinitionCollection", connectorToolboxBrowsableAttribute);

				// ConnectionDefinition lists two members of its own: the start and end target
				// types.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionDefinition", connectorToolboxBrowsableAttribute);

				// StartTargetType uses the key ConnectionDefinition_StartTargetType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionDefinition", "StartTargetType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionDefinition_StartTargetType_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartTargetType"));
				// EndTargetType uses the key ConnectionDefinition_EndTargetType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.ConnectionDefinition", "EndTargetType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("ConnectionDefinition_EndTargetType_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndTargetType"));

				// NodeDefinition lists six members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", connectorToolboxBrowsableAttribute);

				// TargetType uses the key NodeDefinition_TargetType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "TargetType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_TargetType_Property")),
					new System.ComponentModel.DisplayNameAttribute("TargetType"));
				// NodeStyle uses the key NodeDefinition_NodeStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "NodeStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_NodeStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeStyle"));
				// ConnectionPointsMemberPath uses the key
				// NodeDefinition_ConnectionPointsMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "ConnectionPointsMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_ConnectionPointsMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionPointsMemberPath"));
				// ChildrenMemberPath and ChildKeysMemberPath are separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "ChildrenMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_ChildrenMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("ChildrenMemberPath"));
				// ChildKeysMemberPath uses the key NodeDefinition_ChildKeysMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "ChildKeysMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_ChildKeysMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("ChildKeysMemberPath"));
				// DisplayMemberPath uses the key NodeDefinition_DisplayMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "DisplayMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_DisplayMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("DisplayMemberPath"));
				// KeyMemberPath uses the key NodeDefinition_KeyMemberPath_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.NodeDefinition", "KeyMemberPath",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("NodeDefinition_KeyMemberPath_Property")),
					new System.ComponentModel.DisplayNameAttribute("KeyMemberPath"));

				// DiagramCapSizeHelper is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramCapSizeHelper", connectorToolboxBrowsableAttribute);

				// DiagramOptionsPaneDataContext has a long uncategorized member list, from Mode
				// through IsContentReadOnly.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", connectorToolboxBrowsableAttribute);

				// Mode uses the key DiagramOptionsPaneDataContext_Mode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Mode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Mode_Property")),
					new System.ComponentModel.DisplayNameAttribute("Mode"));
				// Items uses the key DiagramOptionsPaneDataContext_Items_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Items",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Items_Property")),
					new System.ComponentModel.DisplayNameAttribute("Items"));
				// Fill, Stroke, StrokeThickness and StrokeDashArray repeat DiagramItem member
				// names, here without a category.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Fill",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Fill_Property")),
					new System.ComponentModel.DisplayNameAttribute("Fill"));
				// Stroke uses the key DiagramOptionsPaneDataContext_Stroke_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Stroke",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Stroke_Property")),
					new System.ComponentModel.DisplayNameAttribute("Stroke"));
				// StrokeThickness uses the key
				// DiagramOptionsPaneDataContext_StrokeThickness_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "StrokeThickness",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_StrokeThickness_Property")),
					new System.ComponentModel.DisplayNameAttribute("StrokeThickness"));
				// StrokeDashArray uses the key
				// DiagramOptionsPaneDataContext_StrokeDashArray_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "StrokeDashArray",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_StrokeDashArray_Property")),
					new System.ComponentModel.DisplayNameAttribute("StrokeDashArray"));
				// Text uses the key DiagramOptionsPaneDataContext_Text_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Text",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Text_Property")),
					new System.ComponentModel.DisplayNameAttribute("Text"));
				// The size and position members follow: Width, Height, X, Y.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramOptionsPaneDataContext_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// X uses the key DiagramOptionsPaneDataContext_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramOptionsPaneDataContext_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// The start and end coordinates are four separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "StartX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_StartX_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartX"));
				// StartY uses the key DiagramOptionsPaneDataContext_StartY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "StartY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_StartY_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartY"));
				// EndX uses the key DiagramOptionsPaneDataContext_EndX_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "EndX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_EndX_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndX"));
				// EndY uses the key DiagramOptionsPaneDataContext_EndY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "EndY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_EndY_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndY"));
				// Opacity uses the key DiagramOptionsPaneDataContext_Opacity_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Opacity",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Opacity_Property")),
					new System.ComponentModel.DisplayNameAttribute("Opacity"));
				// FontFamily and FontSize come here; FontWeight, FontStyle and FontBrush are
				// registered further down, after the cap and connection entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "FontFamily",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_FontFamily_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontFamily"));
				// FontSize uses the key DiagramOptionsPaneDataContext_FontSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "FontSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_FontSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontSize"));
				// The cap entries alternate type and size for the start, then for the end.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "StartCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_StartCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapType"));
				// StartCapSize uses the key DiagramOptionsPaneDataContext_StartCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "StartCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_StartCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("StartCapSize"));
				// EndCapType uses the key DiagramOptionsPaneDataContext_EndCapType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "EndCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_EndCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapType"));
				// EndCapSize uses the key DiagramOptionsPaneDataContext_EndCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "EndCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_EndCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("EndCapSize"));
				// ConnectionType uses the key
				// DiagramOptionsPaneDataContext_ConnectionType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "ConnectionType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_ConnectionType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionType"));
				// FontWeight uses the key DiagramOptionsPaneDataContext_FontWeight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "FontWeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_FontWeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontWeight"));
				// FontStyle uses the key DiagramOptionsPaneDataContext_FontStyle_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "FontStyle",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_FontStyle_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontStyle"));
				// FontBrush uses the key DiagramOptionsPaneDataContext_FontBrush_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "FontBrush",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_FontBrush_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontBrush"));
				// MaintainAspectRatio uses the key
				// DiagramOptionsPaneDataContext_MaintainAspectRatio_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "MaintainAspectRatio",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_MaintainAspectRatio_Property")),
					new System.ComponentModel.DisplayNameAttribute("MaintainAspectRatio"));
				// IsColorPickerDropDownOpened uses the key
				// DiagramOptionsPaneDataContext_IsColorPickerDropDownOpened_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "IsColorPickerDropDownOpened",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_IsColorPickerDropDownOpened_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsColorPickerDropDownOpened"));
				// Error uses the key DiagramOptionsPaneDataContext_Error_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "Error",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_Error_Property")),
					new System.ComponentModel.DisplayNameAttribute("Error"));
				// IsBold and IsItalic are separate entries from FontWeight and FontStyle above.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "IsBold",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_IsBold_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsBold"));
				// IsItalic uses the key DiagramOptionsPaneDataContext_IsItalic_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "IsItalic",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_IsItalic_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsItalic"));
				// The two Resolved members are separate from the AllowResize and AllowEdit entries
				// on XamDiagram and DiagramItem.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "AllowResizeResolved",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_AllowResizeResolved_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowResizeResolved"));
				// AllowEditResolved uses the key
				// DiagramOptionsPaneDataContext_AllowEditResolved_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "AllowEditResolved",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_AllowEditResolved_Property")),
					new System.ComponentModel.DisplayNameAttribute("AllowEditResolved"));
				// IsContentReadOnly is the last DiagramOptionsPaneDataContext entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPaneDataContext", "IsContentReadOnly",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneDataContext_IsContentReadOnly_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsContentReadOnly"));

				// DiagramOptionsPaneVisualData lists its own members with mostly different names
				// from the data-context type above. Most of them carry an Item, Node or Connection
				// prefix.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", connectorToolboxBrowsableAttribute);

				// Width uses the key DiagramOptionsPaneVisualData_Width_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramOptionsPaneVisualData_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// X uses the key DiagramOptionsPaneVisualData_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramOptionsPaneVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));
				// The four Is...Enabled entries cover cut, copy, paste and delete, one entry each.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsCutEnabled",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsCutEnabled_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsCutEnabled"));
				// IsCopyEnabled uses the key DiagramOptionsPaneVisualData_IsCopyEnabled_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsCopyEnabled",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsCopyEnabled_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsCopyEnabled"));
				// IsPasteEnabled uses the key
				// DiagramOptionsPaneVisualData_IsPasteEnabled_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsPasteEnabled",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsPasteEnabled_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsPasteEnabled"));
				// IsDeleteEnabled uses the key
				// DiagramOptionsPaneVisualData_IsDeleteEnabled_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsDeleteEnabled",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsDeleteEnabled_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsDeleteEnabled"));
				// The Node-prefixed size and position entries follow.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "NodeWidth",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_NodeWidth_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeWidth"));
				// NodeHeight uses the key DiagramOptionsPaneVisualData_NodeHeight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "NodeHeight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_NodeHeight_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeHeight"));
				// NodeX uses the key DiagramOptionsPaneVisualData_NodeX_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "NodeX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_NodeX_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeX"));
				// NodeY uses the key DiagramOptionsPaneVisualData_NodeY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "NodeY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_NodeY_Property")),
					new System.ComponentModel.DisplayNameAttribute("NodeY"));
				// The Connection-prefixed coordinate entries follow.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionStartX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionStartX_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionStartX"));
				// ConnectionStartY uses the key
				// DiagramOptionsPaneVisualData_ConnectionStartY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionStartY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionStartY_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionStartY"));
				// ConnectionEndX uses the key
				// DiagramOptionsPaneVisualData_ConnectionEndX_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionEndX",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionEndX_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionEndX"));
				// ConnectionEndY uses the key
				// DiagramOptionsPaneVisualData_ConnectionEndY_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionEndY",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionEndY_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionEndY"));
				// The connection cap entries alternate type and size for the start, then for the
				// end.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionStartCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionStartCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionStartCapType"));
				// ConnectionStartCapSize uses the key
				// DiagramOptionsPaneVisualData_ConnectionStartCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionStartCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionStartCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionStartCapSize"));
				// ConnectionEndCapType uses the key
				// DiagramOptionsPaneVisualData_ConnectionEndCapType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionEndCapType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionEndCapType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionEndCapType"));
				// ConnectionEndCapSize uses the key
				// DiagramOptionsPaneVisualData_ConnectionEndCapSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ConnectionEndCapSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ConnectionEndCapSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionEndCapSize"));
				// The Item-prefixed appearance entries follow.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemFill",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemFill_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemFill"));
				// ItemOpacity uses the key DiagramOptionsPaneVisualData_ItemOpacity_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemOpacity",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemOpacity_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemOpacity"));
				// ItemStroke uses the key DiagramOptionsPaneVisualData_ItemStroke_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemStroke",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemStroke_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemStroke"));
				// ItemStrokeThickness uses the key
				// DiagramOptionsPaneVisualData_ItemStrokeThickness_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemStrokeThickness",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemStrokeThickness_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemStrokeThickness"));
				// ItemDashType uses the key DiagramOptionsPaneVisualData_ItemDashType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemDashType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemDashType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemDashType"));
				// ItemText uses the key DiagramOptionsPaneVisualData_ItemText_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemText",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemText_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemText"));
				// ItemFontFamily uses the key
				// DiagramOptionsPaneVisualData_ItemFontFamily_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemFontFamily",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemFontFamily_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemFontFamily"));
				// ItemFontSize uses the key DiagramOptionsPaneVisualData_ItemFontSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemFontSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemFontSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemFontSize"));
				// ItemTextColor uses the key DiagramOptionsPaneVisualData_ItemTextColor_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "ItemTextColor",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_ItemTextColor_Property")),
					new System.ComponentModel.DisplayNameAttribute("ItemTextColor"));
				// IsTextBold and IsTextItalic are separate entries.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsTextBold",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsTextBold_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsTextBold"));
				// IsTextItalic uses the key DiagramOptionsPaneVisualData_IsTextItalic_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsTextItalic",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsTextItalic_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsTextItalic"));
				// IsConnectionStraight uses the key
				// DiagramOptionsPaneVisualData_IsConnectionStraight_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsConnectionStraight",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsConnectionStraight_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsConnectionStraight"));
				// IsVisible is the last DiagramOptionsPaneVisualData entry.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneVisualData", "IsVisible",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneVisualData_IsVisible_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsVisible"));

				// DiagramOptionsPaneButtonVisualData lists five members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneButtonVisualData", connectorToolboxBrowsableAttribute);

				// IsVisible uses the key DiagramOptionsPaneButtonVisualData_IsVisible_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneButtonVisualData", "IsVisible",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneButtonVisualData_IsVisible_Property")),
					new System.ComponentModel.DisplayNameAttribute("IsVisible"));
				// Width uses the key DiagramOptionsPaneButtonVisualData_Width_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneButtonVisualData", "Width",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneButtonVisualData_Width_Property")),
					new System.ComponentModel.DisplayNameAttribute("Width"));
				// Height uses the key DiagramOptionsPaneButtonVisualData_Height_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneButtonVisualData", "Height",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneButtonVisualData_Height_Property")),
					new System.ComponentModel.DisplayNameAttribute("Height"));
				// X uses the key DiagramOptionsPaneButtonVisualData_X_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneButtonVisualData", "X",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneButtonVisualData_X_Property")),
					new System.ComponentModel.DisplayNameAttribute("X"));
				// Y uses the key DiagramOptionsPaneButtonVisualData_Y_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.VisualData.DiagramOptionsPaneButtonVisualData", "Y",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPaneButtonVisualData_Y_Property")),
					new System.ComponentModel.DisplayNameAttribute("Y"));

				// The four converter types from here on are registered at type level only, with
				// the common argument set.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramNodeOptionsVisibilityConverter", connectorToolboxBrowsableAttribute);

				// DiagramConnectionOptionsVisibilityConverter is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionOptionsVisibilityConverter", connectorToolboxBrowsableAttribute);

				// DiagramConnectionCapTypeToSizeConverter is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionCapTypeToSizeConverter", connectorToolboxBrowsableAttribute);

				// DiagramConnectionTypeConverter is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionTypeConverter", connectorToolboxBrowsableAttribute);

				// DiagramOptionsPane lists three members.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPane", connectorToolboxBrowsableAttribute);

				// Diagram uses the key DiagramOptionsPane_Diagram_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPane", "Diagram",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPane_Diagram_Property")),
					new System.ComponentModel.DisplayNameAttribute("Diagram"));
				// StrokeDashArrays uses the key DiagramOptionsPane_StrokeDashArrays_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPane", "StrokeDashArrays",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPane_StrokeDashArrays_Property")),
					new System.ComponentModel.DisplayNameAttribute("StrokeDashArrays"));
				// FontSizes uses the key DiagramOptionsPane_FontSizes_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramOptionsPane", "FontSizes",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramOptionsPane_FontSizes_Property")),
					new System.ComponentModel.DisplayNameAttribute("FontSizes"));

				// The node moving and moved event-args types list the same three member names,
				// each under its own type key.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovingEventArgs", connectorToolboxBrowsableAttribute);

				// Node uses the key DiagramNodeMovingEventArgs_Node_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovingEventArgs", "Node",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeMovingEventArgs_Node_Property")),
					new System.ComponentModel.DisplayNameAttribute("Node"));
				// OldPosition uses the key DiagramNodeMovingEventArgs_OldPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovingEventArgs", "OldPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeMovingEventArgs_OldPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldPosition"));
				// NewPosition uses the key DiagramNodeMovingEventArgs_NewPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovingEventArgs", "NewPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeMovingEventArgs_NewPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewPosition"));

				// DiagramNodeMovedEventArgs mirrors the block above.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovedEventArgs", connectorToolboxBrowsableAttribute);

				// Node uses the key DiagramNodeMovedEventArgs_Node_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovedEventArgs", "Node",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeMovedEventArgs_Node_Property")),
					new System.ComponentModel.DisplayNameAttribute("Node"));
				// OldPosition uses the key DiagramNodeMovedEventArgs_OldPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovedEventArgs", "OldPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeMovedEventArgs_OldPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldPosition"));
				// NewPosition uses the key DiagramNodeMovedEventArgs_NewPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeMovedEventArgs", "NewPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeMovedEventArgs_NewPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewPosition"));

				// The connection moving and moved event-args types each list Connection plus old
				// and new start and end positions.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovingEventArgs", connectorToolboxBrowsableAttribute);

				// Connection uses the key DiagramConnectionMovingEventArgs_Connection_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovingEventArgs", "Connection",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovingEventArgs_Connection_Property")),
					new System.ComponentModel.DisplayNameAttribute("Connection"));
				// OldStartPosition uses the key
				// DiagramConnectionMovingEventArgs_OldStartPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovingEventArgs", "OldStartPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovingEventArgs_OldStartPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldStartPosition"));
				// NewStartPosition uses the key
				// DiagramConnectionMovingEventArgs_NewStartPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovingEventArgs", "NewStartPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovingEventArgs_NewStartPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewStartPosition"));
				// OldEndPosition uses the key
				// DiagramConnectionMovingEventArgs_OldEndPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovingEventArgs", "OldEndPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovingEventArgs_OldEndPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldEndPosition"));
				// NewEndPosition uses the key
				// DiagramConnectionMovingEventArgs_NewEndPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovingEventArgs", "NewEndPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovingEventArgs_NewEndPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewEndPosition"));

				// DiagramConnectionMovedEventArgs mirrors the block above.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovedEventArgs", connectorToolboxBrowsableAttribute);

				// Connection uses the key DiagramConnectionMovedEventArgs_Connection_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovedEventArgs", "Connection",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovedEventArgs_Connection_Property")),
					new System.ComponentModel.DisplayNameAttribute("Connection"));
				// OldStartPosition uses the key
				// DiagramConnectionMovedEventArgs_OldStartPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovedEventArgs", "OldStartPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovedEventArgs_OldStartPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldStartPosition"));
				// NewStartPosition uses the key
				// DiagramConnectionMovedEventArgs_NewStartPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovedEventArgs", "NewStartPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovedEventArgs_NewStartPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewStartPosition"));
				// OldEndPosition uses the key
				// DiagramConnectionMovedEventArgs_OldEndPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovedEventArgs", "OldEndPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovedEventArgs_OldEndPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldEndPosition"));
				// NewEndPosition uses the key
				// DiagramConnectionMovedEventArgs_NewEndPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionMovedEventArgs", "NewEndPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionMovedEventArgs_NewEndPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewEndPosition"));

				// The node resizing and resized event-args types each list Node plus old and new
				// size and position.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizingEventArgs", connectorToolboxBrowsableAttribute);

				// Node uses the key DiagramNodeResizingEventArgs_Node_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizingEventArgs", "Node",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizingEventArgs_Node_Property")),
					new System.ComponentModel.DisplayNameAttribute("Node"));
				// OldSize uses the key DiagramNodeResizingEventArgs_OldSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizingEventArgs", "OldSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizingEventArgs_OldSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldSize"));
				// NewSize uses the key DiagramNodeResizingEventArgs_NewSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizingEventArgs", "NewSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizingEventArgs_NewSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewSize"));
				// OldPosition uses the key DiagramNodeResizingEventArgs_OldPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizingEventArgs", "OldPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizingEventArgs_OldPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldPosition"));
				// NewPosition uses the key DiagramNodeResizingEventArgs_NewPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizingEventArgs", "NewPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizingEventArgs_NewPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewPosition"));

				// DiagramNodeResizedEventArgs mirrors the block above.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizedEventArgs", connectorToolboxBrowsableAttribute);

				// Node uses the key DiagramNodeResizedEventArgs_Node_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizedEventArgs", "Node",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizedEventArgs_Node_Property")),
					new System.ComponentModel.DisplayNameAttribute("Node"));
				// OldSize uses the key DiagramNodeResizedEventArgs_OldSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizedEventArgs", "OldSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizedEventArgs_OldSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldSize"));
				// NewSize uses the key DiagramNodeResizedEventArgs_NewSize_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizedEventArgs", "NewSize",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizedEventArgs_NewSize_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewSize"));
				// OldPosition uses the key DiagramNodeResizedEventArgs_OldPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizedEventArgs", "OldPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizedEventArgs_OldPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldPosition"));
				// NewPosition uses the key DiagramNodeResizedEventArgs_NewPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramNodeResizedEventArgs", "NewPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramNodeResizedEventArgs_NewPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewPosition"));

				// The connecting and connected event-args types each list seven members in the
				// same order.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", connectorToolboxBrowsableAttribute);

				// Connection uses the key
				// DiagramConnectionConnectingEventArgs_Connection_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "Connection",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_Connection_Property")),
					new System.ComponentModel.DisplayNameAttribute("Connection"));
				// ConnectionHandleType uses the key
				// DiagramConnectionConnectingEventArgs_ConnectionHandleType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "ConnectionHandleType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_ConnectionHandleType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionHandleType"));
				// OldNode uses the key DiagramConnectionConnectingEventArgs_OldNode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "OldNode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_OldNode_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldNode"));
				// NewNode uses the key DiagramConnectionConnectingEventArgs_NewNode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "NewNode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_NewNode_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewNode"));
				// OldPosition uses the key
				// DiagramConnectionConnectingEventArgs_OldPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "OldPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_OldPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldPosition"));
				// OldNodeConnectionPointName uses the key
				// DiagramConnectionConnectingEventArgs_OldNodeConnectionPointName_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "OldNodeConnectionPointName",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_OldNodeConnectionPointName_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldNodeConnectionPointName"));
				// NewPosition uses the key
				// DiagramConnectionConnectingEventArgs_NewPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "NewPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_NewPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewPosition"));
				// NewNodeConnectionPointName uses the key
				// DiagramConnectionConnectingEventArgs_NewNodeConnectionPointName_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectingEventArgs", "NewNodeConnectionPointName",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectingEventArgs_NewNodeConnectionPointName_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewNodeConnectionPointName"));

				// DiagramConnectionConnectedEventArgs mirrors the block above, member for member.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", connectorToolboxBrowsableAttribute);

				// Connection uses the key DiagramConnectionConnectedEventArgs_Connection_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "Connection",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_Connection_Property")),
					new System.ComponentModel.DisplayNameAttribute("Connection"));
				// ConnectionHandleType uses the key
				// DiagramConnectionConnectedEventArgs_ConnectionHandleType_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "ConnectionHandleType",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_ConnectionHandleType_Property")),
					new System.ComponentModel.DisplayNameAttribute("ConnectionHandleType"));
				// OldNode uses the key DiagramConnectionConnectedEventArgs_OldNode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "OldNode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_OldNode_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldNode"));
				// NewNode uses the key DiagramConnectionConnectedEventArgs_NewNode_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "NewNode",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_NewNode_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewNode"));
				// OldPosition uses the key
				// DiagramConnectionConnectedEventArgs_OldPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "OldPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_OldPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldPosition"));
				// OldNodeConnectionPointName uses the key
				// DiagramConnectionConnectedEventArgs_OldNodeConnectionPointName_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "OldNodeConnectionPointName",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_OldNodeConnectionPointName_Property")),
					new System.ComponentModel.DisplayNameAttribute("OldNodeConnectionPointName"));
				// NewPosition uses the key
				// DiagramConnectionConnectedEventArgs_NewPosition_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "NewPosition",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_NewPosition_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewPosition"));
				// NewNodeConnectionPointName uses the key
				// DiagramConnectionConnectedEventArgs_NewNodeConnectionPointName_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramConnectionConnectedEventArgs", "NewNodeConnectionPointName",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramConnectionConnectedEventArgs_NewNodeConnectionPointName_Property")),
					new System.ComponentModel.DisplayNameAttribute("NewNodeConnectionPointName"));

				// The four edit-mode event-args types each list Item alone, registered separately
				// per type.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeEnteringEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramEditModeEnteringEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeEnteringEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramEditModeEnteringEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramEditModeEnteredEventArgs has the same one-member structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeEnteredEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramEditModeEnteredEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeEnteredEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramEditModeEnteredEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramEditModeExitingEventArgs has the same one-member structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeExitingEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramEditModeExitingEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeExitingEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramEditModeExitingEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// DiagramEditModeExitedEventArgs has the same one-member structure.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeExitedEventArgs", connectorToolboxBrowsableAttribute);

				// Item uses the key DiagramEditModeExitedEventArgs_Item_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramEditModeExitedEventArgs", "Item",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramEditModeExitedEventArgs_Item_Property")),
					new System.ComponentModel.DisplayNameAttribute("Item"));

				// The command executing and executed event-args types each list Command and
				// CommandParameter.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommandExecutingEventArgs", connectorToolboxBrowsableAttribute);

				// Command uses the key DiagramCommandExecutingEventArgs_Command_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommandExecutingEventArgs", "Command",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommandExecutingEventArgs_Command_Property")),
					new System.ComponentModel.DisplayNameAttribute("Command"));
				// CommandParameter uses the key
				// DiagramCommandExecutingEventArgs_CommandParameter_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommandExecutingEventArgs", "CommandParameter",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommandExecutingEventArgs_CommandParameter_Property")),
					new System.ComponentModel.DisplayNameAttribute("CommandParameter"));

				// DiagramCommandExecutedEventArgs mirrors the block above.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommandExecutedEventArgs", connectorToolboxBrowsableAttribute);

				// Command uses the key DiagramCommandExecutedEventArgs_Command_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommandExecutedEventArgs", "Command",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommandExecutedEventArgs_Command_Property")),
					new System.ComponentModel.DisplayNameAttribute("Command"));
				// CommandParameter uses the key
				// DiagramCommandExecutedEventArgs_CommandParameter_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramCommandExecutedEventArgs", "CommandParameter",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("DiagramCommandExecutedEventArgs_CommandParameter_Property")),
					new System.ComponentModel.DisplayNameAttribute("CommandParameter"));

				// DiagramConnectionHandle is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DiagramConnectionHandle", connectorToolboxBrowsableAttribute);

				// FallbackFontFamilyConverter lists one member.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.FallbackFontFamilyConverter", connectorToolboxBrowsableAttribute);

				// FallbackFontFamily uses the key
				// FallbackFontFamilyConverter_FallbackFontFamily_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.FallbackFontFamilyConverter", "FallbackFontFamily",
					new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FallbackFontFamilyConverter_FallbackFontFamily_Property")),
					new System.ComponentModel.DisplayNameAttribute("FallbackFontFamily"));

				// SolidColorBrushToColorConverter is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.SolidColorBrushToColorConverter", connectorToolboxBrowsableAttribute);

				// DoubleCollectionToStringConverter is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.Primitives.DoubleCollectionToStringConverter", connectorToolboxBrowsableAttribute);

				// The automation peer types sit in a separate AutomationPeers namespace, not under
				// Controls.Charts, so their full names differ in the namespace part. Each gets
				// only the type-level attribute.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.DiagramConnectionAutomationPeer", connectorToolboxBrowsableAttribute);

				// DiagramItemAutomationPeer is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.DiagramItemAutomationPeer", connectorToolboxBrowsableAttribute);

				// DiagramNodeAutomationPeer is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.DiagramNodeAutomationPeer", connectorToolboxBrowsableAttribute);

				// XamDiagramAutomationPeer passes the common argument set with the third argument
				// true, unlike XamDiagram itself.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.XamDiagramAutomationPeer", connectorToolboxBrowsableAttribute);

				// XamDiagramToolboxAutomationPeer also passes the third argument as true, unlike
				// XamDiagramToolbox.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.XamDiagramToolboxAutomationPeer", connectorToolboxBrowsableAttribute);

				// DiagramOptionsPaneAutomationPeer is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.DiagramOptionsPaneAutomationPeer", connectorToolboxBrowsableAttribute);

				// DiagramToolboxCategoryItemAutomationPeer is registered at type level only.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.DiagramToolboxCategoryItemAutomationPeer", connectorToolboxBrowsableAttribute);

				// DiagramToolboxItemsPanel is the last type registered inline; it gets only the
				// type-level attribute.
				connectorToolboxBrowsableAttribute = ConstructToolboxBrowsableAttribute(isDesignEnvironment, appAssemblyBoundType != null, true, false, !string.IsNullOrEmpty(string.Empty));
				builder.AddCustomAttributes("Infragistics.Controls.Charts.DiagramToolboxItemsPanel", connectorToolboxBrowsableAttribute);

				// The class's AddCustomAttributes overload receives the builder only after every
				// inline entry has been added. Anything it registers therefore lands in the same
				// table as the entries above, and it must be called before CreateTable to take
				// effect.
				AddCustomAttributes(builder);
                // CreateTable turns everything collected so far into the returned table. The
                // builder is a local, so nothing added to it can reach a table from another read
                // of this property.
                return builder.CreateTable();
            }
        }
    }
}
