/*
 * Builds the design-time attribute table that a designer host obtains through
 * IProvideAttributeTable. It attaches browsable, toolbox-category, description, display-name and
 * category attributes to the gantt control and many supporting types, each named by a fully
 * qualified type-name string. Each read of AttributeTable first derives two flags: whether the
 * host process is devenv.exe, and whether ToolboxBrowsableBehaviorType is set. Both flags go into
 * every ConstructToolboxBrowsableAttribute call. The getter then walks one long fixed sequence
 * into a single AttributeTableBuilder, passes that builder to the partial class's
 * AddCustomAttributes, and only then creates the table, so the hook's additions are included.
 */
using System;
using System.Text;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.ComponentModel;
using System.Diagnostics;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using System.Windows;
using Microsoft.VisualStudio.DesignTools.Extensibility.Features;
using Microsoft.VisualStudio.DesignTools.Interaction.Commands;
using Microsoft.VisualStudio.DesignTools.Interaction.ComponentModel;

namespace Infragistics.Controls.Schedules.XamGanttDesign
{
   internal partial class MetadataStore : IProvideAttributeTable
	{
        #region Properties

        /// <summary>
        /// Each get creates a new AttributeTableBuilder and a new table; nothing here is cached, so
        /// every read repeats the process check and every SR.GetString lookup below. Type and
        /// member names are plain strings that the compiler never checks. Renaming a control
        /// property without editing its entry here leaves the stale name in the table. Each type
        /// string must also carry the full namespace, including the Primitives segment for the
        /// types that live there, or it names a different type.
        /// </summary>
        public AttributeTable AttributeTable{
			get {
				// True only when the current process's main module is named devenv.exe. It is
				// computed once per get and passed unchanged into every browsable-attribute call
				// below, so all types in one table see the same value.
				bool isDevenv;
				// The using block disposes the Process object right after the module name is read.
				// String.Equals(string) compares ordinally and case-sensitively, so a main module
				// reported as DEVENV.EXE yields false, as does any other host executable name.
				using (Process currentProcess = Process.GetCurrentProcess())
					isDevenv = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // True whenever ToolboxBrowsableBehaviorType is non-null. Like isDevenv, it is
                // read once per get and reused for every type, so a change to that member takes
                // effect only on the next read of AttributeTable.
                bool undocumented = ToolboxBrowsableBehaviorType != null;
				// This is the one accumulator for the whole getter. Every registration below adds
				// to it in source order, the partial-class hook receives it near the end, and the
				// table is produced from it only by the final CreateTable call.
				AttributeTableBuilder builder = new AttributeTableBuilder();
				
				// The local is reassigned right before each type's registration, so every type
				// receives its own attribute object from a fresh
				// ConstructToolboxBrowsableAttribute call. Reassigning the local does not touch
				// the object already handed to the builder for the previous type, so no type ends
				// up sharing another's instance.
				Attribute BrowsableAttribute = null;
				
				// This XamGantt call is the only one in the getter whose third argument is false;
				// every later call passes true. Its fifth argument is true only when the
				// XamGanttAssetLibrary resource string is neither null nor empty. That same string
				// becomes the toolbox category on the next line, so both attributes follow one
				// resource entry.
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, false, false, !String.IsNullOrEmpty(SR.GetString("XamGanttAssetLibrary")));
				// Registers both type-level attributes in one call: the browsable attribute built
				// above and a ToolboxCategoryAttribute whose text is the XamGanttAssetLibrary
				// resource string. XamGantt is the only type in this table given a toolbox
				// category, so it is the single entry whose toolbox placement depends on that
				// resource.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", BrowsableAttribute, new ToolboxCategoryAttribute(SR.GetString("XamGanttAssetLibrary")));
				// Each XamGantt member entry carries three attributes. The DescriptionAttribute
				// text is looked up under the key <Type>_<Member>_Property; for ViewKey that is
				// XamGantt_ViewKey_Property. The DisplayNameAttribute equals the member name. The
				// category comes from DesignMetadataHelper.CreateCategory, given the
				// XamGantt_Properties resource string and the owning type name. A member added to
				// this block needs a resource under its key, or its description is whatever
				// SR.GetString yields for an absent key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ViewKey", new DescriptionAttribute(SR.GetString("XamGantt_ViewKey_Property")), new DisplayNameAttribute("ViewKey"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "View", new DescriptionAttribute(SR.GetString("XamGantt_View_Property")), new DisplayNameAttribute("View"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				// ManualValueTextBlockStyle and ExpansionIndicatorStyle follow the same
				// three-attribute pattern. The display name is a separate literal rather than
				// something derived from the key. Renaming a member therefore means updating three
				// strings together: the member name, the resource key and the display name.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ManualValueTextBlockStyle", new DescriptionAttribute(SR.GetString("XamGantt_ManualValueTextBlockStyle_Property")), new DisplayNameAttribute("ManualValueTextBlockStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ExpansionIndicatorStyle", new DescriptionAttribute(SR.GetString("XamGantt_ExpansionIndicatorStyle_Property")), new DisplayNameAttribute("ExpansionIndicatorStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "VisibleDateRange", new DescriptionAttribute(SR.GetString("XamGantt_VisibleDateRange_Property")), new DisplayNameAttribute("VisibleDateRange"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				// ContextMenuProvider and ContextMenuProviderResolved are registered as two
				// separate members with two separate keys. Each AddCustomAttributes call names
				// exactly one member, so an entry for one name attaches nothing to the other.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ContextMenuProvider", new DescriptionAttribute(SR.GetString("XamGantt_ContextMenuProvider_Property")), new DisplayNameAttribute("ContextMenuProvider"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ContextMenuProviderResolved", new DescriptionAttribute(SR.GetString("XamGantt_ContextMenuProviderResolved_Property")), new DisplayNameAttribute("ContextMenuProviderResolved"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "Table", new DescriptionAttribute(SR.GetString("XamGantt_Table_Property")), new DisplayNameAttribute("Table"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "AreSelectedTasksActive", new DescriptionAttribute(SR.GetString("XamGantt_AreSelectedTasksActive_Property")), new DisplayNameAttribute("AreSelectedTasksActive"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "AreSelectedTasksManual", new DescriptionAttribute(SR.GetString("XamGantt_AreSelectedTasksManual_Property")), new DisplayNameAttribute("AreSelectedTasksManual"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "UnusedTaskColumns", new DescriptionAttribute(SR.GetString("XamGantt_UnusedTaskColumns_Property")), new DisplayNameAttribute("UnusedTaskColumns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				// ActiveCell, ActiveColumn and ActiveRow, and the three Selected* members that
				// follow, each get an independent entry. All six pass the same XamGantt_Properties
				// text and the XamGantt type name to the category helper, so their category
				// arguments are identical.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ActiveCell", new DescriptionAttribute(SR.GetString("XamGantt_ActiveCell_Property")), new DisplayNameAttribute("ActiveCell"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ActiveColumn", new DescriptionAttribute(SR.GetString("XamGantt_ActiveColumn_Property")), new DisplayNameAttribute("ActiveColumn"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ActiveRow", new DescriptionAttribute(SR.GetString("XamGantt_ActiveRow_Property")), new DisplayNameAttribute("ActiveRow"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "SelectedCells", new DescriptionAttribute(SR.GetString("XamGantt_SelectedCells_Property")), new DisplayNameAttribute("SelectedCells"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "SelectedColumns", new DescriptionAttribute(SR.GetString("XamGantt_SelectedColumns_Property")), new DisplayNameAttribute("SelectedColumns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "SelectedRows", new DescriptionAttribute(SR.GetString("XamGantt_SelectedRows_Property")), new DisplayNameAttribute("SelectedRows"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ViewSettings", new DescriptionAttribute(SR.GetString("XamGantt_ViewSettings_Property")), new DisplayNameAttribute("ViewSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				// TimescaleResolved reads the key XamGantt_TimescaleResolved_Property. It is
				// unrelated to the Timescale member entries registered later on
				// ProjectViewSettings, TimescaleAreaBase and TimescaleHeaderPresenter, which each
				// read keys under their own type prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "TimescaleResolved", new DescriptionAttribute(SR.GetString("XamGantt_TimescaleResolved_Property")), new DisplayNameAttribute("TimescaleResolved"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "TaskBarHeight", new DescriptionAttribute(SR.GetString("XamGantt_TaskBarHeight_Property")), new DisplayNameAttribute("TaskBarHeight"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "TaskDependencyLineType", new DescriptionAttribute(SR.GetString("XamGantt_TaskDependencyLineType_Property")), new DisplayNameAttribute("TaskDependencyLineType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "TaskBarRoundingBehavior", new DescriptionAttribute(SR.GetString("XamGantt_TaskBarRoundingBehavior_Property")), new DisplayNameAttribute("TaskBarRoundingBehavior"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				// ColumnSettings and DefaultColumnSettings on XamGantt read XamGantt-prefixed
				// keys. ProjectTableGrid registers the same two names further down under its own
				// prefix, and ProjectTable registers DefaultColumnSettings as well, so editing one
				// resource string changes only one type's text.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ColumnSettings", new DescriptionAttribute(SR.GetString("XamGantt_ColumnSettings_Property")), new DisplayNameAttribute("ColumnSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "DefaultColumnSettings", new DescriptionAttribute(SR.GetString("XamGantt_DefaultColumnSettings_Property")), new DisplayNameAttribute("DefaultColumnSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "TaskModeResourceProvider", new DescriptionAttribute(SR.GetString("XamGantt_TaskModeResourceProvider_Property")), new DisplayNameAttribute("TaskModeResourceProvider"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "ChartWidth", new DescriptionAttribute(SR.GetString("XamGantt_ChartWidth_Property")), new DisplayNameAttribute("ChartWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
				// GridWidth closes the XamGantt member block: 27 members, all with the
				// three-attribute pattern. From the next block on, member entries carry only a
				// description and a display name with no category. The one exception is the first
				// three ProjectControlBase members.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.XamGantt", "GridWidth", new DescriptionAttribute(SR.GetString("XamGantt_GridWidth_Property")), new DisplayNameAttribute("GridWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.XamGantt"));
								
				// From here on, every browsable call passes true as the third argument. As the
				// fifth argument it passes an IsNullOrEmpty test on a literal instead of on a
				// resource string, so no later call depends on any resource for that argument.
				// ProjectDurationConverter gets the type-level attribute only and no member
				// entries.
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectDurationConverter", BrowsableAttribute);
				
				// ManualProjectDurationConverter, like the converter before it, is registered at
				// type level only. None of its members gets a description or display name from
				// this table.
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ManualProjectDurationConverter", BrowsableAttribute);
				
				// ManualDateTimeConverter is the third converter registered type-only. Giving one
				// of its members a description would take a new member entry and a matching
				// ManualDateTimeConverter_<Member>_Property resource key.
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ManualDateTimeConverter", BrowsableAttribute);
				
				// ProjectColumn receives the five member entries below. Each pairs a description
				// looked up under ProjectColumn_<Member>_Property with a display name equal to the
				// member string; for Width the key is ProjectColumn_Width_Property. None of them
				// carries a category attribute.
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumn", BrowsableAttribute);
				// Key, Settings and DataItem recur on several later types, including ProjectTable,
				// ProjectView and ProjectTask. Each occurrence is a separate entry under its own
				// type prefix, so the same member name can carry different description text on
				// each type.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumn", "Key", new DescriptionAttribute(SR.GetString("ProjectColumn_Key_Property")), new DisplayNameAttribute("Key"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumn", "Settings", new DescriptionAttribute(SR.GetString("ProjectColumn_Settings_Property")), new DisplayNameAttribute("Settings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumn", "DataItem", new DescriptionAttribute(SR.GetString("ProjectColumn_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumn", "HeaderText", new DescriptionAttribute(SR.GetString("ProjectColumn_HeaderText_Property")), new DisplayNameAttribute("HeaderText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumn", "Width", new DescriptionAttribute(SR.GetString("ProjectColumn_Width_Property")), new DisplayNameAttribute("Width"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTable gets six member entries. Its DefaultColumnSettings key,
				// ProjectTable_DefaultColumnSettings_Property, is separate from the XamGantt and
				// ProjectTableGrid keys for the same name, so editing one description leaves the
				// other two unchanged.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", "Columns", new DescriptionAttribute(SR.GetString("ProjectTable_Columns_Property")), new DisplayNameAttribute("Columns"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", "Key", new DescriptionAttribute(SR.GetString("ProjectTable_Key_Property")), new DisplayNameAttribute("Key"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", "ShowInMenu", new DescriptionAttribute(SR.GetString("ProjectTable_ShowInMenu_Property")), new DisplayNameAttribute("ShowInMenu"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", "DataItem", new DescriptionAttribute(SR.GetString("ProjectTable_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", "DefaultColumnSettings", new DescriptionAttribute(SR.GetString("ProjectTable_DefaultColumnSettings_Property")), new DisplayNameAttribute("DefaultColumnSettings"));
				// DateStringFormat is registered again on ProjectSettings. ProjectTableGrid adds
				// DateStringFormatResolved and DefaultDateStringFormat. Each is an independent
				// entry with its own resource key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTable", "DateStringFormat", new DescriptionAttribute(SR.GetString("ProjectTable_DateStringFormat_Property")), new DisplayNameAttribute("DateStringFormat"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectColumnSortDescription gets three member entries: ColumnKey, Direction and
				// IsSealed. For Direction the key is
				// ProjectColumnSortDescription_Direction_Property. Its collection type is
				// registered separately further down.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSortDescription", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSortDescription", "ColumnKey", new DescriptionAttribute(SR.GetString("ProjectColumnSortDescription_ColumnKey_Property")), new DisplayNameAttribute("ColumnKey"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSortDescription", "Direction", new DescriptionAttribute(SR.GetString("ProjectColumnSortDescription_Direction_Property")), new DisplayNameAttribute("Direction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSortDescription", "IsSealed", new DescriptionAttribute(SR.GetString("ProjectColumnSortDescription_IsSealed_Property")), new DisplayNameAttribute("IsSealed"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectColumnSettings gets four member entries whose names match the first four
				// of ProjectColumnSettingsBase further down. Each type looks up its own prefixed
				// key, so both sets of resource strings have to be maintained.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettings", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettings", "HeaderTemplate", new DescriptionAttribute(SR.GetString("ProjectColumnSettings_HeaderTemplate_Property")), new DisplayNameAttribute("HeaderTemplate"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettings", "HeaderTextHorizontalAlignment", new DescriptionAttribute(SR.GetString("ProjectColumnSettings_HeaderTextHorizontalAlignment_Property")), new DisplayNameAttribute("HeaderTextHorizontalAlignment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettings", "HeaderTextVerticalAlignment", new DescriptionAttribute(SR.GetString("ProjectColumnSettings_HeaderTextVerticalAlignment_Property")), new DisplayNameAttribute("HeaderTextVerticalAlignment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettings", "IsReadOnly", new DescriptionAttribute(SR.GetString("ProjectColumnSettings_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectColumnDefinition has the longest member list among the column types:
				// thirteen entries, from AllowCaseSensitiveSort through DisplayNameResolved. Each
				// reads a ProjectColumnDefinition_-prefixed key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "AllowCaseSensitiveSort", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_AllowCaseSensitiveSort_Property")), new DisplayNameAttribute("AllowCaseSensitiveSort"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "DataType", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_DataType_Property")), new DisplayNameAttribute("DataType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "DisplayName", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_DisplayName_Property")), new DisplayNameAttribute("DisplayName"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "IsCustom", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_IsCustom_Property")), new DisplayNameAttribute("IsCustom"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "IsReadOnly", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "IsSortable", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_IsSortable_Property")), new DisplayNameAttribute("IsSortable"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "Key", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_Key_Property")), new DisplayNameAttribute("Key"));
				// SortComparer, ValueConverter, ValueConverterParameter and the two Editor
				// variants each map to their own key. The Editor pair reads keys such as
				// ProjectColumnDefinition_EditorValueConverter_Property, distinct from the
				// ValueConverter keys beside them.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "SortComparer", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_SortComparer_Property")), new DisplayNameAttribute("SortComparer"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "ValueConverter", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_ValueConverter_Property")), new DisplayNameAttribute("ValueConverter"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "ValueConverterParameter", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_ValueConverterParameter_Property")), new DisplayNameAttribute("ValueConverterParameter"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "EditorValueConverter", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_EditorValueConverter_Property")), new DisplayNameAttribute("EditorValueConverter"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "EditorValueConverterParameter", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_EditorValueConverterParameter_Property")), new DisplayNameAttribute("EditorValueConverterParameter"));
				// DisplayNameResolved is registered apart from DisplayName, so the builder
				// receives two member names and two resource keys for this pair.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnDefinition", "DisplayNameResolved", new DescriptionAttribute(SR.GetString("ProjectColumnDefinition_DisplayNameResolved_Property")), new DisplayNameAttribute("DisplayNameResolved"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskResource gets two member entries, ResourceId and Units. For Units the
				// key is ProjectTaskResource_Units_Property. Its collection type is registered
				// type-only a few lines down.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskResource", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskResource", "ResourceId", new DescriptionAttribute(SR.GetString("ProjectTaskResource_ResourceId_Property")), new DisplayNameAttribute("ResourceId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskResource", "Units", new DescriptionAttribute(SR.GetString("ProjectTaskResource_Units_Property")), new DisplayNameAttribute("Units"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskDependency gets four member entries: From, To, Link and Lag. Its
				// collection type, ProjectTaskDependencyCollection, is registered separately a few
				// lines down with no member entries.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDependency", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDependency", "From", new DescriptionAttribute(SR.GetString("ProjectTaskDependency_From_Property")), new DisplayNameAttribute("From"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDependency", "To", new DescriptionAttribute(SR.GetString("ProjectTaskDependency_To_Property")), new DisplayNameAttribute("To"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDependency", "Link", new DescriptionAttribute(SR.GetString("ProjectTaskDependency_Link_Property")), new DisplayNameAttribute("Link"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDependency", "Lag", new DescriptionAttribute(SR.GetString("ProjectTaskDependency_Lag_Property")), new DisplayNameAttribute("Lag"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The three collection types registered here (sort descriptions, dependencies and
				// task resources) each get only a browsable attribute. Every registration is made
				// by its own type-name string, so attributes on an element type such as
				// ProjectTaskDependency are not applied to its collection by this code.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSortDescriptionCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskDependencyCollection receives its own browsable attribute from a
				// separate ConstructToolboxBrowsableAttribute call, even though the arguments
				// match the previous call.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDependencyCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskResourceCollection completes the trio of collections registered
				// type-only, each from its own fresh browsable-attribute call.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskResourceCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectView gets five member entries. Its TableKey is a plain member entry here,
				// and nothing in this table links it to ProjectTable's Key entry.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectView", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectView", "Key", new DescriptionAttribute(SR.GetString("ProjectView_Key_Property")), new DisplayNameAttribute("Key"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectView", "TableKey", new DescriptionAttribute(SR.GetString("ProjectView_TableKey_Property")), new DisplayNameAttribute("TableKey"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectView", "SortedColumns", new DescriptionAttribute(SR.GetString("ProjectView_SortedColumns_Property")), new DisplayNameAttribute("SortedColumns"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectView", "DataItem", new DescriptionAttribute(SR.GetString("ProjectView_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectView", "Settings", new DescriptionAttribute(SR.GetString("ProjectView_Settings_Property")), new DisplayNameAttribute("Settings"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The `2 suffix is the metadata name for a generic type with two type parameters.
				// The type string must keep this suffix to name the generic type; writing
				// KeyedObservableCollection without it would name a different, non-generic type.
				builder.AddCustomAttributes("Infragistics.Collections.KeyedObservableCollection`2", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ReadOnlyKeyedObservableCollection`2 is likewise named with its arity suffix and
				// receives only a browsable attribute.
				builder.AddCustomAttributes("Infragistics.Collections.ReadOnlyKeyedObservableCollection`2", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTableGrid is the first type in the Primitives namespace. Its twelve
				// member entries read ProjectTableGrid_-prefixed keys, and the Primitives segment
				// must appear in the type string for the name to match.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "ColumnDefinitions", new DescriptionAttribute(SR.GetString("ProjectTableGrid_ColumnDefinitions_Property")), new DisplayNameAttribute("ColumnDefinitions"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "ProjectTable", new DescriptionAttribute(SR.GetString("ProjectTableGrid_ProjectTable_Property")), new DisplayNameAttribute("ProjectTable"));
				// LocalTimeZoneToken is registered here and again on ManualDateTimeEditor and
				// TimescaleAreaBase, each time under its own type prefix; here the key is
				// ProjectTableGrid_LocalTimeZoneToken_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "LocalTimeZoneToken", new DescriptionAttribute(SR.GetString("ProjectTableGrid_LocalTimeZoneToken_Property")), new DisplayNameAttribute("LocalTimeZoneToken"));
				// RowSelectorCellStyle and RowSelectorHeaderStyle, together with ToolTipStyle,
				// TextBoxStyle and ComboBoxStyle below, are five independent style entries, each
				// with its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "RowSelectorCellStyle", new DescriptionAttribute(SR.GetString("ProjectTableGrid_RowSelectorCellStyle_Property")), new DisplayNameAttribute("RowSelectorCellStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "RowSelectorHeaderStyle", new DescriptionAttribute(SR.GetString("ProjectTableGrid_RowSelectorHeaderStyle_Property")), new DisplayNameAttribute("RowSelectorHeaderStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "ToolTipStyle", new DescriptionAttribute(SR.GetString("ProjectTableGrid_ToolTipStyle_Property")), new DisplayNameAttribute("ToolTipStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "ColumnSettings", new DescriptionAttribute(SR.GetString("ProjectTableGrid_ColumnSettings_Property")), new DisplayNameAttribute("ColumnSettings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "DefaultColumnSettings", new DescriptionAttribute(SR.GetString("ProjectTableGrid_DefaultColumnSettings_Property")), new DisplayNameAttribute("DefaultColumnSettings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "TextBoxStyle", new DescriptionAttribute(SR.GetString("ProjectTableGrid_TextBoxStyle_Property")), new DisplayNameAttribute("TextBoxStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "ComboBoxStyle", new DescriptionAttribute(SR.GetString("ProjectTableGrid_ComboBoxStyle_Property")), new DisplayNameAttribute("ComboBoxStyle"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "DateStringFormatResolved", new DescriptionAttribute(SR.GetString("ProjectTableGrid_DateStringFormatResolved_Property")), new DisplayNameAttribute("DateStringFormatResolved"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGrid", "DefaultDateStringFormat", new DescriptionAttribute(SR.GetString("ProjectTableGrid_DefaultDateStringFormat_Property")), new DisplayNameAttribute("DefaultDateStringFormat"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectControlBase is the only type besides XamGantt whose members receive a
				// category. The category helper gets the same XamGantt_Properties resource text
				// but ProjectControlBase as the type name, so the category text matches XamGantt's
				// while the type argument differs.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectControlBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectControlBase", "Project", new DescriptionAttribute(SR.GetString("ProjectControlBase_Project_Property")), new DisplayNameAttribute("Project"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.ProjectControlBase"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectControlBase", "ViewProvider", new DescriptionAttribute(SR.GetString("ProjectControlBase_ViewProvider_Property")), new DisplayNameAttribute("ViewProvider"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.ProjectControlBase"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectControlBase", "ViewProviderResolved", new DescriptionAttribute(SR.GetString("ProjectControlBase_ViewProviderResolved_Property")), new DisplayNameAttribute("ViewProviderResolved"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGantt_Properties"), "Infragistics.Controls.Schedules.ProjectControlBase"));
				// IsTouchSupportEnabled and BlockingError are registered without the category
				// attribute. Within this type, only Project, ViewProvider and ViewProviderResolved
				// carry one.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectControlBase", "IsTouchSupportEnabled", new DescriptionAttribute(SR.GetString("ProjectControlBase_IsTouchSupportEnabled_Property")), new DisplayNameAttribute("IsTouchSupportEnabled"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectControlBase", "BlockingError", new DescriptionAttribute(SR.GetString("ProjectControlBase_BlockingError_Property")), new DisplayNameAttribute("BlockingError"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ManualProjectDurationEditor gets thirteen member entries. The first seven read
				// keys under its own prefix. Maximum through Value borrow the SpinEditor`1_ keys,
				// so their descriptions are the same text as the SpinEditor`1 entries near the end
				// of the getter. Changing one of those resource strings changes every type that
				// borrows it.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "SmallChange", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_SmallChange_Property")), new DisplayNameAttribute("SmallChange"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "DaysPerMonth", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_DaysPerMonth_Property")), new DisplayNameAttribute("DaysPerMonth"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "DefaultFormat", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_DefaultFormat_Property")), new DisplayNameAttribute("DefaultFormat"));
				// MinutesPerDay and MinutesPerWeek, like DaysPerMonth above, are also registered
				// on ProjectSettings. Here they read ManualProjectDurationEditor_-prefixed keys,
				// so the two types' texts are kept apart.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "MinutesPerDay", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_MinutesPerDay_Property")), new DisplayNameAttribute("MinutesPerDay"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "MinutesPerWeek", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_MinutesPerWeek_Property")), new DisplayNameAttribute("MinutesPerWeek"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "ClearEstimatedDuringSpin", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_ClearEstimatedDuringSpin_Property")), new DisplayNameAttribute("ClearEstimatedDuringSpin"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "StringFormat", new DescriptionAttribute(SR.GetString("ManualProjectDurationEditor_StringFormat_Property")), new DisplayNameAttribute("StringFormat"));
				// The key prefix here names SpinEditor`1, backtick included, not
				// ManualProjectDurationEditor. SR.GetString is given the exact string
				// SpinEditor`1_Maximum_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "Maximum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Maximum_Property")), new DisplayNameAttribute("Maximum"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "Minimum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Minimum_Property")), new DisplayNameAttribute("Minimum"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "NullSpinBehavior", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinBehavior_Property")), new DisplayNameAttribute("NullSpinBehavior"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "NullSpinValue", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinValue_Property")), new DisplayNameAttribute("NullSpinValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "SpinWrap", new DescriptionAttribute(SR.GetString("SpinEditor`1_SpinWrap_Property")), new DisplayNameAttribute("SpinWrap"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualProjectDurationEditor", "Value", new DescriptionAttribute(SR.GetString("SpinEditor`1_Value_Property")), new DisplayNameAttribute("Value"));

				// ManualDateTimeEditor gets twelve member entries. Five read its own prefix,
				// IsDropDownOpen reads the SpinEditorWithDropDown`1 prefix, and the last six read
				// SpinEditor`1 keys.
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "SmallChange", new DescriptionAttribute(SR.GetString("ManualDateTimeEditor_SmallChange_Property")), new DisplayNameAttribute("SmallChange"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "DefaultTimeOfDay", new DescriptionAttribute(SR.GetString("ManualDateTimeEditor_DefaultTimeOfDay_Property")), new DisplayNameAttribute("DefaultTimeOfDay"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "LocalTimeZoneToken", new DescriptionAttribute(SR.GetString("ManualDateTimeEditor_LocalTimeZoneToken_Property")), new DisplayNameAttribute("LocalTimeZoneToken"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "ConvertValueToLocal", new DescriptionAttribute(SR.GetString("ManualDateTimeEditor_ConvertValueToLocal_Property")), new DisplayNameAttribute("ConvertValueToLocal"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "StringFormat", new DescriptionAttribute(SR.GetString("ManualDateTimeEditor_StringFormat_Property")), new DisplayNameAttribute("StringFormat"));
				// IsDropDownOpen borrows the key SpinEditorWithDropDown`1_IsDropDownOpen_Property.
				// The SpinEditorWithDropDown`1 entry further down reads the same key, so both
				// types show identical text for this member.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "IsDropDownOpen", new DescriptionAttribute(SR.GetString("SpinEditorWithDropDown`1_IsDropDownOpen_Property")), new DisplayNameAttribute("IsDropDownOpen"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "Maximum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Maximum_Property")), new DisplayNameAttribute("Maximum"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "Minimum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Minimum_Property")), new DisplayNameAttribute("Minimum"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "NullSpinBehavior", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinBehavior_Property")), new DisplayNameAttribute("NullSpinBehavior"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "NullSpinValue", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinValue_Property")), new DisplayNameAttribute("NullSpinValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "SpinWrap", new DescriptionAttribute(SR.GetString("SpinEditor`1_SpinWrap_Property")), new DisplayNameAttribute("SpinWrap"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ManualDateTimeEditor", "Value", new DescriptionAttribute(SR.GetString("SpinEditor`1_Value_Property")), new DisplayNameAttribute("Value"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TaskIndicatorControl gets three member entries: HasIndicators, Indicators and
				// Task. For Task the key is TaskIndicatorControl_Task_Property, separate from the
				// many other Task entries in this table.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorControl", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorControl", "HasIndicators", new DescriptionAttribute(SR.GetString("TaskIndicatorControl_HasIndicators_Property")), new DisplayNameAttribute("HasIndicators"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorControl", "Indicators", new DescriptionAttribute(SR.GetString("TaskIndicatorControl_Indicators_Property")), new DisplayNameAttribute("Indicators"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorControl", "Task", new DescriptionAttribute(SR.GetString("TaskIndicatorControl_Task_Property")), new DisplayNameAttribute("Task"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TaskIndicatorItem gets two member entries, IndicatorType and Description. The
				// member string Description is just a member name and has nothing to do with the
				// DescriptionAttribute attached to it.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorItem", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorItem", "IndicatorType", new DescriptionAttribute(SR.GetString("TaskIndicatorItem_IndicatorType_Property")), new DisplayNameAttribute("IndicatorType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TaskIndicatorItem", "Description", new DescriptionAttribute(SR.GetString("TaskIndicatorItem_Description_Property")), new DisplayNameAttribute("Description"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleBase gets two member entries, VisibleBands and Scale. The Timescale
				// type registered further down adds only Bands, under its own prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBase", "VisibleBands", new DescriptionAttribute(SR.GetString("TimescaleBase_VisibleBands_Property")), new DisplayNameAttribute("VisibleBands"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBase", "Scale", new DescriptionAttribute(SR.GetString("TimescaleBase_Scale_Property")), new DisplayNameAttribute("Scale"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleBandBase gets a single member entry, HorizontalAlignment, which reads
				// TimescaleBandBase_HorizontalAlignment_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBandBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBandBase", "HorizontalAlignment", new DescriptionAttribute(SR.GetString("TimescaleBandBase_HorizontalAlignment_Property")), new DisplayNameAttribute("HorizontalAlignment"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleBand gets five member entries. Unit and UnitCount are separate entries
				// with separate keys, and DisplayFormat and ToolTipFormat each read their own
				// TimescaleBand_-prefixed key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBand", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBand", "Unit", new DescriptionAttribute(SR.GetString("TimescaleBand_Unit_Property")), new DisplayNameAttribute("Unit"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBand", "UnitCount", new DescriptionAttribute(SR.GetString("TimescaleBand_UnitCount_Property")), new DisplayNameAttribute("UnitCount"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBand", "IsVisible", new DescriptionAttribute(SR.GetString("TimescaleBand_IsVisible_Property")), new DisplayNameAttribute("IsVisible"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBand", "DisplayFormat", new DescriptionAttribute(SR.GetString("TimescaleBand_DisplayFormat_Property")), new DisplayNameAttribute("DisplayFormat"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleBand", "ToolTipFormat", new DescriptionAttribute(SR.GetString("TimescaleBand_ToolTipFormat_Property")), new DisplayNameAttribute("ToolTipFormat"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleIntervalPresenter gets one member entry, IntervalInfo.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalPresenter", "IntervalInfo", new DescriptionAttribute(SR.GetString("TimescaleIntervalPresenter_IntervalInfo_Property")), new DisplayNameAttribute("IntervalInfo"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// Timescale gets one member entry, Bands. Its type string sits in the
				// Controls.Schedules namespace, not Primitives.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Timescale", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Timescale", "Bands", new DescriptionAttribute(SR.GetString("Timescale_Bands_Property")), new DisplayNameAttribute("Bands"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleBandPresenter gets two member entries, Band and Intervals.
				// TimescaleIntervalInfo registers Band again under its own prefix further down.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleBandPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleBandPresenter", "Band", new DescriptionAttribute(SR.GetString("TimescaleBandPresenter_Band_Property")), new DisplayNameAttribute("Band"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleBandPresenter", "Intervals", new DescriptionAttribute(SR.GetString("TimescaleBandPresenter_Intervals_Property")), new DisplayNameAttribute("Intervals"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleIntervalPanel receives only the type-level browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalPanel", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleBandPanel gets one member entry, InterItemSpacing, read from
				// TimescaleBandPanel_InterItemSpacing_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleBandPanel", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleBandPanel", "InterItemSpacing", new DescriptionAttribute(SR.GetString("TimescaleBandPanel_InterItemSpacing_Property")), new DisplayNameAttribute("InterItemSpacing"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectGridSplitter receives only the type-level browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectGridSplitter", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleIntervalInfo gets six member entries, Band through AnchorDate, all
				// under the TimescaleIntervalInfo_ prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", "Band", new DescriptionAttribute(SR.GetString("TimescaleIntervalInfo_Band_Property")), new DisplayNameAttribute("Band"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", "DisplayText", new DescriptionAttribute(SR.GetString("TimescaleIntervalInfo_DisplayText_Property")), new DisplayNameAttribute("DisplayText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", "Interval", new DescriptionAttribute(SR.GetString("TimescaleIntervalInfo_Interval_Property")), new DisplayNameAttribute("Interval"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", "Presenter", new DescriptionAttribute(SR.GetString("TimescaleIntervalInfo_Presenter_Property")), new DisplayNameAttribute("Presenter"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", "ToolTipText", new DescriptionAttribute(SR.GetString("TimescaleIntervalInfo_ToolTipText_Property")), new DisplayNameAttribute("ToolTipText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleIntervalInfo", "AnchorDate", new DescriptionAttribute(SR.GetString("TimescaleIntervalInfo_AnchorDate_Property")), new DisplayNameAttribute("AnchorDate"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// SpinEditorWithDropDown`1 is named with its arity suffix. Its own prefix supplies
				// the key only for IsDropDownOpen; the other six members read SpinEditor`1 keys.
				// Apart from IsDropDownOpen, no SpinEditorWithDropDown`1-prefixed key is read
				// here.
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "IsDropDownOpen", new DescriptionAttribute(SR.GetString("SpinEditorWithDropDown`1_IsDropDownOpen_Property")), new DisplayNameAttribute("IsDropDownOpen"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "Maximum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Maximum_Property")), new DisplayNameAttribute("Maximum"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "Minimum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Minimum_Property")), new DisplayNameAttribute("Minimum"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "NullSpinBehavior", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinBehavior_Property")), new DisplayNameAttribute("NullSpinBehavior"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "NullSpinValue", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinValue_Property")), new DisplayNameAttribute("NullSpinValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "SpinWrap", new DescriptionAttribute(SR.GetString("SpinEditor`1_SpinWrap_Property")), new DisplayNameAttribute("SpinWrap"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorWithDropDown`1", "Value", new DescriptionAttribute(SR.GetString("SpinEditor`1_Value_Property")), new DisplayNameAttribute("Value"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// DefaultProjectViewProvider receives only the type-level browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.DefaultProjectViewProvider", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectViewProviderBase gets two member entries, Views and Tables.
				// ListBackedProjectViewProvider further down registers its own six members under
				// its own prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewProviderBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewProviderBase", "Views", new DescriptionAttribute(SR.GetString("ProjectViewProviderBase_Views_Property")), new DisplayNameAttribute("Views"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewProviderBase", "Tables", new DescriptionAttribute(SR.GetString("ProjectViewProviderBase_Tables_Property")), new DisplayNameAttribute("Tables"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleInfo gets six member entries: Calendar, DateTimeFormat, FirstDayOfWeek,
				// WeekRule, Finish and Start. FirstDayOfWeek is also registered on ProjectSettings
				// under a separate key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", "Calendar", new DescriptionAttribute(SR.GetString("TimescaleInfo_Calendar_Property")), new DisplayNameAttribute("Calendar"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", "DateTimeFormat", new DescriptionAttribute(SR.GetString("TimescaleInfo_DateTimeFormat_Property")), new DisplayNameAttribute("DateTimeFormat"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", "FirstDayOfWeek", new DescriptionAttribute(SR.GetString("TimescaleInfo_FirstDayOfWeek_Property")), new DisplayNameAttribute("FirstDayOfWeek"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", "WeekRule", new DescriptionAttribute(SR.GetString("TimescaleInfo_WeekRule_Property")), new DisplayNameAttribute("WeekRule"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", "Finish", new DescriptionAttribute(SR.GetString("TimescaleInfo_Finish_Property")), new DisplayNameAttribute("Finish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimescaleInfo", "Start", new DescriptionAttribute(SR.GetString("TimescaleInfo_Start_Property")), new DisplayNameAttribute("Start"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTableGridRowsPanel receives only the type-level browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTableGridRowsPanel", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleAreaBase gets four member entries. GanttTimescaleArea below registers
				// its own eight members under its own prefix, and none of them repeats these four
				// names.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleAreaBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleAreaBase", "LocalTimeZoneToken", new DescriptionAttribute(SR.GetString("TimescaleAreaBase_LocalTimeZoneToken_Property")), new DisplayNameAttribute("LocalTimeZoneToken"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleAreaBase", "MinTimescaleHeaderHeight", new DescriptionAttribute(SR.GetString("TimescaleAreaBase_MinTimescaleHeaderHeight_Property")), new DisplayNameAttribute("MinTimescaleHeaderHeight"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleAreaBase", "Timescale", new DescriptionAttribute(SR.GetString("TimescaleAreaBase_Timescale_Property")), new DisplayNameAttribute("Timescale"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleAreaBase", "TimescaleIntervalExtraSpace", new DescriptionAttribute(SR.GetString("TimescaleAreaBase_TimescaleIntervalExtraSpace_Property")), new DisplayNameAttribute("TimescaleIntervalExtraSpace"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TimescaleHeaderPresenter gets one member entry, Timescale, read from
				// TimescaleHeaderPresenter_Timescale_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleHeaderPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.TimescaleHeaderPresenter", "Timescale", new DescriptionAttribute(SR.GetString("TimescaleHeaderPresenter_Timescale_Property")), new DisplayNameAttribute("Timescale"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTimescaleArea gets eight member entries. View, ViewSettings, TaskBarHeight
				// and TaskDependencyLineType share names with XamGantt members, but here they read
				// GanttTimescaleArea_ keys and get no category.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "Gantt", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_Gantt_Property")), new DisplayNameAttribute("Gantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "Items", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_Items_Property")), new DisplayNameAttribute("Items"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "VerticalScrollOffset", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_VerticalScrollOffset_Property")), new DisplayNameAttribute("VerticalScrollOffset"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "Project", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_Project_Property")), new DisplayNameAttribute("Project"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "View", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_View_Property")), new DisplayNameAttribute("View"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "ViewSettings", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_ViewSettings_Property")), new DisplayNameAttribute("ViewSettings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "TaskBarHeight", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_TaskBarHeight_Property")), new DisplayNameAttribute("TaskBarHeight"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTimescaleArea", "TaskDependencyLineType", new DescriptionAttribute(SR.GetString("GanttTimescaleArea_TaskDependencyLineType_Property")), new DisplayNameAttribute("TaskDependencyLineType"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttRow gets five member entries: IsAlternate, Task, IsActive, IsSelected and
				// IsMouseOver.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRow", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRow", "IsAlternate", new DescriptionAttribute(SR.GetString("GanttRow_IsAlternate_Property")), new DisplayNameAttribute("IsAlternate"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRow", "Task", new DescriptionAttribute(SR.GetString("GanttRow_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRow", "IsActive", new DescriptionAttribute(SR.GetString("GanttRow_IsActive_Property")), new DisplayNameAttribute("IsActive"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRow", "IsSelected", new DescriptionAttribute(SR.GetString("GanttRow_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRow", "IsMouseOver", new DescriptionAttribute(SR.GetString("GanttRow_IsMouseOver_Property")), new DisplayNameAttribute("IsMouseOver"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttRowPresenter gets one member entry, Row.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRowPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttRowPresenter", "Row", new DescriptionAttribute(SR.GetString("GanttRowPresenter_Row_Property")), new DisplayNameAttribute("Row"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTask has the longest block in the getter: fifty-seven member entries from
				// ActualDuration through IsBarHidden. Each reads a ProjectTask_ key and none has a
				// category. For ActualDuration the key is ProjectTask_ActualDuration_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ActualDuration", new DescriptionAttribute(SR.GetString("ProjectTask_ActualDuration_Property")), new DisplayNameAttribute("ActualDuration"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ActualFinish", new DescriptionAttribute(SR.GetString("ProjectTask_ActualFinish_Property")), new DisplayNameAttribute("ActualFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ActualStart", new DescriptionAttribute(SR.GetString("ProjectTask_ActualStart_Property")), new DisplayNameAttribute("ActualStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ConstraintDate", new DescriptionAttribute(SR.GetString("ProjectTask_ConstraintDate_Property")), new DisplayNameAttribute("ConstraintDate"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ConstraintType", new DescriptionAttribute(SR.GetString("ProjectTask_ConstraintType_Property")), new DisplayNameAttribute("ConstraintType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Deadline", new DescriptionAttribute(SR.GetString("ProjectTask_Deadline_Property")), new DisplayNameAttribute("Deadline"));
				// The early, late and slack members are separate entries with separate keys. In
				// source order EarlyFinish precedes EarlyStart, and LateFinish likewise precedes
				// LateStart.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "EarlyFinish", new DescriptionAttribute(SR.GetString("ProjectTask_EarlyFinish_Property")), new DisplayNameAttribute("EarlyFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "EarlyStart", new DescriptionAttribute(SR.GetString("ProjectTask_EarlyStart_Property")), new DisplayNameAttribute("EarlyStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "FinishSlack", new DescriptionAttribute(SR.GetString("ProjectTask_FinishSlack_Property")), new DisplayNameAttribute("FinishSlack"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "FreeSlack", new DescriptionAttribute(SR.GetString("ProjectTask_FreeSlack_Property")), new DisplayNameAttribute("FreeSlack"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Id", new DescriptionAttribute(SR.GetString("ProjectTask_Id_Property")), new DisplayNameAttribute("Id"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Index", new DescriptionAttribute(SR.GetString("ProjectTask_Index_Property")), new DisplayNameAttribute("Index"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsExpanded", new DescriptionAttribute(SR.GetString("ProjectTask_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "LateFinish", new DescriptionAttribute(SR.GetString("ProjectTask_LateFinish_Property")), new DisplayNameAttribute("LateFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "LateStart", new DescriptionAttribute(SR.GetString("ProjectTask_LateStart_Property")), new DisplayNameAttribute("LateStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Notes", new DescriptionAttribute(SR.GetString("ProjectTask_Notes_Property")), new DisplayNameAttribute("Notes"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "OutlineLevel", new DescriptionAttribute(SR.GetString("ProjectTask_OutlineLevel_Property")), new DisplayNameAttribute("OutlineLevel"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Parent", new DescriptionAttribute(SR.GetString("ProjectTask_Parent_Property")), new DisplayNameAttribute("Parent"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "PercentComplete", new DescriptionAttribute(SR.GetString("ProjectTask_PercentComplete_Property")), new DisplayNameAttribute("PercentComplete"));
				// Predecessors and PredecessorsIdText are distinct members with distinct keys, as
				// are Successors and SuccessorsIdText below.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Predecessors", new DescriptionAttribute(SR.GetString("ProjectTask_Predecessors_Property")), new DisplayNameAttribute("Predecessors"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "PredecessorsIdText", new DescriptionAttribute(SR.GetString("ProjectTask_PredecessorsIdText_Property")), new DisplayNameAttribute("PredecessorsIdText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Project", new DescriptionAttribute(SR.GetString("ProjectTask_Project_Property")), new DisplayNameAttribute("Project"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "RemainingDuration", new DescriptionAttribute(SR.GetString("ProjectTask_RemainingDuration_Property")), new DisplayNameAttribute("RemainingDuration"));
				// Resources and ResourcesText are two separate entries. Resources reads
				// ProjectTask_Resources_Property, unrelated to Project's ResourceItems entry
				// later.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Resources", new DescriptionAttribute(SR.GetString("ProjectTask_Resources_Property")), new DisplayNameAttribute("Resources"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ResourcesText", new DescriptionAttribute(SR.GetString("ProjectTask_ResourcesText_Property")), new DisplayNameAttribute("ResourcesText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ScheduledDuration", new DescriptionAttribute(SR.GetString("ProjectTask_ScheduledDuration_Property")), new DisplayNameAttribute("ScheduledDuration"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ScheduledFinish", new DescriptionAttribute(SR.GetString("ProjectTask_ScheduledFinish_Property")), new DisplayNameAttribute("ScheduledFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ScheduledStart", new DescriptionAttribute(SR.GetString("ProjectTask_ScheduledStart_Property")), new DisplayNameAttribute("ScheduledStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "StartSlack", new DescriptionAttribute(SR.GetString("ProjectTask_StartSlack_Property")), new DisplayNameAttribute("StartSlack"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Successors", new DescriptionAttribute(SR.GetString("ProjectTask_Successors_Property")), new DisplayNameAttribute("Successors"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "SuccessorsIdText", new DescriptionAttribute(SR.GetString("ProjectTask_SuccessorsIdText_Property")), new DisplayNameAttribute("SuccessorsIdText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "TaskName", new DescriptionAttribute(SR.GetString("ProjectTask_TaskName_Property")), new DisplayNameAttribute("TaskName"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Tasks", new DescriptionAttribute(SR.GetString("ProjectTask_Tasks_Property")), new DisplayNameAttribute("Tasks"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "TotalSlack", new DescriptionAttribute(SR.GetString("ProjectTask_TotalSlack_Property")), new DisplayNameAttribute("TotalSlack"));
				// ManualDuration, ManualFinish and ManualStart sit beside Duration, Finish and
				// Start and the Scheduled*, Actual* and Calculated* members. Each of these names
				// is registered exactly once for ProjectTask.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ManualDuration", new DescriptionAttribute(SR.GetString("ProjectTask_ManualDuration_Property")), new DisplayNameAttribute("ManualDuration"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ManualFinish", new DescriptionAttribute(SR.GetString("ProjectTask_ManualFinish_Property")), new DisplayNameAttribute("ManualFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "ManualStart", new DescriptionAttribute(SR.GetString("ProjectTask_ManualStart_Property")), new DisplayNameAttribute("ManualStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Duration", new DescriptionAttribute(SR.GetString("ProjectTask_Duration_Property")), new DisplayNameAttribute("Duration"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "DurationFormat", new DescriptionAttribute(SR.GetString("ProjectTask_DurationFormat_Property")), new DisplayNameAttribute("DurationFormat"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "DurationText", new DescriptionAttribute(SR.GetString("ProjectTask_DurationText_Property")), new DisplayNameAttribute("DurationText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Finish", new DescriptionAttribute(SR.GetString("ProjectTask_Finish_Property")), new DisplayNameAttribute("Finish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "FinishText", new DescriptionAttribute(SR.GetString("ProjectTask_FinishText_Property")), new DisplayNameAttribute("FinishText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "Start", new DescriptionAttribute(SR.GetString("ProjectTask_Start_Property")), new DisplayNameAttribute("Start"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "StartText", new DescriptionAttribute(SR.GetString("ProjectTask_StartText_Property")), new DisplayNameAttribute("StartText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "CalculatedFinish", new DescriptionAttribute(SR.GetString("ProjectTask_CalculatedFinish_Property")), new DisplayNameAttribute("CalculatedFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "CalculatedStart", new DescriptionAttribute(SR.GetString("ProjectTask_CalculatedStart_Property")), new DisplayNameAttribute("CalculatedStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "CompleteThrough", new DescriptionAttribute(SR.GetString("ProjectTask_CompleteThrough_Property")), new DisplayNameAttribute("CompleteThrough"));
				// This DataItem is ProjectTask's own entry. ProjectColumn, ProjectTable,
				// ProjectView, ProjectResource, ProjectCalendar and
				// TaskDataItemIdInitializingEventArgs each register a DataItem under their own
				// prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "DataItem", new DescriptionAttribute(SR.GetString("ProjectTask_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsActive", new DescriptionAttribute(SR.GetString("ProjectTask_IsActive_Property")), new DisplayNameAttribute("IsActive"));
				// The Is* flags from IsSummary to IsBarHidden close the ProjectTask block, each as
				// a separate entry. A further flag would need its own line and its own
				// ProjectTask_-prefixed key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsSummary", new DescriptionAttribute(SR.GetString("ProjectTask_IsSummary_Property")), new DisplayNameAttribute("IsSummary"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsCritical", new DescriptionAttribute(SR.GetString("ProjectTask_IsCritical_Property")), new DisplayNameAttribute("IsCritical"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsEstimated", new DescriptionAttribute(SR.GetString("ProjectTask_IsEstimated_Property")), new DisplayNameAttribute("IsEstimated"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsManual", new DescriptionAttribute(SR.GetString("ProjectTask_IsManual_Property")), new DisplayNameAttribute("IsManual"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsMilestone", new DescriptionAttribute(SR.GetString("ProjectTask_IsMilestone_Property")), new DisplayNameAttribute("IsMilestone"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsMarked", new DescriptionAttribute(SR.GetString("ProjectTask_IsMarked_Property")), new DisplayNameAttribute("IsMarked"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsPlaceholder", new DescriptionAttribute(SR.GetString("ProjectTask_IsPlaceholder_Property")), new DisplayNameAttribute("IsPlaceholder"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTask", "IsBarHidden", new DescriptionAttribute(SR.GetString("ProjectTask_IsBarHidden_Property")), new DisplayNameAttribute("IsBarHidden"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// Project gets fifteen member entries. Its Start and Finish read Project_ keys,
				// separate from the ProjectTask and TimescaleInfo entries with the same names.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "Finish", new DescriptionAttribute(SR.GetString("Project_Finish_Property")), new DisplayNameAttribute("Finish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "RootTask", new DescriptionAttribute(SR.GetString("Project_RootTask_Property")), new DisplayNameAttribute("RootTask"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "Settings", new DescriptionAttribute(SR.GetString("Project_Settings_Property")), new DisplayNameAttribute("Settings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "Start", new DescriptionAttribute(SR.GetString("Project_Start_Property")), new DisplayNameAttribute("Start"));
				// The *Resolved members on Project (TimeZoneInfoProviderResolved, SettingsResolved
				// and CalendarResolved) are each registered beside related members with a key of
				// their own.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "TimeZoneInfoProvider", new DescriptionAttribute(SR.GetString("Project_TimeZoneInfoProvider_Property")), new DisplayNameAttribute("TimeZoneInfoProvider"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "TimeZoneInfoProviderResolved", new DescriptionAttribute(SR.GetString("Project_TimeZoneInfoProviderResolved_Property")), new DisplayNameAttribute("TimeZoneInfoProviderResolved"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "SettingsResolved", new DescriptionAttribute(SR.GetString("Project_SettingsResolved_Property")), new DisplayNameAttribute("SettingsResolved"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "IsScheduledFromStart", new DescriptionAttribute(SR.GetString("Project_IsScheduledFromStart_Property")), new DisplayNameAttribute("IsScheduledFromStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "CalculationTimeZoneId", new DescriptionAttribute(SR.GetString("Project_CalculationTimeZoneId_Property")), new DisplayNameAttribute("CalculationTimeZoneId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "ResourceItems", new DescriptionAttribute(SR.GetString("Project_ResourceItems_Property")), new DisplayNameAttribute("ResourceItems"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "Calendars", new DescriptionAttribute(SR.GetString("Project_Calendars_Property")), new DisplayNameAttribute("Calendars"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "CalendarId", new DescriptionAttribute(SR.GetString("Project_CalendarId_Property")), new DisplayNameAttribute("CalendarId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "CalendarResolved", new DescriptionAttribute(SR.GetString("Project_CalendarResolved_Property")), new DisplayNameAttribute("CalendarResolved"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "TaskSettings", new DescriptionAttribute(SR.GetString("Project_TaskSettings_Property")), new DisplayNameAttribute("TaskSettings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Project", "IsReadOnly", new DescriptionAttribute(SR.GetString("Project_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectSettings gets thirty-two member entries, the second-longest block after
				// ProjectTask. Each reads a ProjectSettings_-prefixed key, such as
				// ProjectSettings_DaysPerMonth_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "AlwaysHonorTaskConstraintDates", new DescriptionAttribute(SR.GetString("ProjectSettings_AlwaysHonorTaskConstraintDates_Property")), new DisplayNameAttribute("AlwaysHonorTaskConstraintDates"));
				// DaysPerMonth, MinutesPerDay and MinutesPerWeek are also registered on
				// ManualProjectDurationEditor. The ProjectSettings_ prefix keeps these keys apart
				// from that editor's keys.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DaysPerMonth", new DescriptionAttribute(SR.GetString("ProjectSettings_DaysPerMonth_Property")), new DisplayNameAttribute("DaysPerMonth"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DefaultFinishTime", new DescriptionAttribute(SR.GetString("ProjectSettings_DefaultFinishTime_Property")), new DisplayNameAttribute("DefaultFinishTime"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DefaultStartTime", new DescriptionAttribute(SR.GetString("ProjectSettings_DefaultStartTime_Property")), new DisplayNameAttribute("DefaultStartTime"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DurationFormat", new DescriptionAttribute(SR.GetString("ProjectSettings_DurationFormat_Property")), new DisplayNameAttribute("DurationFormat"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "FirstDayOfWeek", new DescriptionAttribute(SR.GetString("ProjectSettings_FirstDayOfWeek_Property")), new DisplayNameAttribute("FirstDayOfWeek"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "MinutesPerDay", new DescriptionAttribute(SR.GetString("ProjectSettings_MinutesPerDay_Property")), new DisplayNameAttribute("MinutesPerDay"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "MinutesPerWeek", new DescriptionAttribute(SR.GetString("ProjectSettings_MinutesPerWeek_Property")), new DisplayNameAttribute("MinutesPerWeek"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "NewTasksAreEstimated", new DescriptionAttribute(SR.GetString("ProjectSettings_NewTasksAreEstimated_Property")), new DisplayNameAttribute("NewTasksAreEstimated"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "CriticalSlackLimit", new DescriptionAttribute(SR.GetString("ProjectSettings_CriticalSlackLimit_Property")), new DisplayNameAttribute("CriticalSlackLimit"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "NewTasksAreManual", new DescriptionAttribute(SR.GetString("ProjectSettings_NewTasksAreManual_Property")), new DisplayNameAttribute("NewTasksAreManual"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "IsRootTaskVisible", new DescriptionAttribute(SR.GetString("ProjectSettings_IsRootTaskVisible_Property")), new DisplayNameAttribute("IsRootTaskVisible"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ShouldCalculateAfterEachEdit", new DescriptionAttribute(SR.GetString("ProjectSettings_ShouldCalculateAfterEachEdit_Property")), new DisplayNameAttribute("ShouldCalculateAfterEachEdit"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ShouldCalculateMultipleCriticalPaths", new DescriptionAttribute(SR.GetString("ProjectSettings_ShouldCalculateMultipleCriticalPaths_Property")), new DisplayNameAttribute("ShouldCalculateMultipleCriticalPaths"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ShouldUpdateManualTasksWhenEditingLinks", new DescriptionAttribute(SR.GetString("ProjectSettings_ShouldUpdateManualTasksWhenEditingLinks_Property")), new DisplayNameAttribute("ShouldUpdateManualTasksWhenEditingLinks"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "AutoAddNewResources", new DescriptionAttribute(SR.GetString("ProjectSettings_AutoAddNewResources_Property")), new DisplayNameAttribute("AutoAddNewResources"));
				// The members ending in DefaultAction, from ActualValuesLostDefaultAction through
				// DependencyCircularityDetectedWhenTaskReparentedDefaultAction, form a run of
				// fourteen entries, each with its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ActualValuesLostDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_ActualValuesLostDefaultAction_Property")), new DisplayNameAttribute("ActualValuesLostDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ChangeConstraintTypeDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_ChangeConstraintTypeDefaultAction_Property")), new DisplayNameAttribute("ChangeConstraintTypeDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ConstraintConflictsWithSubtaskConstraintDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_ConstraintConflictsWithSubtaskConstraintDefaultAction_Property")), new DisplayNameAttribute("ConstraintConflictsWithSubtaskConstraintDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "ConstraintOrDependencyCannotBeEnforcedDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_ConstraintOrDependencyCannotBeEnforcedDefaultAction_Property")), new DisplayNameAttribute("ConstraintOrDependencyCannotBeEnforcedDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DeleteSummaryTaskDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_DeleteSummaryTaskDefaultAction_Property")), new DisplayNameAttribute("DeleteSummaryTaskDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "PossibleFutureConflictDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_PossibleFutureConflictDefaultAction_Property")), new DisplayNameAttribute("PossibleFutureConflictDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "TaskMovedAfterProjectFinishDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_TaskMovedAfterProjectFinishDefaultAction_Property")), new DisplayNameAttribute("TaskMovedAfterProjectFinishDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "TaskMovedBeforeProjectStartDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_TaskMovedBeforeProjectStartDefaultAction_Property")), new DisplayNameAttribute("TaskMovedBeforeProjectStartDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "MissingResourceDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_MissingResourceDefaultAction_Property")), new DisplayNameAttribute("MissingResourceDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "TaskFinishMovedToNonWorkingDayDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_TaskFinishMovedToNonWorkingDayDefaultAction_Property")), new DisplayNameAttribute("TaskFinishMovedToNonWorkingDayDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "TaskStartMovedToNonWorkingDayDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_TaskStartMovedToNonWorkingDayDefaultAction_Property")), new DisplayNameAttribute("TaskStartMovedToNonWorkingDayDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DeleteRootTaskDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_DeleteRootTaskDefaultAction_Property")), new DisplayNameAttribute("DeleteRootTaskDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DependencyCircularityDetectedDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_DependencyCircularityDetectedDefaultAction_Property")), new DisplayNameAttribute("DependencyCircularityDetectedDefaultAction"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DependencyCircularityDetectedWhenTaskReparentedDefaultAction", new DescriptionAttribute(SR.GetString("ProjectSettings_DependencyCircularityDetectedWhenTaskReparentedDefaultAction_Property")), new DisplayNameAttribute("DependencyCircularityDetectedWhenTaskReparentedDefaultAction"));
				// DurationStringFormat and DateStringFormat close the ProjectSettings block.
				// DateStringFormat is also registered on ProjectTable under that type's key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DurationStringFormat", new DescriptionAttribute(SR.GetString("ProjectSettings_DurationStringFormat_Property")), new DisplayNameAttribute("DurationStringFormat"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettings", "DateStringFormat", new DescriptionAttribute(SR.GetString("ProjectSettings_DateStringFormat_Property")), new DisplayNameAttribute("DateStringFormat"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskPropertyMapping gets one member entry, TaskProperty, and its
				// collection on the next registration gets only the browsable attribute. The
				// column, table, view, resource and calendar mapping types later follow the same
				// one-member pattern.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskPropertyMapping", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskPropertyMapping", "TaskProperty", new DescriptionAttribute(SR.GetString("ProjectTaskPropertyMapping_TaskProperty_Property")), new DisplayNameAttribute("TaskProperty"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskPropertyMappingCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttCommandBase, GanttCommandSource and GanttCommand are registered one after
				// another. Only GanttCommandSource gets a member entry, CommandType.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttCommandBase", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttCommandSource", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("GanttCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttCommand", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttContextMenuProvider receives only the browsable attribute. XamGantt's
				// ContextMenuProvider member entry above is a separate registration on a different
				// type name.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttContextMenuProvider", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttMenuDataContext gets four member entries: Gantt, MenuArea, TargetElement
				// and Task.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMenuDataContext", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMenuDataContext", "Gantt", new DescriptionAttribute(SR.GetString("GanttMenuDataContext_Gantt_Property")), new DisplayNameAttribute("Gantt"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMenuDataContext", "MenuArea", new DescriptionAttribute(SR.GetString("GanttMenuDataContext_MenuArea_Property")), new DisplayNameAttribute("MenuArea"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMenuDataContext", "TargetElement", new DescriptionAttribute(SR.GetString("GanttMenuDataContext_TargetElement_Property")), new DisplayNameAttribute("TargetElement"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMenuDataContext", "Task", new DescriptionAttribute(SR.GetString("GanttMenuDataContext_Task_Property")), new DisplayNameAttribute("Task"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ListBackedProject gets seven member entries. Tasks, calendars and resources each
				// get an ItemsSource entry and a PropertyMappings entry, plus RootTaskDataItemId.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "RootTaskDataItemId", new DescriptionAttribute(SR.GetString("ListBackedProject_RootTaskDataItemId_Property")), new DisplayNameAttribute("RootTaskDataItemId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "TaskItemsSource", new DescriptionAttribute(SR.GetString("ListBackedProject_TaskItemsSource_Property")), new DisplayNameAttribute("TaskItemsSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "TaskPropertyMappings", new DescriptionAttribute(SR.GetString("ListBackedProject_TaskPropertyMappings_Property")), new DisplayNameAttribute("TaskPropertyMappings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "CalendarItemsSource", new DescriptionAttribute(SR.GetString("ListBackedProject_CalendarItemsSource_Property")), new DisplayNameAttribute("CalendarItemsSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "CalendarPropertyMappings", new DescriptionAttribute(SR.GetString("ListBackedProject_CalendarPropertyMappings_Property")), new DisplayNameAttribute("CalendarPropertyMappings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "ResourceItemsSource", new DescriptionAttribute(SR.GetString("ListBackedProject_ResourceItemsSource_Property")), new DisplayNameAttribute("ResourceItemsSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProject", "ResourcePropertyMappings", new DescriptionAttribute(SR.GetString("ListBackedProject_ResourcePropertyMappings_Property")), new DisplayNameAttribute("ResourcePropertyMappings"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskStatesValueConverter gets four member entries. The
				// ProjectTaskStatesVisibilityConverter registered next gets none.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTaskStatesValueConverter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTaskStatesValueConverter", "DestinationValue", new DescriptionAttribute(SR.GetString("ProjectTaskStatesValueConverter_DestinationValue_Property")), new DisplayNameAttribute("DestinationValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTaskStatesValueConverter", "DisallowedStates", new DescriptionAttribute(SR.GetString("ProjectTaskStatesValueConverter_DisallowedStates_Property")), new DisplayNameAttribute("DisallowedStates"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTaskStatesValueConverter", "FallbackValue", new DescriptionAttribute(SR.GetString("ProjectTaskStatesValueConverter_FallbackValue_Property")), new DisplayNameAttribute("FallbackValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTaskStatesValueConverter", "RequiredStates", new DescriptionAttribute(SR.GetString("ProjectTaskStatesValueConverter_RequiredStates_Property")), new DisplayNameAttribute("RequiredStates"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectTaskStatesVisibilityConverter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectDatePresenter gets seven member entries, DateTime through StringFormat.
				// For LocalToken the key is ProjectDatePresenter_LocalToken_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "DateTime", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_DateTime_Property")), new DisplayNameAttribute("DateTime"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "FormattedText", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_FormattedText_Property")), new DisplayNameAttribute("FormattedText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "LocalDateTime", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_LocalDateTime_Property")), new DisplayNameAttribute("LocalDateTime"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "LocalToken", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_LocalToken_Property")), new DisplayNameAttribute("LocalToken"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "DateTimeAdjustment", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_DateTimeAdjustment_Property")), new DisplayNameAttribute("DateTimeAdjustment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "Task", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDatePresenter", "StringFormat", new DescriptionAttribute(SR.GetString("ProjectDatePresenter_StringFormat_Property")), new DisplayNameAttribute("StringFormat"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttResourceString receives only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttResourceString", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectDurationPresenter gets four member entries: Duration, FormattedText,
				// Project and StringFormat. FormattedText and StringFormat also appear on
				// ProjectDatePresenter under that type's keys.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDurationPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDurationPresenter", "Duration", new DescriptionAttribute(SR.GetString("ProjectDurationPresenter_Duration_Property")), new DisplayNameAttribute("Duration"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDurationPresenter", "FormattedText", new DescriptionAttribute(SR.GetString("ProjectDurationPresenter_FormattedText_Property")), new DisplayNameAttribute("FormattedText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDurationPresenter", "Project", new DescriptionAttribute(SR.GetString("ProjectDurationPresenter_Project_Property")), new DisplayNameAttribute("Project"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.ProjectDurationPresenter", "StringFormat", new DescriptionAttribute(SR.GetString("ProjectDurationPresenter_StringFormat_Property")), new DisplayNameAttribute("StringFormat"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttNormalTaskPresenter receives only the browsable attribute. The
				// task-presenter member entries are registered on GanttTaskPresenter and
				// GanttTaskPresenterBase below.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttNormalTaskPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskPresenter gets five member entries, all named Computed…Visibility, each
				// reading a GanttTaskPresenter_-prefixed key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenter", "ComputedLeftShapeVisibility", new DescriptionAttribute(SR.GetString("GanttTaskPresenter_ComputedLeftShapeVisibility_Property")), new DisplayNameAttribute("ComputedLeftShapeVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenter", "ComputedMiddleBarVisibility", new DescriptionAttribute(SR.GetString("GanttTaskPresenter_ComputedMiddleBarVisibility_Property")), new DisplayNameAttribute("ComputedMiddleBarVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenter", "ComputedRightShapeVisibility", new DescriptionAttribute(SR.GetString("GanttTaskPresenter_ComputedRightShapeVisibility_Property")), new DisplayNameAttribute("ComputedRightShapeVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenter", "ComputedFinishLinkVisibility", new DescriptionAttribute(SR.GetString("GanttTaskPresenter_ComputedFinishLinkVisibility_Property")), new DisplayNameAttribute("ComputedFinishLinkVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenter", "ComputedStartLinkVisibility", new DescriptionAttribute(SR.GetString("GanttTaskPresenter_ComputedStartLinkVisibility_Property")), new DisplayNameAttribute("ComputedStartLinkVisibility"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskPresenterBase gets nine member entries, BarHeight through
				// IsRowSelected. BarHeight is also registered on GanttTaskContentPanel with its
				// own key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "BarHeight", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_BarHeight_Property")), new DisplayNameAttribute("BarHeight"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "Task", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "TaskStates", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_TaskStates_Property")), new DisplayNameAttribute("TaskStates"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "TaskAdornmentVisibility", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_TaskAdornmentVisibility_Property")), new DisplayNameAttribute("TaskAdornmentVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "IsDragPreview", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_IsDragPreview_Property")), new DisplayNameAttribute("IsDragPreview"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "AllowedDragAreaTypes", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_AllowedDragAreaTypes_Property")), new DisplayNameAttribute("AllowedDragAreaTypes"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "IsDragSource", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_IsDragSource_Property")), new DisplayNameAttribute("IsDragSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "IsMouseOverRow", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_IsMouseOverRow_Property")), new DisplayNameAttribute("IsMouseOverRow"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskPresenterBase", "IsRowSelected", new DescriptionAttribute(SR.GetString("GanttTaskPresenterBase_IsRowSelected_Property")), new DisplayNameAttribute("IsRowSelected"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttMilestoneTaskPresenter, GanttSummaryTaskPresenter, GanttTaskSlackPresenter
				// and, a little later, GanttTaskDeadlinePresenter receive only the browsable
				// attribute. GanttTaskProgressPresenter is the one among them with a member entry.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMilestoneTaskPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskSlackPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskProgressPresenter gets one member entry, ProgressExtent.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskProgressPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskProgressPresenter", "ProgressExtent", new DescriptionAttribute(SR.GetString("GanttTaskProgressPresenter_ProgressExtent_Property")), new DisplayNameAttribute("ProgressExtent"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDeadlinePresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttMilestoneTaskToolTipPresenter receives only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttMilestoneTaskToolTipPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskToolTipPresenterBase gets two member entries, Task and TaskStates.
				// GanttTaskPresenterBase and GanttTaskDragToolTipPresenter register the same two
				// names under their own prefixes.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskToolTipPresenterBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskToolTipPresenterBase", "Task", new DescriptionAttribute(SR.GetString("GanttTaskToolTipPresenterBase_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskToolTipPresenterBase", "TaskStates", new DescriptionAttribute(SR.GetString("GanttTaskToolTipPresenterBase_TaskStates_Property")), new DisplayNameAttribute("TaskStates"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttNormalTaskToolTipPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttSummaryTaskToolTipPresenter gets five member entries: three Has*Difference
				// flags and two *DifferenceText strings, each with its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskToolTipPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskToolTipPresenter", "HasDurationDifference", new DescriptionAttribute(SR.GetString("GanttSummaryTaskToolTipPresenter_HasDurationDifference_Property")), new DisplayNameAttribute("HasDurationDifference"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskToolTipPresenter", "HasFinishDifference", new DescriptionAttribute(SR.GetString("GanttSummaryTaskToolTipPresenter_HasFinishDifference_Property")), new DisplayNameAttribute("HasFinishDifference"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskToolTipPresenter", "HasStartDifference", new DescriptionAttribute(SR.GetString("GanttSummaryTaskToolTipPresenter_HasStartDifference_Property")), new DisplayNameAttribute("HasStartDifference"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskToolTipPresenter", "FinishDifferenceText", new DescriptionAttribute(SR.GetString("GanttSummaryTaskToolTipPresenter_FinishDifferenceText_Property")), new DisplayNameAttribute("FinishDifferenceText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttSummaryTaskToolTipPresenter", "StartDifferenceText", new DescriptionAttribute(SR.GetString("GanttSummaryTaskToolTipPresenter_StartDifferenceText_Property")), new DisplayNameAttribute("StartDifferenceText"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The deadline, progress and slack tooltip presenters registered from here receive
				// only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDeadlineToolTipPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskProgressToolTipPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskSlackToolTipPresenter", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskContentPanel gets seven member entries: BarHeight plus the left and
				// right shape members in matching pairs of shape, alignment and drag-area
				// transform.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "BarHeight", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_BarHeight_Property")), new DisplayNameAttribute("BarHeight"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "LeftShape", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_LeftShape_Property")), new DisplayNameAttribute("LeftShape"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "LeftShapeAlignment", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_LeftShapeAlignment_Property")), new DisplayNameAttribute("LeftShapeAlignment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "RightShape", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_RightShape_Property")), new DisplayNameAttribute("RightShape"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "RightShapeAlignment", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_RightShapeAlignment_Property")), new DisplayNameAttribute("RightShapeAlignment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "LeftShapeDragAreaTransform", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_LeftShapeDragAreaTransform_Property")), new DisplayNameAttribute("LeftShapeDragAreaTransform"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskContentPanel", "RightShapeDragAreaTransform", new DescriptionAttribute(SR.GetString("GanttTaskContentPanel_RightShapeDragAreaTransform_Property")), new DisplayNameAttribute("RightShapeDragAreaTransform"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// PercentEditor gets ten member entries: four under its own prefix and six
				// borrowing SpinEditor`1 keys. ManualProjectDurationEditor, ManualDateTimeEditor
				// and SpinEditorWithDropDown`1 borrow the same six keys.
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "FromStringFactor", new DescriptionAttribute(SR.GetString("PercentEditor_FromStringFactor_Property")), new DisplayNameAttribute("FromStringFactor"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "SmallChange", new DescriptionAttribute(SR.GetString("PercentEditor_SmallChange_Property")), new DisplayNameAttribute("SmallChange"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "StringFormat", new DescriptionAttribute(SR.GetString("PercentEditor_StringFormat_Property")), new DisplayNameAttribute("StringFormat"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "ToStringFactor", new DescriptionAttribute(SR.GetString("PercentEditor_ToStringFactor_Property")), new DisplayNameAttribute("ToStringFactor"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "Maximum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Maximum_Property")), new DisplayNameAttribute("Maximum"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "Minimum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Minimum_Property")), new DisplayNameAttribute("Minimum"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "NullSpinBehavior", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinBehavior_Property")), new DisplayNameAttribute("NullSpinBehavior"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "NullSpinValue", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinValue_Property")), new DisplayNameAttribute("NullSpinValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "SpinWrap", new DescriptionAttribute(SR.GetString("SpinEditor`1_SpinWrap_Property")), new DisplayNameAttribute("SpinWrap"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.PercentEditor", "Value", new DescriptionAttribute(SR.GetString("SpinEditor`1_Value_Property")), new DisplayNameAttribute("Value"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectColumnPropertyMapping gets one member entry, ColumnProperty. The table
				// and view mapping types that follow repeat this pattern with TableProperty and
				// ViewProperty, each followed by a collection registered with the browsable
				// attribute only.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnPropertyMapping", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnPropertyMapping", "ColumnProperty", new DescriptionAttribute(SR.GetString("ProjectColumnPropertyMapping_ColumnProperty_Property")), new DisplayNameAttribute("ColumnProperty"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectColumnPropertyMappingCollection gets only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnPropertyMappingCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTablePropertyMapping", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTablePropertyMapping", "TableProperty", new DescriptionAttribute(SR.GetString("ProjectTablePropertyMapping_TableProperty_Property")), new DisplayNameAttribute("TableProperty"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTablePropertyMappingCollection gets only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTablePropertyMappingCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewPropertyMapping", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewPropertyMapping", "ViewProperty", new DescriptionAttribute(SR.GetString("ProjectViewPropertyMapping_ViewProperty_Property")), new DisplayNameAttribute("ViewProperty"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectViewPropertyMappingCollection gets only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewPropertyMappingCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// SpinEditor`1 is the type whose own prefix matches the six shared keys. Its
				// entries read the very keys that four other editor types borrow above, so its
				// descriptions and theirs always match.
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", "Maximum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Maximum_Property")), new DisplayNameAttribute("Maximum"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", "Minimum", new DescriptionAttribute(SR.GetString("SpinEditor`1_Minimum_Property")), new DisplayNameAttribute("Minimum"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", "NullSpinBehavior", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinBehavior_Property")), new DisplayNameAttribute("NullSpinBehavior"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", "NullSpinValue", new DescriptionAttribute(SR.GetString("SpinEditor`1_NullSpinValue_Property")), new DisplayNameAttribute("NullSpinValue"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", "SpinWrap", new DescriptionAttribute(SR.GetString("SpinEditor`1_SpinWrap_Property")), new DisplayNameAttribute("SpinWrap"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditor`1", "Value", new DescriptionAttribute(SR.GetString("SpinEditor`1_Value_Property")), new DisplayNameAttribute("Value"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// SpinEditorBase gets seven member entries. None of the editor types above
				// registers these seven names, so among the editors only SpinEditorBase carries
				// them in this table.
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "CanSpinUp", new DescriptionAttribute(SR.GetString("SpinEditorBase_CanSpinUp_Property")), new DisplayNameAttribute("CanSpinUp"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "CanSpinDown", new DescriptionAttribute(SR.GetString("SpinEditorBase_CanSpinDown_Property")), new DisplayNameAttribute("CanSpinDown"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "IsMouseWheelSpinningEnabled", new DescriptionAttribute(SR.GetString("SpinEditorBase_IsMouseWheelSpinningEnabled_Property")), new DisplayNameAttribute("IsMouseWheelSpinningEnabled"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "IsReadOnly", new DescriptionAttribute(SR.GetString("SpinEditorBase_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "SpinButtonVisibility", new DescriptionAttribute(SR.GetString("SpinEditorBase_SpinButtonVisibility_Property")), new DisplayNameAttribute("SpinButtonVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "SpinUpCommand", new DescriptionAttribute(SR.GetString("SpinEditorBase_SpinUpCommand_Property")), new DisplayNameAttribute("SpinUpCommand"));
				builder.AddCustomAttributes("Infragistics.Controls.Editors.Primitives.SpinEditorBase", "SpinDownCommand", new DescriptionAttribute(SR.GetString("SpinEditorBase_SpinDownCommand_Property")), new DisplayNameAttribute("SpinDownCommand"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectResource gets three member entries: UniqueId, DataItem and DisplayName.
				// ProjectCalendar later registers the same three names under its own prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResource", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResource", "UniqueId", new DescriptionAttribute(SR.GetString("ProjectResource_UniqueId_Property")), new DisplayNameAttribute("UniqueId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResource", "DataItem", new DescriptionAttribute(SR.GetString("ProjectResource_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResource", "DisplayName", new DescriptionAttribute(SR.GetString("ProjectResource_DisplayName_Property")), new DisplayNameAttribute("DisplayName"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectResourceCollection gets only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResourceCollection", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ListBackedProjectViewProvider gets six member entries: an ItemsSource and a
				// PropertyMappings member each for columns, tables and views.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", "ColumnItemsSource", new DescriptionAttribute(SR.GetString("ListBackedProjectViewProvider_ColumnItemsSource_Property")), new DisplayNameAttribute("ColumnItemsSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", "ColumnPropertyMappings", new DescriptionAttribute(SR.GetString("ListBackedProjectViewProvider_ColumnPropertyMappings_Property")), new DisplayNameAttribute("ColumnPropertyMappings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", "TableItemsSource", new DescriptionAttribute(SR.GetString("ListBackedProjectViewProvider_TableItemsSource_Property")), new DisplayNameAttribute("TableItemsSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", "TablePropertyMappings", new DescriptionAttribute(SR.GetString("ListBackedProjectViewProvider_TablePropertyMappings_Property")), new DisplayNameAttribute("TablePropertyMappings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", "ViewItemsSource", new DescriptionAttribute(SR.GetString("ListBackedProjectViewProvider_ViewItemsSource_Property")), new DisplayNameAttribute("ViewItemsSource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ListBackedProjectViewProvider", "ViewPropertyMappings", new DescriptionAttribute(SR.GetString("ListBackedProjectViewProvider_ViewPropertyMappings_Property")), new DisplayNameAttribute("ViewPropertyMappings"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The resource keys for this generic type keep the backtick and arity, for example
				// GanttGridSelectionChangedEventArgs`1_PreviouslySelectedItems_Property. The
				// resources must use exactly that spelling.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridSelectionChangedEventArgs`1", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridSelectionChangedEventArgs`1", "PreviouslySelectedItems", new DescriptionAttribute(SR.GetString("GanttGridSelectionChangedEventArgs`1_PreviouslySelectedItems_Property")), new DisplayNameAttribute("PreviouslySelectedItems"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridSelectionChangedEventArgs`1", "NewSelectedItems", new DescriptionAttribute(SR.GetString("GanttGridSelectionChangedEventArgs`1_NewSelectedItems_Property")), new DisplayNameAttribute("NewSelectedItems"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectViewSettings gets six member entries, AreCriticalTasksHighlighted through
				// NonWorkingTimeHighlightStyle.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", "AreCriticalTasksHighlighted", new DescriptionAttribute(SR.GetString("ProjectViewSettings_AreCriticalTasksHighlighted_Property")), new DisplayNameAttribute("AreCriticalTasksHighlighted"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", "AreSummaryTasksVisible", new DescriptionAttribute(SR.GetString("ProjectViewSettings_AreSummaryTasksVisible_Property")), new DisplayNameAttribute("AreSummaryTasksVisible"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", "IsOutlineStructurePreservedWhenSorting", new DescriptionAttribute(SR.GetString("ProjectViewSettings_IsOutlineStructurePreservedWhenSorting_Property")), new DisplayNameAttribute("IsOutlineStructurePreservedWhenSorting"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", "IsSlackVisible", new DescriptionAttribute(SR.GetString("ProjectViewSettings_IsSlackVisible_Property")), new DisplayNameAttribute("IsSlackVisible"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", "Timescale", new DescriptionAttribute(SR.GetString("ProjectViewSettings_Timescale_Property")), new DisplayNameAttribute("Timescale"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectViewSettings", "NonWorkingTimeHighlightStyle", new DescriptionAttribute(SR.GetString("ProjectViewSettings_NonWorkingTimeHighlightStyle_Property")), new DisplayNameAttribute("NonWorkingTimeHighlightStyle"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectCalendar gets eight member entries, including WorkWeeks and Exceptions.
				// ProjectCalendarWorkWeek and ProjectCalendarException get their own blocks right
				// after.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "BaseCalendarId", new DescriptionAttribute(SR.GetString("ProjectCalendar_BaseCalendarId_Property")), new DisplayNameAttribute("BaseCalendarId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "DaysOfWeek", new DescriptionAttribute(SR.GetString("ProjectCalendar_DaysOfWeek_Property")), new DisplayNameAttribute("DaysOfWeek"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "Exceptions", new DescriptionAttribute(SR.GetString("ProjectCalendar_Exceptions_Property")), new DisplayNameAttribute("Exceptions"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "IsBaseCalendar", new DescriptionAttribute(SR.GetString("ProjectCalendar_IsBaseCalendar_Property")), new DisplayNameAttribute("IsBaseCalendar"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "UniqueId", new DescriptionAttribute(SR.GetString("ProjectCalendar_UniqueId_Property")), new DisplayNameAttribute("UniqueId"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "WorkWeeks", new DescriptionAttribute(SR.GetString("ProjectCalendar_WorkWeeks_Property")), new DisplayNameAttribute("WorkWeeks"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "DataItem", new DescriptionAttribute(SR.GetString("ProjectCalendar_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendar", "DisplayName", new DescriptionAttribute(SR.GetString("ProjectCalendar_DisplayName_Property")), new DisplayNameAttribute("DisplayName"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectCalendarWorkWeek gets three member entries. DateRange and DisplayName
				// recur on ProjectCalendarException under that type's prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarWorkWeek", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarWorkWeek", "DateRange", new DescriptionAttribute(SR.GetString("ProjectCalendarWorkWeek_DateRange_Property")), new DisplayNameAttribute("DateRange"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarWorkWeek", "DaysOfWeek", new DescriptionAttribute(SR.GetString("ProjectCalendarWorkWeek_DaysOfWeek_Property")), new DisplayNameAttribute("DaysOfWeek"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarWorkWeek", "DisplayName", new DescriptionAttribute(SR.GetString("ProjectCalendarWorkWeek_DisplayName_Property")), new DisplayNameAttribute("DisplayName"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectCalendarException gets four member entries: DateRange, DaySettings,
				// Recurrence and DisplayName.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarException", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarException", "DateRange", new DescriptionAttribute(SR.GetString("ProjectCalendarException_DateRange_Property")), new DisplayNameAttribute("DateRange"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarException", "DaySettings", new DescriptionAttribute(SR.GetString("ProjectCalendarException_DaySettings_Property")), new DisplayNameAttribute("DaySettings"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarException", "Recurrence", new DescriptionAttribute(SR.GetString("ProjectCalendarException_Recurrence_Property")), new DisplayNameAttribute("Recurrence"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarException", "DisplayName", new DescriptionAttribute(SR.GetString("ProjectCalendarException_DisplayName_Property")), new DisplayNameAttribute("DisplayName"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectCalendarCollection receives only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarCollection", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ActualValuesLostWarningEventArgs gets two member entries, Action and Tasks. The
				// circularity, missing-resource, constraint, non-working-day and general warning
				// entries that follow also register Action, each under its own key.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ActualValuesLostWarningEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ActualValuesLostWarningEventArgs", "Action", new DescriptionAttribute(SR.GetString("ActualValuesLostWarningEventArgs_Action_Property")), new DisplayNameAttribute("Action"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ActualValuesLostWarningEventArgs", "Tasks", new DescriptionAttribute(SR.GetString("ActualValuesLostWarningEventArgs_Tasks_Property")), new DisplayNameAttribute("Tasks"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// DependencyCircularityDetectedEventArgs gets four member entries: Type, Action,
				// DependencyCycle and DependenciesCausingCircularity.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.DependencyCircularityDetectedEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.DependencyCircularityDetectedEventArgs", "Type", new DescriptionAttribute(SR.GetString("DependencyCircularityDetectedEventArgs_Type_Property")), new DisplayNameAttribute("Type"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.DependencyCircularityDetectedEventArgs", "Action", new DescriptionAttribute(SR.GetString("DependencyCircularityDetectedEventArgs_Action_Property")), new DisplayNameAttribute("Action"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.DependencyCircularityDetectedEventArgs", "DependencyCycle", new DescriptionAttribute(SR.GetString("DependencyCircularityDetectedEventArgs_DependencyCycle_Property")), new DisplayNameAttribute("DependencyCycle"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.DependencyCircularityDetectedEventArgs", "DependenciesCausingCircularity", new DescriptionAttribute(SR.GetString("DependencyCircularityDetectedEventArgs_DependenciesCausingCircularity_Property")), new DisplayNameAttribute("DependenciesCausingCircularity"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// MissingResourceWarningEventArgs gets three member entries: Action, Resource and
				// ResourceName.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.MissingResourceWarningEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.MissingResourceWarningEventArgs", "Action", new DescriptionAttribute(SR.GetString("MissingResourceWarningEventArgs_Action_Property")), new DisplayNameAttribute("Action"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.MissingResourceWarningEventArgs", "Resource", new DescriptionAttribute(SR.GetString("MissingResourceWarningEventArgs_Resource_Property")), new DisplayNameAttribute("Resource"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.MissingResourceWarningEventArgs", "ResourceName", new DescriptionAttribute(SR.GetString("MissingResourceWarningEventArgs_ResourceName_Property")), new DisplayNameAttribute("ResourceName"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// NonWorkingTimeArea gets one member entry, DateRange, read from
				// NonWorkingTimeArea_DateRange_Property.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.NonWorkingTimeArea", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.NonWorkingTimeArea", "DateRange", new DescriptionAttribute(SR.GetString("NonWorkingTimeArea_DateRange_Property")), new DisplayNameAttribute("DateRange"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The resource and calendar mapping types repeat the one-member pattern with
				// ResourceProperty and CalendarProperty. Each is followed by its collection,
				// registered with the browsable attribute only.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResourcePropertyMapping", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResourcePropertyMapping", "ResourceProperty", new DescriptionAttribute(SR.GetString("ProjectResourcePropertyMapping_ResourceProperty_Property")), new DisplayNameAttribute("ResourceProperty"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectResourcePropertyMappingCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarPropertyMapping", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarPropertyMapping", "CalendarProperty", new DescriptionAttribute(SR.GetString("ProjectCalendarPropertyMapping_CalendarProperty_Property")), new DisplayNameAttribute("CalendarProperty"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectCalendarPropertyMappingCollection", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskDragToolTipPresenter gets fifteen member entries. Each
				// Computed…Visibility member pairs with a Task* value member, so deadline, finish,
				// start, complete-through and duration each have both.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "ComputedTaskDeadlineVisibility", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_ComputedTaskDeadlineVisibility_Property")), new DisplayNameAttribute("ComputedTaskDeadlineVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "ComputedTaskFinishVisibility", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_ComputedTaskFinishVisibility_Property")), new DisplayNameAttribute("ComputedTaskFinishVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "ComputedTaskStartVisibility", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_ComputedTaskStartVisibility_Property")), new DisplayNameAttribute("ComputedTaskStartVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "DragOperation", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_DragOperation_Property")), new DisplayNameAttribute("DragOperation"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "Task", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskDeadline", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskDeadline_Property")), new DisplayNameAttribute("TaskDeadline"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskFinish", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskFinish_Property")), new DisplayNameAttribute("TaskFinish"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskPreviewElement", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskPreviewElement_Property")), new DisplayNameAttribute("TaskPreviewElement"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskStart", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskStart_Property")), new DisplayNameAttribute("TaskStart"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskStates", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskStates_Property")), new DisplayNameAttribute("TaskStates"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "Title", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_Title_Property")), new DisplayNameAttribute("Title"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "ComputedTaskCompleteThroughVisibility", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_ComputedTaskCompleteThroughVisibility_Property")), new DisplayNameAttribute("ComputedTaskCompleteThroughVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "ComputedTaskDurationVisibility", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_ComputedTaskDurationVisibility_Property")), new DisplayNameAttribute("ComputedTaskDurationVisibility"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskCompleteThrough", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskCompleteThrough_Property")), new DisplayNameAttribute("TaskCompleteThrough"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragToolTipPresenter", "TaskDuration", new DescriptionAttribute(SR.GetString("GanttTaskDragToolTipPresenter_TaskDuration_Property")), new DisplayNameAttribute("TaskDuration"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskDragArea gets one member entry, AreaType. GanttTaskDependencyDragArea
				// later registers the same name under its own prefix, while GanttTaskDragAreaBase
				// gets none.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragArea", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragArea", "AreaType", new DescriptionAttribute(SR.GetString("GanttTaskDragArea_AreaType_Property")), new DisplayNameAttribute("AreaType"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskBarDragStartingEventArgs gets three member entries. The completed entry
				// that follows uses Cancelled rather than Cancel, so the two keys differ in more
				// than the prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragStartingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragStartingEventArgs", "Cancel", new DescriptionAttribute(SR.GetString("GanttTaskBarDragStartingEventArgs_Cancel_Property")), new DisplayNameAttribute("Cancel"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragStartingEventArgs", "Task", new DescriptionAttribute(SR.GetString("GanttTaskBarDragStartingEventArgs_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragStartingEventArgs", "DragOperation", new DescriptionAttribute(SR.GetString("GanttTaskBarDragStartingEventArgs_DragOperation_Property")), new DisplayNameAttribute("DragOperation"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragCompletedEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragCompletedEventArgs", "Cancelled", new DescriptionAttribute(SR.GetString("GanttTaskBarDragCompletedEventArgs_Cancelled_Property")), new DisplayNameAttribute("Cancelled"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragCompletedEventArgs", "Task", new DescriptionAttribute(SR.GetString("GanttTaskBarDragCompletedEventArgs_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDragCompletedEventArgs", "DragOperation", new DescriptionAttribute(SR.GetString("GanttTaskBarDragCompletedEventArgs_DragOperation_Property")), new DisplayNameAttribute("DragOperation"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskBarDraggingEventArgs gets five member entries. It adds DropDateTime and
				// NewDateTime to the Cancel, DragOperation and Task names that the starting entry
				// also registers.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDraggingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDraggingEventArgs", "Cancel", new DescriptionAttribute(SR.GetString("GanttTaskBarDraggingEventArgs_Cancel_Property")), new DisplayNameAttribute("Cancel"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDraggingEventArgs", "DragOperation", new DescriptionAttribute(SR.GetString("GanttTaskBarDraggingEventArgs_DragOperation_Property")), new DisplayNameAttribute("DragOperation"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDraggingEventArgs", "Task", new DescriptionAttribute(SR.GetString("GanttTaskBarDraggingEventArgs_Task_Property")), new DisplayNameAttribute("Task"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDraggingEventArgs", "DropDateTime", new DescriptionAttribute(SR.GetString("GanttTaskBarDraggingEventArgs_DropDateTime_Property")), new DisplayNameAttribute("DropDateTime"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttTaskBarDraggingEventArgs", "NewDateTime", new DescriptionAttribute(SR.GetString("GanttTaskBarDraggingEventArgs_NewDateTime_Property")), new DisplayNameAttribute("NewDateTime"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskCollapsedEventArgs receives only the browsable attribute.
				// ProjectTaskEventArgs, registered next, is where a Task member entry is added.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskCollapsedEventArgs", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskEventArgs", "Task", new DescriptionAttribute(SR.GetString("ProjectTaskEventArgs_Task_Property")), new DisplayNameAttribute("Task"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskCollapsingEventArgs gets only the browsable attribute.
				// CancellableProjectTaskEventArgs registers its own Task entry next.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskCollapsingEventArgs", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.CancellableProjectTaskEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.CancellableProjectTaskEventArgs", "Task", new DescriptionAttribute(SR.GetString("CancellableProjectTaskEventArgs_Task_Property")), new DisplayNameAttribute("Task"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskConstraintWarningEventArgs gets five member entries: Action,
				// ConstraintMustBeModified, NewConstraintDateLocal, NewConstraintType and Type.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskConstraintWarningEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskConstraintWarningEventArgs", "Action", new DescriptionAttribute(SR.GetString("ProjectTaskConstraintWarningEventArgs_Action_Property")), new DisplayNameAttribute("Action"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskConstraintWarningEventArgs", "ConstraintMustBeModified", new DescriptionAttribute(SR.GetString("ProjectTaskConstraintWarningEventArgs_ConstraintMustBeModified_Property")), new DisplayNameAttribute("ConstraintMustBeModified"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskConstraintWarningEventArgs", "NewConstraintDateLocal", new DescriptionAttribute(SR.GetString("ProjectTaskConstraintWarningEventArgs_NewConstraintDateLocal_Property")), new DisplayNameAttribute("NewConstraintDateLocal"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskConstraintWarningEventArgs", "NewConstraintType", new DescriptionAttribute(SR.GetString("ProjectTaskConstraintWarningEventArgs_NewConstraintType_Property")), new DisplayNameAttribute("NewConstraintType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskConstraintWarningEventArgs", "Type", new DescriptionAttribute(SR.GetString("ProjectTaskConstraintWarningEventArgs_Type_Property")), new DisplayNameAttribute("Type"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The deleted, deleting, expanded, expanding, indented and indenting entries from
				// here on receive only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDeletedEventArgs", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskDeletingEventArgs", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskExpandedEventArgs", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskExpandingEventArgs", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskIndentedEventArgs", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskIndentingEventArgs", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskInNonWorkingDayWarningEventArgs gets three member entries: Action,
				// NonWorkingTimeLocal and Type.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInNonWorkingDayWarningEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInNonWorkingDayWarningEventArgs", "Action", new DescriptionAttribute(SR.GetString("ProjectTaskInNonWorkingDayWarningEventArgs_Action_Property")), new DisplayNameAttribute("Action"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInNonWorkingDayWarningEventArgs", "NonWorkingTimeLocal", new DescriptionAttribute(SR.GetString("ProjectTaskInNonWorkingDayWarningEventArgs_NonWorkingTimeLocal_Property")), new DisplayNameAttribute("NonWorkingTimeLocal"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInNonWorkingDayWarningEventArgs", "Type", new DescriptionAttribute(SR.GetString("ProjectTaskInNonWorkingDayWarningEventArgs_Type_Property")), new DisplayNameAttribute("Type"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskInsertedEventArgs and ProjectTaskInsertingEventArgs each get
				// RelativePosition and RelativeTask under their own prefixes.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInsertedEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInsertedEventArgs", "RelativePosition", new DescriptionAttribute(SR.GetString("ProjectTaskInsertedEventArgs_RelativePosition_Property")), new DisplayNameAttribute("RelativePosition"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInsertedEventArgs", "RelativeTask", new DescriptionAttribute(SR.GetString("ProjectTaskInsertedEventArgs_RelativeTask_Property")), new DisplayNameAttribute("RelativeTask"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInsertingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInsertingEventArgs", "RelativePosition", new DescriptionAttribute(SR.GetString("ProjectTaskInsertingEventArgs_RelativePosition_Property")), new DisplayNameAttribute("RelativePosition"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskInsertingEventArgs", "RelativeTask", new DescriptionAttribute(SR.GetString("ProjectTaskInsertingEventArgs_RelativeTask_Property")), new DisplayNameAttribute("RelativeTask"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The outdented and outdenting entries receive only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskOutdentedEventArgs", BrowsableAttribute);
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskOutdentingEventArgs", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskWarningEventArgs gets two member entries, Action and Type.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskWarningEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskWarningEventArgs", "Action", new DescriptionAttribute(SR.GetString("ProjectTaskWarningEventArgs_Action_Property")), new DisplayNameAttribute("Action"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskWarningEventArgs", "Type", new DescriptionAttribute(SR.GetString("ProjectTaskWarningEventArgs_Type_Property")), new DisplayNameAttribute("Type"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The cell-changed and cell-changing entries both register Cell and
				// ColumnDefinition. The changed one adds OldValue and the changing one adds
				// NewValue.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangedEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangedEventArgs", "Cell", new DescriptionAttribute(SR.GetString("GanttGridCellChangedEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangedEventArgs", "ColumnDefinition", new DescriptionAttribute(SR.GetString("GanttGridCellChangedEventArgs_ColumnDefinition_Property")), new DisplayNameAttribute("ColumnDefinition"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangedEventArgs", "OldValue", new DescriptionAttribute(SR.GetString("GanttGridCellChangedEventArgs_OldValue_Property")), new DisplayNameAttribute("OldValue"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangingEventArgs", "Cell", new DescriptionAttribute(SR.GetString("GanttGridCellChangingEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangingEventArgs", "ColumnDefinition", new DescriptionAttribute(SR.GetString("GanttGridCellChangingEventArgs_ColumnDefinition_Property")), new DisplayNameAttribute("ColumnDefinition"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridCellChangingEventArgs", "NewValue", new DescriptionAttribute(SR.GetString("GanttGridCellChangingEventArgs_NewValue_Property")), new DisplayNameAttribute("NewValue"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The column-visibility entries mirror that pattern: ColumnDefinition on both,
				// plus OldVisibility on the changed type and NewVisibility on the changing type.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridColumnVisibilityChangedEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridColumnVisibilityChangedEventArgs", "ColumnDefinition", new DescriptionAttribute(SR.GetString("GanttGridColumnVisibilityChangedEventArgs_ColumnDefinition_Property")), new DisplayNameAttribute("ColumnDefinition"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridColumnVisibilityChangedEventArgs", "OldVisibility", new DescriptionAttribute(SR.GetString("GanttGridColumnVisibilityChangedEventArgs_OldVisibility_Property")), new DisplayNameAttribute("OldVisibility"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridColumnVisibilityChangingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridColumnVisibilityChangingEventArgs", "ColumnDefinition", new DescriptionAttribute(SR.GetString("GanttGridColumnVisibilityChangingEventArgs_ColumnDefinition_Property")), new DisplayNameAttribute("ColumnDefinition"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttGridColumnVisibilityChangingEventArgs", "NewVisibility", new DescriptionAttribute(SR.GetString("GanttGridColumnVisibilityChangingEventArgs_NewVisibility_Property")), new DisplayNameAttribute("NewVisibility"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The command-executed and command-executing entries register the same three
				// member names, Command, CommandParameter and SourceElement, each under its own
				// prefix.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutedEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutedEventArgs", "Command", new DescriptionAttribute(SR.GetString("GanttCommandExecutedEventArgs_Command_Property")), new DisplayNameAttribute("Command"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutedEventArgs", "CommandParameter", new DescriptionAttribute(SR.GetString("GanttCommandExecutedEventArgs_CommandParameter_Property")), new DisplayNameAttribute("CommandParameter"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutedEventArgs", "SourceElement", new DescriptionAttribute(SR.GetString("GanttCommandExecutedEventArgs_SourceElement_Property")), new DisplayNameAttribute("SourceElement"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutingEventArgs", "Command", new DescriptionAttribute(SR.GetString("GanttCommandExecutingEventArgs_Command_Property")), new DisplayNameAttribute("Command"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutingEventArgs", "CommandParameter", new DescriptionAttribute(SR.GetString("GanttCommandExecutingEventArgs_CommandParameter_Property")), new DisplayNameAttribute("CommandParameter"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.GanttCommandExecutingEventArgs", "SourceElement", new DescriptionAttribute(SR.GetString("GanttCommandExecutingEventArgs_SourceElement_Property")), new DisplayNameAttribute("SourceElement"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectTaskSettings gets ten member entries, all beginning with Allow.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowChangeIndentation", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowChangeIndentation_Property")), new DisplayNameAttribute("AllowChangeIndentation"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowDelete", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowDelete_Property")), new DisplayNameAttribute("AllowDelete"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowDragDeadline", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowDragDeadline_Property")), new DisplayNameAttribute("AllowDragDeadline"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowDragMilestone", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowDragMilestone_Property")), new DisplayNameAttribute("AllowDragMilestone"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowDragPercentComplete", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowDragPercentComplete_Property")), new DisplayNameAttribute("AllowDragPercentComplete"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowDragSummary", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowDragSummary_Property")), new DisplayNameAttribute("AllowDragSummary"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowDragTask", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowDragTask_Property")), new DisplayNameAttribute("AllowDragTask"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowInsert", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowInsert_Property")), new DisplayNameAttribute("AllowInsert"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowResizeSummary", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowResizeSummary_Property")), new DisplayNameAttribute("AllowResizeSummary"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskSettings", "AllowResizeTask", new DescriptionAttribute(SR.GetString("ProjectTaskSettings_AllowResizeTask_Property")), new DisplayNameAttribute("AllowResizeTask"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectColumnSettingsBase gets ten member entries. Its first four names repeat
				// ProjectColumnSettings' four, but these keys carry the ProjectColumnSettingsBase_
				// prefix, so the two types can show different text for the same member name.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "HeaderTemplate", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_HeaderTemplate_Property")), new DisplayNameAttribute("HeaderTemplate"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "HeaderTextHorizontalAlignment", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_HeaderTextHorizontalAlignment_Property")), new DisplayNameAttribute("HeaderTextHorizontalAlignment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "HeaderTextVerticalAlignment", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_HeaderTextVerticalAlignment_Property")), new DisplayNameAttribute("HeaderTextVerticalAlignment"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "IsReadOnly", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "MaxWidth", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_MaxWidth_Property")), new DisplayNameAttribute("MaxWidth"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "MinWidth", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_MinWidth_Property")), new DisplayNameAttribute("MinWidth"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "AllowHide", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_AllowHide_Property")), new DisplayNameAttribute("AllowHide"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "AllowMove", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_AllowMove_Property")), new DisplayNameAttribute("AllowMove"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "AllowResize", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_AllowResize_Property")), new DisplayNameAttribute("AllowResize"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectColumnSettingsBase", "AllowShow", new DescriptionAttribute(SR.GetString("ProjectColumnSettingsBase_AllowShow_Property")), new DisplayNameAttribute("AllowShow"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectKeyedColumnSettings gets one member entry, ColumnKey, a name also
				// registered on ProjectColumnSortDescription.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectKeyedColumnSettings", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectKeyedColumnSettings", "ColumnKey", new DescriptionAttribute(SR.GetString("ProjectKeyedColumnSettings_ColumnKey_Property")), new DisplayNameAttribute("ColumnKey"));
				
				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskDependencyDragArea gets AreaType under its own key.
				// GanttTaskDragAreaBase, registered next, receives only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragArea", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragArea", "AreaType", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragArea_AreaType_Property")), new DisplayNameAttribute("AreaType"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDragAreaBase", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskDependencyToolTipPresenter gets two member entries, Dependency and
				// LinkText.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyToolTipPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyToolTipPresenter", "Dependency", new DescriptionAttribute(SR.GetString("GanttTaskDependencyToolTipPresenter_Dependency_Property")), new DisplayNameAttribute("Dependency"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyToolTipPresenter", "LinkText", new DescriptionAttribute(SR.GetString("GanttTaskDependencyToolTipPresenter_LinkText_Property")), new DisplayNameAttribute("LinkText"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskDependencyDragToolTipPresenter gets ten member entries. They split into
				// Source and Target groups of label, area type, task and task-id text, plus
				// TargetLinkType and Title.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "SourceLabel", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_SourceLabel_Property")), new DisplayNameAttribute("SourceLabel"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "SourceAreaType", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_SourceAreaType_Property")), new DisplayNameAttribute("SourceAreaType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "SourceTask", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_SourceTask_Property")), new DisplayNameAttribute("SourceTask"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "SourceTaskIdText", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_SourceTaskIdText_Property")), new DisplayNameAttribute("SourceTaskIdText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "TargetAreaType", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_TargetAreaType_Property")), new DisplayNameAttribute("TargetAreaType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "TargetLinkType", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_TargetLinkType_Property")), new DisplayNameAttribute("TargetLinkType"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "TargetLabel", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_TargetLabel_Property")), new DisplayNameAttribute("TargetLabel"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "TargetTask", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_TargetTask_Property")), new DisplayNameAttribute("TargetTask"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "TargetTaskIdText", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_TargetTaskIdText_Property")), new DisplayNameAttribute("TargetTaskIdText"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyDragToolTipPresenter", "Title", new DescriptionAttribute(SR.GetString("GanttTaskDependencyDragToolTipPresenter_Title_Property")), new DisplayNameAttribute("Title"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// GanttTaskDependencyPresenter gets two member entries, Dependency and
				// IsDragPreview. IsDragPreview is also registered on GanttTaskPresenterBase.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyPresenter", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyPresenter", "Dependency", new DescriptionAttribute(SR.GetString("GanttTaskDependencyPresenter_Dependency_Property")), new DisplayNameAttribute("Dependency"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.Primitives.GanttTaskDependencyPresenter", "IsDragPreview", new DescriptionAttribute(SR.GetString("GanttTaskDependencyPresenter_IsDragPreview_Property")), new DisplayNameAttribute("IsDragPreview"));

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// The nine entries from here through GanttTaskDragAreaBaseAutomationPeer are named
				// in the AutomationPeers namespace rather than Controls.Schedules. Each receives
				// only the browsable attribute.
				builder.AddCustomAttributes("Infragistics.AutomationPeers.SpinEditorBaseAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// SpinEditorWithDropDownAutomationPeer`1 keeps its arity suffix, like the other
				// generic names in this table.
				builder.AddCustomAttributes("Infragistics.AutomationPeers.SpinEditorWithDropDownAutomationPeer`1", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.TimescaleBandPresenterAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.TimescaleIntervalPresenterAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.TimescaleHeaderPresenterAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.XamGanttAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.GanttTaskPresenterBaseAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.TimescaleAreaBaseAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.AutomationPeers.GanttTaskDragAreaBaseAutomationPeer", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// ProjectSettingsBase and ProjectTaskModeResourceProvider receive only the
				// browsable attribute.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectSettingsBase", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.ProjectTaskModeResourceProvider", BrowsableAttribute);

				BrowsableAttribute = ConstructToolboxBrowsableAttribute(isDevenv, undocumented, true, false, !String.IsNullOrEmpty(""));
				// TaskDataItemIdInitializingEventArgs is the last fixed entry and gets DataItem
				// and DataItemId.
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TaskDataItemIdInitializingEventArgs", BrowsableAttribute);
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TaskDataItemIdInitializingEventArgs", "DataItem", new DescriptionAttribute(SR.GetString("TaskDataItemIdInitializingEventArgs_DataItem_Property")), new DisplayNameAttribute("DataItem"));
				builder.AddCustomAttributes("Infragistics.Controls.Schedules.TaskDataItemIdInitializingEventArgs", "DataItemId", new DescriptionAttribute(SR.GetString("TaskDataItemIdInitializingEventArgs_DataItemId_Property")), new DisplayNameAttribute("DataItemId"));
				
				// This runs after every fixed entry and before CreateTable, with the same builder,
				// so whatever the partial-class hook adds becomes part of the returned table.
				AddCustomAttributes(builder);
				// CreateTable turns everything gathered in the builder into the AttributeTable
				// returned to the caller, so each get returns a newly built table.
				return builder.CreateTable();
			}
		}

		#endregion // Properties
	}
}
