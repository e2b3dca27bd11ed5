/*
 * Builds the design-time attribute table for the pivot grid control library. The AttributeTable
 * getter first works out two flags, one from the host process's module name and one from whether
 * ToolboxBrowsableBehaviorType is non-null, and passes both unchanged into every
 * ConstructToolboxBrowsableAttribute call. It then walks a fixed list of fully qualified type
 * names: each type gets a type-level browsable attribute, a few controls also get a toolbox
 * category, and many properties get DescriptionAttribute and DisplayNameAttribute entries, some
 * with a category or a StringConverter. Description text comes from SR resource keys shaped
 * ShortTypeName_Property_Property. No state survives between reads, since each access builds a new
 * builder and returns builder.CreateTable().
 */
using System;
using System.Diagnostics;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.Windows;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using System.ComponentModel;
using System.Windows.Controls;
using System.Windows.Input;
using System.Windows.Documents;
using Microsoft.VisualStudio.DesignTools.Extensibility.Properties;
using Microsoft.VisualStudio.DesignTools.Extensibility.Animations;


namespace Infragistics.Controls.Grids.XamPivotGridDesign
{
    internal partial class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Implements IProvideAttributeTable. The getter caches nothing, so every read repeats the
        /// process inspection, every SR.GetString lookup and every registration, and returns a
        /// table built from its own local AttributeTableBuilder. Two reads therefore give two
        /// separately built tables.
        /// </summary>
        public AttributeTable AttributeTable
        {
            // The getter has one repeating unit per target type. It assigns customAttribute from
            // ConstructToolboxBrowsableAttribute, makes a type-level AddCustomAttributes call that
            // uses it, then makes zero or more member-level calls for that same type name. Keep
            // that order when adding a type, so the type-level call never picks up the attribute
            // computed for the type before it.
            get
            {
                // Identifies whether the current process is DevEnv.exe or not. DevEnv.exe is the 
                // process that houses the VS IDE.
                bool isVisualStudioDevEnv;
                // Process implements IDisposable, so the using statement releases the process
                // object as soon as the module name has been read. string.Equals(string) compares
                // ordinally and is case-sensitive, so only a module name that matches the literal
                // exactly, letter case included, sets the flag to true.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isVisualStudioDevEnv = currentProcess.MainModule.ModuleName.Equals("devenv.exe");

                // Identifies whether ToolboxBrowsableAttribute has been defined. 
                bool isToolboxBrowsableAttributeDefined = ToolboxBrowsableBehaviorType != null;

                // Let's create an Attribute Table. It is used to associate additional attributes 
                // on a per Type, Assembly, or Property-name/Property-Type basis.
                AttributeTableBuilder builder = new AttributeTableBuilder();

                // Starts as null and is overwritten right before every type-level registration
                // below. No AddCustomAttributes call that passes customAttribute runs without a
                // fresh assignment just above it, so each type receives the result computed for it
                // alone, never a leftover from an earlier type.
                Attribute customAttribute = null;

                // Argument order is: host-process flag, ToolboxBrowsableBehaviorType flag, then
                // three booleans. For the plain types, as here, the third is true and the fourth
                // false, and the fifth is built from an empty literal. Only the controls that
                // receive a ToolboxCategoryAttribute build the fifth argument from a category
                // resource string instead.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // Type-level overload: a namespace-qualified type name as a string, followed by
                // the attributes for that type. PivotExtensions receives only the browsable
                // attribute, and no member-level registrations follow for it.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotExtensions", customAttribute);
                // XamPivotGridCommandSource gets its own call rather than reusing the value from
                // the line above, matching the rule that each type-level registration is preceded
                // by a fresh computation with the same two flags.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGridCommandSource", customAttribute);
                // Member-level overload: type name, property name, then attributes. The
                // description key is the short type name, the property name and the literal suffix
                // joined by underscores. For example, XamPivotGridCommandSource plus CommandType
                // gives XamPivotGridCommandSource_CommandType_Property. The third attribute comes
                // from DesignMetadataHelper.CreateCategory, which receives the
                // XamPivotGridCommandSource_Properties resource text and the full type name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGridCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("XamPivotGridCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridCommandSource_Properties"), "Infragistics.Controls.Grids.XamPivotGridCommandSource"));
                // The command types from RefreshGridCommand through SwitchAxisMemberCommand below
                // are registered at type level only. No member entries follow any of them, so each
                // consists of just the recompute line and the registration line.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // The type name is matched by string, so it has to stay the exact
                // namespace-qualified name of the runtime type. A renamed or moved class would no
                // longer match this entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RefreshGridCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RefreshGridImmediatelyCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.LoadCubesCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // RemoveFilterCellCommand follows the same two-line unit as its neighbours. Its
                // browsable attribute comes from the identical argument set (true, false,
                // empty-literal check) used for the other command types here.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RemoveFilterCellCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.NeedChangeSourceCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // RequestMembersCommand, like the nearby command types, passes the same two
                // process-wide flags computed once at the top of this getter, so every
                // registration in a single read agrees on the host check.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RequestMembersCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotChangedCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SwitchAxisMemberCommand", customAttribute);
                // This is one of only two ConstructToolboxBrowsableAttribute calls whose third
                // argument is false; the other is XamPivotGrid further down. The fifth argument is
                // derived from the XamPivotGridAssetLibrary resource, the same text handed to
                // ToolboxCategoryAttribute on the next line, so the two stay tied to one resource
                // entry.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, false, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridAssetLibrary")));
                // Two attributes go into one type-level call here: the browsable attribute and a
                // ToolboxCategoryAttribute whose text is the XamPivotGridAssetLibrary resource,
                // looked up a second time rather than reused from the previous line.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridAssetLibrary")));
                // All XamPivotDataSelector properties from DataSource through
                // EnableAdvancedFiltering, ten in total, receive a category built from the single
                // XamPivotDataSelector_Properties resource. Their descriptions use per-property
                // keys such as XamPivotDataSelector_DataSource_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "DataSource", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_DataSource_Property")), new DisplayNameAttribute("DataSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                // CreateCategory runs again for each property, each time with the same resource
                // text and type name, so every member call gets its own category attribute object
                // rather than a shared one.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "StringSetting", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_StringSetting_Property")), new DisplayNameAttribute("StringSetting"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "FiltersDropArea", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_FiltersDropArea_Property")), new DisplayNameAttribute("FiltersDropArea"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "ColumnsDropArea", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_ColumnsDropArea_Property")), new DisplayNameAttribute("ColumnsDropArea"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "RowsDropArea", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_RowsDropArea_Property")), new DisplayNameAttribute("RowsDropArea"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "MeasuresDropArea", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_MeasuresDropArea_Property")), new DisplayNameAttribute("MeasuresDropArea"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                // DatabasesDropDown, CubesDropDown and MeasureGroupsDropDown use the same
                // three-attribute shape as the drop-area properties above: description key,
                // display name equal to the property name, and the shared category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "DatabasesDropDown", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_DatabasesDropDown_Property")), new DisplayNameAttribute("DatabasesDropDown"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "CubesDropDown", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_CubesDropDown_Property")), new DisplayNameAttribute("CubesDropDown"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "MeasureGroupsDropDown", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_MeasureGroupsDropDown_Property")), new DisplayNameAttribute("MeasureGroupsDropDown"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                // EnableAdvancedFiltering is also registered for XamPivotGrid further down. Each
                // key starts with its owning type's short name, so the two properties draw on
                // different resource entries and different categories.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotDataSelector", "EnableAdvancedFiltering", new DescriptionAttribute(SR.GetString("XamPivotDataSelector_EnableAdvancedFiltering_Property")), new DisplayNameAttribute("EnableAdvancedFiltering"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotDataSelector_Properties"), "Infragistics.Controls.Grids.XamPivotDataSelector"));
                // PivotColumnBase begins a run of types whose member registrations carry no
                // category argument, only DescriptionAttribute and DisplayNameAttribute, so
                // CreateCategory is not called for them.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", customAttribute);
                // DisplayNameAttribute repeats the member name verbatim, so the label shown
                // matches the property name exactly. Only the description text varies, through the
                // resource key PivotColumnBase_ColumnWidth_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", "ColumnWidth", new DescriptionAttribute(SR.GetString("PivotColumnBase_ColumnWidth_Property")), new DisplayNameAttribute("ColumnWidth"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", "Key", new DescriptionAttribute(SR.GetString("PivotColumnBase_Key_Property")), new DisplayNameAttribute("Key"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", "IsResizable", new DescriptionAttribute(SR.GetString("PivotColumnBase_IsResizable_Property")), new DisplayNameAttribute("IsResizable"));
                // GridLayout is registered on several types (PivotColumnBase, PivotRowBase,
                // PivotGridPanel, XamPivotGrid, View). Each registration is bound to its own type
                // name and key, so editing one resource entry leaves the others unchanged.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", "GridLayout", new DescriptionAttribute(SR.GetString("PivotColumnBase_GridLayout_Property")), new DisplayNameAttribute("GridLayout"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", "MinColumnWidth", new DescriptionAttribute(SR.GetString("PivotColumnBase_MinColumnWidth_Property")), new DisplayNameAttribute("MinColumnWidth"));
                // HeaderCellStyle recurs on HeaderAreaSettings, PivotDataColumn and PivotDataRow.
                // As with GridLayout, each owner looks up its own key, for example
                // PivotColumnBase_HeaderCellStyle_Property here.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBase", "HeaderCellStyle", new DescriptionAttribute(SR.GetString("PivotColumnBase_HeaderCellStyle_Property")), new DisplayNameAttribute("HeaderCellStyle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotSortingSettings gets a type-level entry and then five member entries, from
                // AllowSorting through MultiSortingKey, all without categories.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingSettings", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingSettings", "AllowSorting", new DescriptionAttribute(SR.GetString("PivotSortingSettings_AllowSorting_Property")), new DisplayNameAttribute("AllowSorting"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingSettings", "ShowSortIndicator", new DescriptionAttribute(SR.GetString("PivotSortingSettings_ShowSortIndicator_Property")), new DisplayNameAttribute("ShowSortIndicator"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingSettings", "AllowMultipleColumnSorting", new DescriptionAttribute(SR.GetString("PivotSortingSettings_AllowMultipleColumnSorting_Property")), new DisplayNameAttribute("AllowMultipleColumnSorting"));
                // FirstSortDirection is registered here and again on PivotDataColumn, which also
                // lists a separate FirstSortDirectionResolved. Each name is a distinct member
                // string with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingSettings", "FirstSortDirection", new DescriptionAttribute(SR.GetString("PivotSortingSettings_FirstSortDirection_Property")), new DisplayNameAttribute("FirstSortDirection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingSettings", "MultiSortingKey", new DescriptionAttribute(SR.GetString("PivotSortingSettings_MultiSortingKey_Property")), new DisplayNameAttribute("MultiSortingKey"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotSettingsBase is registered at type level only, with no member entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSettingsBase", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // For types in the Primitives namespace, the string passed to the builder carries
                // the longer Infragistics.Controls.Grids.Primitives prefix, while SR keys use only
                // the short type name. PivotResizingIndicator has no member entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotResizingIndicator", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotColumnResizingSettings is followed by eight member registrations,
                // IndicatorStyle through MinColumnWidth, each with a description and a display
                // name only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "IndicatorStyle", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_IndicatorStyle_Property")), new DisplayNameAttribute("IndicatorStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "AllowColumnResizing", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_AllowColumnResizing_Property")), new DisplayNameAttribute("AllowColumnResizing"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "AllowDoubleClickToSize", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_AllowDoubleClickToSize_Property")), new DisplayNameAttribute("AllowDoubleClickToSize"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "AllowMultipleColumnResize", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_AllowMultipleColumnResize_Property")), new DisplayNameAttribute("AllowMultipleColumnResize"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "AllowCellAreaResizing", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_AllowCellAreaResizing_Property")), new DisplayNameAttribute("AllowCellAreaResizing"));
                // Indicator and IndicatorContainer are separate member names, each with its own
                // resource key built from the PivotColumnResizingSettings prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "Indicator", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_Indicator_Property")), new DisplayNameAttribute("Indicator"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "IndicatorContainer", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_IndicatorContainer_Property")), new DisplayNameAttribute("IndicatorContainer"));
                // MinColumnWidth also appears on PivotColumnBase. Here the key is
                // PivotColumnResizingSettings_MinColumnWidth_Property, so the two descriptions
                // come from different resource entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizingSettings", "MinColumnWidth", new DescriptionAttribute(SR.GetString("PivotColumnResizingSettings_MinColumnWidth_Property")), new DisplayNameAttribute("MinColumnWidth"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotHeaderRow is registered at type level only. The next unit, PivotRowBase,
                // adds six member entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderRow", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", customAttribute);
                // PivotRowBase members AllowSelection through GridLayout use the same
                // two-attribute shape. AllowSelection is registered separately on PivotDataRow
                // under that type's own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", "AllowSelection", new DescriptionAttribute(SR.GetString("PivotRowBase_AllowSelection_Property")), new DisplayNameAttribute("AllowSelection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", "Control", new DescriptionAttribute(SR.GetString("PivotRowBase_Control_Property")), new DisplayNameAttribute("Control"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", "Height", new DescriptionAttribute(SR.GetString("PivotRowBase_Height_Property")), new DisplayNameAttribute("Height"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", "IsMouseOver", new DescriptionAttribute(SR.GetString("PivotRowBase_IsMouseOver_Property")), new DisplayNameAttribute("IsMouseOver"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", "IsActive", new DescriptionAttribute(SR.GetString("PivotRowBase_IsActive_Property")), new DisplayNameAttribute("IsActive"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBase", "GridLayout", new DescriptionAttribute(SR.GetString("PivotRowBase_GridLayout_Property")), new DisplayNameAttribute("GridLayout"));
                // The fifth argument is computed from the
                // XamPivotGridSupportingControlsAssetLibrary resource, matching the
                // ToolboxCategoryAttribute on the next line. Unlike the two
                // XamPivotGridAssetLibrary controls, the third argument stays true here.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                // FiltersFieldDropAreaControl gets both the browsable attribute and a
                // ToolboxCategoryAttribute in one call. The category text is fetched again with
                // the same key used on the previous line.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FiltersFieldDropAreaControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                // DropTargetType is registered per concrete drop-area control (Filters, Columns,
                // Rows, Measures and the base FieldsDropAreaControl), each with a key starting
                // with that control's short name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FiltersFieldDropAreaControl", "DropTargetType", new DescriptionAttribute(SR.GetString("FiltersFieldDropAreaControl_DropTargetType_Property")), new DisplayNameAttribute("DropTargetType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // FieldsDropAreaControl gets no toolbox category, unlike the Filters, Columns,
                // Rows and Measures drop-area controls, and its fifth argument uses the empty
                // literal.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldsDropAreaControl", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldsDropAreaControl", "DropTargetType", new DescriptionAttribute(SR.GetString("FieldsDropAreaControl_DropTargetType_Property")), new DisplayNameAttribute("DropTargetType"));
                // Adds a third attribute, TypeConverterAttribute naming
                // System.ComponentModel.StringConverter. StringConverter converts to and from
                // string, so a property editor that honours it handles EmptyContent as text.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldsDropAreaControl", "EmptyContent", new DescriptionAttribute(SR.GetString("FieldsDropAreaControl_EmptyContent_Property")), new DisplayNameAttribute("EmptyContent"), new TypeConverterAttribute(typeof(StringConverter)));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldsDropAreaControl", "ComputedHorizontalScrollBarVisibility", new DescriptionAttribute(SR.GetString("FieldsDropAreaControl_ComputedHorizontalScrollBarVisibility_Property")), new DisplayNameAttribute("ComputedHorizontalScrollBarVisibility"));
                // ComputedHorizontalScrollBarVisibility and ScrollWidth complete the
                // FieldsDropAreaControl entries and use no converter and no category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldsDropAreaControl", "ScrollWidth", new DescriptionAttribute(SR.GetString("FieldsDropAreaControl_ScrollWidth_Property")), new DisplayNameAttribute("ScrollWidth"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotCellBaseControl and PivotGridCellControlBase are separate units; only the
                // second registers a member, Cell.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellBaseControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCellControlBase", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCellControlBase", "Cell", new DescriptionAttribute(SR.GetString("PivotGridCellControlBase_Cell_Property")), new DisplayNameAttribute("Cell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // ColumnsAreaSettings is registered at type level only, whereas HeaderAreaSettings
                // just below adds three members.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ColumnsAreaSettings", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderAreaSettings", customAttribute);
                // Like FieldsDropAreaControl.EmptyContent, EmptyHeaderAreaContent gets a
                // StringConverter TypeConverterAttribute as its third attribute, so it is edited
                // as text.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderAreaSettings", "EmptyHeaderAreaContent", new DescriptionAttribute(SR.GetString("HeaderAreaSettings_EmptyHeaderAreaContent_Property")), new DisplayNameAttribute("EmptyHeaderAreaContent"), new TypeConverterAttribute(typeof(StringConverter)));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderAreaSettings", "HeaderAreaStyle", new DescriptionAttribute(SR.GetString("HeaderAreaSettings_HeaderAreaStyle_Property")), new DisplayNameAttribute("HeaderAreaStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderAreaSettings", "HeaderCellStyle", new DescriptionAttribute(SR.GetString("HeaderAreaSettings_HeaderCellStyle_Property")), new DisplayNameAttribute("HeaderCellStyle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotScrollPanel and PivotPanelBase each get only the type-level browsable
                // entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotScrollPanel", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotPanelBase", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // FieldItemControl registers StringSource. The same member name is registered on
                // Dropdown later, and each uses its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldItemControl", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldItemControl", "StringSource", new DescriptionAttribute(SR.GetString("FieldItemControl_StringSource_Property")), new DisplayNameAttribute("StringSource"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderColumn", customAttribute);
                // PivotHeaderColumn registers ColumnOffset and IsResizable. IsResizable is also
                // registered on PivotColumnBase and PivotDataColumn, each under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderColumn", "ColumnOffset", new DescriptionAttribute(SR.GetString("PivotHeaderColumn_ColumnOffset_Property")), new DisplayNameAttribute("ColumnOffset"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderColumn", "IsResizable", new DescriptionAttribute(SR.GetString("PivotHeaderColumn_IsResizable_Property")), new DisplayNameAttribute("IsResizable"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // AxisProvider is registered at type level only. ColumnAxisProvider and
                // RowAxisProvider appear later as their own units.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AxisProvider", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellBase", customAttribute);
                // PivotCellBase registers Row and Column. PivotGridCellBase below registers
                // Control, Style and Grid.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellBase", "Row", new DescriptionAttribute(SR.GetString("PivotCellBase_Row_Property")), new DisplayNameAttribute("Row"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellBase", "Column", new DescriptionAttribute(SR.GetString("PivotCellBase_Column_Property")), new DisplayNameAttribute("Column"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCellBase", customAttribute);
                // The member names are passed as strings, so they have to match the runtime
                // property names exactly, including case, for an entry to attach to a property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCellBase", "Control", new DescriptionAttribute(SR.GetString("PivotGridCellBase_Control_Property")), new DisplayNameAttribute("Control"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCellBase", "Style", new DescriptionAttribute(SR.GetString("PivotGridCellBase_Style_Property")), new DisplayNameAttribute("Style"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridCellBase", "Grid", new DescriptionAttribute(SR.GetString("PivotGridCellBase_Grid_Property")), new DisplayNameAttribute("Grid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", customAttribute);
                // PivotSelectionSettings has nine member entries, CellSelection through
                // AllowColumnHeaderSelection, each keyed PivotSelectionSettings_Member_Property
                // with no category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "CellSelection", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_CellSelection_Property")), new DisplayNameAttribute("CellSelection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "RowSelection", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_RowSelection_Property")), new DisplayNameAttribute("RowSelection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "ColumnSelection", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_ColumnSelection_Property")), new DisplayNameAttribute("ColumnSelection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "CellSelectionAction", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_CellSelectionAction_Property")), new DisplayNameAttribute("CellSelectionAction"));
                // SelectedCells, SelectedRows and SelectedColumns are described here for the
                // settings type. The collection types registered later use the
                // PivotSelectedCollectionBase`1 key for their own Grid member.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "SelectedCells", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_SelectedCells_Property")), new DisplayNameAttribute("SelectedCells"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "SelectedRows", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_SelectedRows_Property")), new DisplayNameAttribute("SelectedRows"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "SelectedColumns", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_SelectedColumns_Property")), new DisplayNameAttribute("SelectedColumns"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "AllowRowHeaderSelection", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_AllowRowHeaderSelection_Property")), new DisplayNameAttribute("AllowRowHeaderSelection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionSettings", "AllowColumnHeaderSelection", new DescriptionAttribute(SR.GetString("PivotSelectionSettings_AllowColumnHeaderSelection_Property")), new DisplayNameAttribute("AllowColumnHeaderSelection"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Expander", customAttribute);
                // Expander registers HeaderBackground, HeaderBorderBrush, HeaderBorderThickness
                // and IsExpanded. IsExpanded is also registered on PivotHeaderCell,
                // PivotHeaderCellControl and ExpandableFieldItemControl under separate keys.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Expander", "HeaderBackground", new DescriptionAttribute(SR.GetString("Expander_HeaderBackground_Property")), new DisplayNameAttribute("HeaderBackground"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Expander", "HeaderBorderBrush", new DescriptionAttribute(SR.GetString("Expander_HeaderBorderBrush_Property")), new DisplayNameAttribute("HeaderBorderBrush"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Expander", "HeaderBorderThickness", new DescriptionAttribute(SR.GetString("Expander_HeaderBorderThickness_Property")), new DisplayNameAttribute("HeaderBorderThickness"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Expander", "IsExpanded", new DescriptionAttribute(SR.GetString("Expander_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderedContentControl", customAttribute);
                // Header gets a StringConverter TypeConverterAttribute, the third such use in this
                // table after EmptyContent and EmptyHeaderAreaContent. HeaderTemplate on the next
                // line gets no converter.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderedContentControl", "Header", new DescriptionAttribute(SR.GetString("HeaderedContentControl_Header_Property")), new DisplayNameAttribute("Header"), new TypeConverterAttribute(typeof(StringConverter)));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderedContentControl", "HeaderTemplate", new DescriptionAttribute(SR.GetString("HeaderedContentControl_HeaderTemplate_Property")), new DisplayNameAttribute("HeaderTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // The event-argument types from PivotCancellableEventArgs onward each follow the
                // same unit: a browsable attribute, then descriptions for their public members,
                // with no categories.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableEventArgs", "Cancel", new DescriptionAttribute(SR.GetString("PivotCancellableEventArgs_Cancel_Property")), new DisplayNameAttribute("Cancel"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotActiveCellChangingEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotActiveCellChangingEventArgs", "PreviousActiveCell", new DescriptionAttribute(SR.GetString("PivotActiveCellChangingEventArgs_PreviousActiveCell_Property")), new DisplayNameAttribute("PreviousActiveCell"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotActiveCellChangingEventArgs", "NewActiveCell", new DescriptionAttribute(SR.GetString("PivotActiveCellChangingEventArgs_NewActiveCell_Property")), new DisplayNameAttribute("NewActiveCell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // The `1 suffix is the CLR metadata name for a generic type with one type
                // parameter. The same form appears inside the resource key, for example
                // PivotSelectionCollectionChangedEventArgs`1_PreviouslySelectedItems_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionCollectionChangedEventArgs`1", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionCollectionChangedEventArgs`1", "PreviouslySelectedItems", new DescriptionAttribute(SR.GetString("PivotSelectionCollectionChangedEventArgs`1_PreviouslySelectedItems_Property")), new DisplayNameAttribute("PreviouslySelectedItems"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionCollectionChangedEventArgs`1", "NewSelectedItems", new DescriptionAttribute(SR.GetString("PivotSelectionCollectionChangedEventArgs`1_NewSelectedItems_Property")), new DisplayNameAttribute("NewSelectedItems"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellControlAttachedEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellControlAttachedEventArgs", "Cell", new DescriptionAttribute(SR.GetString("PivotCellControlAttachedEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
                // IsDirty and Cell are the two members registered for
                // PivotCellControlAttachedEventArgs, each under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellControlAttachedEventArgs", "IsDirty", new DescriptionAttribute(SR.GetString("PivotCellControlAttachedEventArgs_IsDirty_Property")), new DisplayNameAttribute("IsDirty"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellClickedEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellClickedEventArgs", "Cell", new DescriptionAttribute(SR.GetString("PivotCellClickedEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnEventArgs", "Column", new DescriptionAttribute(SR.GetString("PivotColumnEventArgs_Column_Property")), new DisplayNameAttribute("Column"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableAxisEventArgs", customAttribute);
                // HeaderCell is registered separately on PivotCancellableAxisEventArgs,
                // PivotAxisExpansionChangedEventArgs and PivotAxisHeaderSortChangedEventArgs, with
                // keys that differ only in the type prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableAxisEventArgs", "HeaderCell", new DescriptionAttribute(SR.GetString("PivotCancellableAxisEventArgs_HeaderCell_Property")), new DisplayNameAttribute("HeaderCell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotAxisExpansionChangedEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotAxisExpansionChangedEventArgs", "HeaderCell", new DescriptionAttribute(SR.GetString("PivotAxisExpansionChangedEventArgs_HeaderCell_Property")), new DisplayNameAttribute("HeaderCell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableColumnResizingEventArgs", customAttribute);
                // Columns and Width are registered on PivotCancellableColumnResizingEventArgs,
                // while PivotColumnResizedEventArgs below registers only Columns.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableColumnResizingEventArgs", "Columns", new DescriptionAttribute(SR.GetString("PivotCancellableColumnResizingEventArgs_Columns_Property")), new DisplayNameAttribute("Columns"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableColumnResizingEventArgs", "Width", new DescriptionAttribute(SR.GetString("PivotCancellableColumnResizingEventArgs_Width_Property")), new DisplayNameAttribute("Width"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizedEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnResizedEventArgs", "Columns", new DescriptionAttribute(SR.GetString("PivotColumnResizedEventArgs_Columns_Property")), new DisplayNameAttribute("Columns"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // ObjectTypeToDataObjectConverter is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ObjectTypeToDataObjectConverter", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedColumnsCollection", customAttribute);
                // PivotSelectedColumnsCollection reuses the
                // PivotSelectedCollectionBase`1_Grid_Property key, the same key the generic base
                // registers three lines below, so both Grid entries display the same description
                // text.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedColumnsCollection", "Grid", new DescriptionAttribute(SR.GetString("PivotSelectedCollectionBase`1_Grid_Property")), new DisplayNameAttribute("Grid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedCollectionBase`1", customAttribute);
                // The generic base PivotSelectedCollectionBase`1 registers Grid under its own key.
                // PivotSelectedRowsCollection and PivotSelectedCellsCollection later pass this
                // same key as well.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedCollectionBase`1", "Grid", new DescriptionAttribute(SR.GetString("PivotSelectedCollectionBase`1_Grid_Property")), new DisplayNameAttribute("Grid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnsPanel", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderPanel", customAttribute);
                // PivotHeaderPanel registers HeaderCells. PivotColumnsPanel just above has no
                // member entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderPanel", "HeaderCells", new DescriptionAttribute(SR.GetString("PivotHeaderPanel_HeaderCells_Property")), new DisplayNameAttribute("HeaderCells"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridPanel", customAttribute);
                // PivotGridPanel registers four members, TopLeftCornerControl, Grid,
                // SharedSizeColumn and GridLayout, all keyed with the PivotGridPanel prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridPanel", "TopLeftCornerControl", new DescriptionAttribute(SR.GetString("PivotGridPanel_TopLeftCornerControl_Property")), new DisplayNameAttribute("TopLeftCornerControl"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridPanel", "Grid", new DescriptionAttribute(SR.GetString("PivotGridPanel_Grid_Property")), new DisplayNameAttribute("Grid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridPanel", "SharedSizeColumn", new DescriptionAttribute(SR.GetString("PivotGridPanel_SharedSizeColumn_Property")), new DisplayNameAttribute("SharedSizeColumn"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridPanel", "GridLayout", new DescriptionAttribute(SR.GetString("PivotGridPanel_GridLayout_Property")), new DisplayNameAttribute("GridLayout"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // ItemsSeparatorProvider is registered at type level only. SeparatorMetrics below
                // adds Width and Height.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ItemsSeparatorProvider", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SeparatorMetrics", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SeparatorMetrics", "Width", new DescriptionAttribute(SR.GetString("SeparatorMetrics_Width_Property")), new DisplayNameAttribute("Width"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SeparatorMetrics", "Height", new DescriptionAttribute(SR.GetString("SeparatorMetrics_Height_Property")), new DisplayNameAttribute("Height"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PanelItemsSeparator", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ItemSeparatorBase", customAttribute);
                // ItemSeparatorBase registers SeparatorColor and SeparatorTemplate.
                // PanelItemsSeparator above gets only the type-level entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ItemSeparatorBase", "SeparatorColor", new DescriptionAttribute(SR.GetString("ItemSeparatorBase_SeparatorColor_Property")), new DisplayNameAttribute("SeparatorColor"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ItemSeparatorBase", "SeparatorTemplate", new DescriptionAttribute(SR.GetString("ItemSeparatorBase_SeparatorTemplate_Property")), new DisplayNameAttribute("SeparatorTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // XamTriggers, XamEventTrigger and the generic XamEventTrigger`1 are registered at
                // type level only. Their base XamEventTriggerBase below is where members are
                // described.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggers", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTrigger", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTrigger`1", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTriggerBase", customAttribute);
                // XamEventTriggerBase returns to the three-attribute shape with a category.
                // Actions, EventName and AssociatedObject all share one category built from
                // XamEventTriggerBase_Properties and the type's full name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTriggerBase", "Actions", new DescriptionAttribute(SR.GetString("XamEventTriggerBase_Actions_Property")), new DisplayNameAttribute("Actions"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEventTriggerBase_Properties"), "Infragistics.Controls.Grids.XamEventTriggerBase"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTriggerBase", "EventName", new DescriptionAttribute(SR.GetString("XamEventTriggerBase_EventName_Property")), new DisplayNameAttribute("EventName"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEventTriggerBase_Properties"), "Infragistics.Controls.Grids.XamEventTriggerBase"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTriggerBase", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamEventTriggerBase_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEventTriggerBase_Properties"), "Infragistics.Controls.Grids.XamEventTriggerBase"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerAction", customAttribute);
                // XamTriggerAction registers IsEnabled and AssociatedObject with a category from
                // XamTriggerAction_Properties, distinct from the XamTriggerAction`1_Properties
                // resource used by the generic version below.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerAction", "IsEnabled", new DescriptionAttribute(SR.GetString("XamTriggerAction_IsEnabled_Property")), new DisplayNameAttribute("IsEnabled"), DesignMetadataHelper.CreateCategory(SR.GetString("XamTriggerAction_Properties"), "Infragistics.Controls.Grids.XamTriggerAction"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerAction", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamTriggerAction_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamTriggerAction_Properties"), "Infragistics.Controls.Grids.XamTriggerAction"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerAction`1", customAttribute);
                // The generic XamTriggerAction`1 uses keys containing the `1 suffix for both the
                // description and the category resource. Several derived trigger types reuse these
                // exact keys later.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerAction`1", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamTriggerAction`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamTriggerAction`1_Properties"), "Infragistics.Controls.Grids.XamTriggerAction`1"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotRowsPanel is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowsPanel", customAttribute);
                // MeasureFieldItemControl is a category-bearing control: the fifth argument and
                // the ToolboxCategoryAttribute both use the
                // XamPivotGridSupportingControlsAssetLibrary resource. No member entries follow
                // it.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFieldItemControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                // ColumnsFieldDropAreaControl gets the supporting-controls toolbox category and
                // then one member, DropTargetType, keyed with its own prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColumnsFieldDropAreaControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColumnsFieldDropAreaControl", "DropTargetType", new DescriptionAttribute(SR.GetString("ColumnsFieldDropAreaControl_DropTargetType_Property")), new DisplayNameAttribute("DropTargetType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotDataColumnCollection is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumnCollection", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellsPanel", customAttribute);
                // PivotCellsPanel registers Row. Row is also registered for PivotCellBase,
                // PivotCellCollection and PivotRowEventArgs, each under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellsPanel", "Row", new DescriptionAttribute(SR.GetString("PivotCellsPanel_Row_Property")), new DisplayNameAttribute("Row"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedRowsCollection", customAttribute);
                // PivotSelectedRowsCollection also passes the
                // PivotSelectedCollectionBase`1_Grid_Property key, so its Grid description matches
                // that of the generic base and of the columns collection.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedRowsCollection", "Grid", new DescriptionAttribute(SR.GetString("PivotSelectedCollectionBase`1_Grid_Property")), new DisplayNameAttribute("Grid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedCellsCollection", customAttribute);
                // PivotSelectedCellsCollection completes the three collections that share the base
                // Grid key. Changing that one resource entry changes the Grid description for all
                // three and for the base.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectedCellsCollection", "Grid", new DescriptionAttribute(SR.GetString("PivotSelectedCollectionBase`1_Grid_Property")), new DisplayNameAttribute("Grid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", customAttribute);
                // PivotHeaderCell registers nine members, ParentCell through IsTotalVisible, each
                // with a PivotHeaderCell_Member_Property key and no category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "ParentCell", new DescriptionAttribute(SR.GetString("PivotHeaderCell_ParentCell_Property")), new DisplayNameAttribute("ParentCell"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "IsExpanded", new DescriptionAttribute(SR.GetString("PivotHeaderCell_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "IsToggleVisible", new DescriptionAttribute(SR.GetString("PivotHeaderCell_IsToggleVisible_Property")), new DisplayNameAttribute("IsToggleVisible"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "Member", new DescriptionAttribute(SR.GetString("PivotHeaderCell_Member_Property")), new DisplayNameAttribute("Member"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "Children", new DescriptionAttribute(SR.GetString("PivotHeaderCell_Children_Property")), new DisplayNameAttribute("Children"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "RowSpan", new DescriptionAttribute(SR.GetString("PivotHeaderCell_RowSpan_Property")), new DisplayNameAttribute("RowSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "ColumnSpan", new DescriptionAttribute(SR.GetString("PivotHeaderCell_ColumnSpan_Property")), new DisplayNameAttribute("ColumnSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "IsSelected", new DescriptionAttribute(SR.GetString("PivotHeaderCell_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCell", "IsTotalVisible", new DescriptionAttribute(SR.GetString("PivotHeaderCell_IsTotalVisible_Property")), new DisplayNameAttribute("IsTotalVisible"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // RowsAreaSettings is registered at type level only, like ColumnsAreaSettings and,
                // later, MeasuresAreaSettings and FiltersAreaSettings.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RowsAreaSettings", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", customAttribute);
                // PivotGridLayout registers fourteen members, Rows through
                // IsColumnDimensionSelected. The names are passed as written, including
                // PrivateColumnsForRowPanel and PrivateRowsForColumnPanel.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "Rows", new DescriptionAttribute(SR.GetString("PivotGridLayout_Rows_Property")), new DisplayNameAttribute("Rows"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "Columns", new DescriptionAttribute(SR.GetString("PivotGridLayout_Columns_Property")), new DisplayNameAttribute("Columns"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "IsMeasureSelected", new DescriptionAttribute(SR.GetString("PivotGridLayout_IsMeasureSelected_Property")), new DisplayNameAttribute("IsMeasureSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "EmptyPivotCell", new DescriptionAttribute(SR.GetString("PivotGridLayout_EmptyPivotCell_Property")), new DisplayNameAttribute("EmptyPivotCell"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "VisibleRowsHeaderCells", new DescriptionAttribute(SR.GetString("PivotGridLayout_VisibleRowsHeaderCells_Property")), new DisplayNameAttribute("VisibleRowsHeaderCells"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "VisibleColumnsHeaderCells", new DescriptionAttribute(SR.GetString("PivotGridLayout_VisibleColumnsHeaderCells_Property")), new DisplayNameAttribute("VisibleColumnsHeaderCells"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "RowHeaderCells", new DescriptionAttribute(SR.GetString("PivotGridLayout_RowHeaderCells_Property")), new DisplayNameAttribute("RowHeaderCells"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "ColumnHeaderCells", new DescriptionAttribute(SR.GetString("PivotGridLayout_ColumnHeaderCells_Property")), new DisplayNameAttribute("ColumnHeaderCells"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "RowHeaderCellsProvider", new DescriptionAttribute(SR.GetString("PivotGridLayout_RowHeaderCellsProvider_Property")), new DisplayNameAttribute("RowHeaderCellsProvider"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "ColumnHeaderCellsProvider", new DescriptionAttribute(SR.GetString("PivotGridLayout_ColumnHeaderCellsProvider_Property")), new DisplayNameAttribute("ColumnHeaderCellsProvider"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "PrivateColumnsForRowPanel", new DescriptionAttribute(SR.GetString("PivotGridLayout_PrivateColumnsForRowPanel_Property")), new DisplayNameAttribute("PrivateColumnsForRowPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "PrivateRowsForColumnPanel", new DescriptionAttribute(SR.GetString("PivotGridLayout_PrivateRowsForColumnPanel_Property")), new DisplayNameAttribute("PrivateRowsForColumnPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "IsRowDimensionSelected", new DescriptionAttribute(SR.GetString("PivotGridLayout_IsRowDimensionSelected_Property")), new DisplayNameAttribute("IsRowDimensionSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridLayout", "IsColumnDimensionSelected", new DescriptionAttribute(SR.GetString("PivotGridLayout_IsColumnDimensionSelected_Property")), new DisplayNameAttribute("IsColumnDimensionSelected"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // The sorting commands from PivotSortingBaseCommand through PivotUnsortCommand,
                // with PivotColumnCommandBase between them, are registered at type level only.
                // Those in the Primitives namespace carry that prefix in the name string.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotSortingBaseCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnCommandBase", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotSortAscendingCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotSortDescendingCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotSortToggleCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotUnsortCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", customAttribute);
                // PivotCell registers six members, IsSelected through FormatString. IsSelected is
                // also registered on PivotHeaderCell, PivotDataColumn, PivotDataRow,
                // FieldChooserItem and both automation peers, each with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", "IsSelected", new DescriptionAttribute(SR.GetString("PivotCell_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", "DataRow", new DescriptionAttribute(SR.GetString("PivotCell_DataRow_Property")), new DisplayNameAttribute("DataRow"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", "DataColumn", new DescriptionAttribute(SR.GetString("PivotCell_DataColumn_Property")), new DisplayNameAttribute("DataColumn"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", "Data", new DescriptionAttribute(SR.GetString("PivotCell_Data_Property")), new DisplayNameAttribute("Data"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", "IsActive", new DescriptionAttribute(SR.GetString("PivotCell_IsActive_Property")), new DisplayNameAttribute("IsActive"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCell", "FormatString", new DescriptionAttribute(SR.GetString("PivotCell_FormatString_Property")), new DisplayNameAttribute("FormatString"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.MeasuresAreaSettings", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotSelectHeaderCommand is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectHeaderCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", customAttribute);
                // PivotDataColumn registers fourteen members, FirstSortDirection through
                // DataCellTemplateResolved. Pairs such as DataCellTemplate and
                // DataCellTemplateResolved are separate entries with separate keys.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "FirstSortDirection", new DescriptionAttribute(SR.GetString("PivotDataColumn_FirstSortDirection_Property")), new DisplayNameAttribute("FirstSortDirection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "FirstSortDirectionResolved", new DescriptionAttribute(SR.GetString("PivotDataColumn_FirstSortDirectionResolved_Property")), new DisplayNameAttribute("FirstSortDirectionResolved"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "IsSelected", new DescriptionAttribute(SR.GetString("PivotDataColumn_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "IsSortable", new DescriptionAttribute(SR.GetString("PivotDataColumn_IsSortable_Property")), new DisplayNameAttribute("IsSortable"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "IsSorted", new DescriptionAttribute(SR.GetString("PivotDataColumn_IsSorted_Property")), new DisplayNameAttribute("IsSorted"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "IsResizable", new DescriptionAttribute(SR.GetString("PivotDataColumn_IsResizable_Property")), new DisplayNameAttribute("IsResizable"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "IsTotal", new DescriptionAttribute(SR.GetString("PivotDataColumn_IsTotal_Property")), new DisplayNameAttribute("IsTotal"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "IsVisible", new DescriptionAttribute(SR.GetString("PivotDataColumn_IsVisible_Property")), new DisplayNameAttribute("IsVisible"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "Tuple", new DescriptionAttribute(SR.GetString("PivotDataColumn_Tuple_Property")), new DisplayNameAttribute("Tuple"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "HeaderText", new DescriptionAttribute(SR.GetString("PivotDataColumn_HeaderText_Property")), new DisplayNameAttribute("HeaderText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "DataCellStyle", new DescriptionAttribute(SR.GetString("PivotDataColumn_DataCellStyle_Property")), new DisplayNameAttribute("DataCellStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "HeaderCellStyle", new DescriptionAttribute(SR.GetString("PivotDataColumn_HeaderCellStyle_Property")), new DisplayNameAttribute("HeaderCellStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "DataCellTemplate", new DescriptionAttribute(SR.GetString("PivotDataColumn_DataCellTemplate_Property")), new DisplayNameAttribute("DataCellTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataColumn", "DataCellTemplateResolved", new DescriptionAttribute(SR.GetString("PivotDataColumn_DataCellTemplateResolved_Property")), new DisplayNameAttribute("DataCellTemplateResolved"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotResizingColumnCannotBeRemovedException is registered at type level only,
                // through the same browsable-attribute call as the controls.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotResizingColumnCannotBeRemovedException", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // TemplatedParentHelper is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.TemplatedParentHelper", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ModifyCollectionInfo", customAttribute);
                // ModifyCollectionInfo registers Index, PivotPartType, ChangeAction and Items.
                // PivotPartType is also registered on PivotItemDragDropEventArgs under that type's
                // key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ModifyCollectionInfo", "Index", new DescriptionAttribute(SR.GetString("ModifyCollectionInfo_Index_Property")), new DisplayNameAttribute("Index"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ModifyCollectionInfo", "PivotPartType", new DescriptionAttribute(SR.GetString("ModifyCollectionInfo_PivotPartType_Property")), new DisplayNameAttribute("PivotPartType"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ModifyCollectionInfo", "ChangeAction", new DescriptionAttribute(SR.GetString("ModifyCollectionInfo_ChangeAction_Property")), new DisplayNameAttribute("ChangeAction"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ModifyCollectionInfo", "Items", new DescriptionAttribute(SR.GetString("ModifyCollectionInfo_Items_Property")), new DisplayNameAttribute("Items"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnCommandSource", customAttribute);
                // PivotColumnCommandSource.CommandType carries a category from
                // PivotColumnCommandSource_Properties, as XamPivotGridCommandSource does.
                // PivotSelectionCommandSource and the Primitives command sources later register
                // CommandType without one.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("PivotColumnCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"), DesignMetadataHelper.CreateCategory(SR.GetString("PivotColumnCommandSource_Properties"), "Infragistics.Controls.Grids.PivotColumnCommandSource"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // FiltersAreaSettings is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FiltersAreaSettings", customAttribute);
                // The second call whose third argument is false; the first was
                // XamPivotDataSelector. As there, the fifth argument is derived from the
                // XamPivotGridAssetLibrary resource that also supplies the toolbox category on the
                // next line.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, false, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridAssetLibrary")));
                // XamPivotGrid's members, ActiveCell through ReportSettings, forty-nine entries,
                // all share a category from XamPivotGrid_Properties. Each call runs CreateCategory
                // and SR.GetString afresh, so this block performs about a hundred resource lookups
                // per read of the table.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ActiveCell", new DescriptionAttribute(SR.GetString("XamPivotGrid_ActiveCell_Property")), new DisplayNameAttribute("ActiveCell"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowCompactLayout", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowCompactLayout_Property")), new DisplayNameAttribute("AllowCompactLayout"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "CellStyle", new DescriptionAttribute(SR.GetString("XamPivotGrid_CellStyle_Property")), new DisplayNameAttribute("CellStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ColumnResizingSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_ColumnResizingSettings_Property")), new DisplayNameAttribute("ColumnResizingSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ColumnsAreaSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_ColumnsAreaSettings_Property")), new DisplayNameAttribute("ColumnsAreaSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // DataSource is also registered on XamPivotDataSelector. The
                // XamPivotGrid_DataSource_Property key keeps the two descriptions independent.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "DataSource", new DescriptionAttribute(SR.GetString("XamPivotGrid_DataSource_Property")), new DisplayNameAttribute("DataSource"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "FiltersAreaSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_FiltersAreaSettings_Property")), new DisplayNameAttribute("FiltersAreaSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ColumnHeaderStyle", new DescriptionAttribute(SR.GetString("XamPivotGrid_ColumnHeaderStyle_Property")), new DisplayNameAttribute("ColumnHeaderStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "MeasuresAreaSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_MeasuresAreaSettings_Property")), new DisplayNameAttribute("MeasuresAreaSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "RowsAreaSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_RowsAreaSettings_Property")), new DisplayNameAttribute("RowsAreaSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "RowHover", new DescriptionAttribute(SR.GetString("XamPivotGrid_RowHover_Property")), new DisplayNameAttribute("RowHover"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "SelectionSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_SelectionSettings_Property")), new DisplayNameAttribute("SelectionSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "RowHeaderStyle", new DescriptionAttribute(SR.GetString("XamPivotGrid_RowHeaderStyle_Property")), new DisplayNameAttribute("RowHeaderStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "TotalRowStyle", new DescriptionAttribute(SR.GetString("XamPivotGrid_TotalRowStyle_Property")), new DisplayNameAttribute("TotalRowStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "TotalColumnStyle", new DescriptionAttribute(SR.GetString("XamPivotGrid_TotalColumnStyle_Property")), new DisplayNameAttribute("TotalColumnStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "SortingSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_SortingSettings_Property")), new DisplayNameAttribute("SortingSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // DataRows and DataColumns are registered here for the grid. The report types
                // later register similarly named members (DataRows, DataColumns) on
                // PivotReportPageRow and PivotReportPageColumn with their own keys.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "DataRows", new DescriptionAttribute(SR.GetString("XamPivotGrid_DataRows_Property")), new DisplayNameAttribute("DataRows"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "DataColumns", new DescriptionAttribute(SR.GetString("XamPivotGrid_DataColumns_Property")), new DisplayNameAttribute("DataColumns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "GridLayout", new DescriptionAttribute(SR.GetString("XamPivotGrid_GridLayout_Property")), new DisplayNameAttribute("GridLayout"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "FiltersDropControl", new DescriptionAttribute(SR.GetString("XamPivotGrid_FiltersDropControl_Property")), new DisplayNameAttribute("FiltersDropControl"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "RowsDropControl", new DescriptionAttribute(SR.GetString("XamPivotGrid_RowsDropControl_Property")), new DisplayNameAttribute("RowsDropControl"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ColumnsDropControl", new DescriptionAttribute(SR.GetString("XamPivotGrid_ColumnsDropControl_Property")), new DisplayNameAttribute("ColumnsDropControl"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "MeasuresDropControl", new DescriptionAttribute(SR.GetString("XamPivotGrid_MeasuresDropControl_Property")), new DisplayNameAttribute("MeasuresDropControl"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // StringSetting is also registered on XamPivotDataSelector. Both use the same
                // display name but different keys and categories.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "StringSetting", new DescriptionAttribute(SR.GetString("XamPivotGrid_StringSetting_Property")), new DisplayNameAttribute("StringSetting"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ParentInFrontForColumns", new DescriptionAttribute(SR.GetString("XamPivotGrid_ParentInFrontForColumns_Property")), new DisplayNameAttribute("ParentInFrontForColumns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ParentInFrontForRows", new DescriptionAttribute(SR.GetString("XamPivotGrid_ParentInFrontForRows_Property")), new DisplayNameAttribute("ParentInFrontForRows"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "EditorStyle", new DescriptionAttribute(SR.GetString("XamPivotGrid_EditorStyle_Property")), new DisplayNameAttribute("EditorStyle"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // AllowHiddingColumns and AllowHiddingRows are registered as written.
                // AllowHidingColumns and AllowHidingRows appear below as separate member names, so
                // the table holds an entry for each spelling, each with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowHiddingColumns", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowHiddingColumns_Property")), new DisplayNameAttribute("AllowHiddingColumns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowHiddingRows", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowHiddingRows_Property")), new DisplayNameAttribute("AllowHiddingRows"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowHeaderRowsSorting", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowHeaderRowsSorting_Property")), new DisplayNameAttribute("AllowHeaderRowsSorting"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowHeaderColumnsSorting", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowHeaderColumnsSorting_Property")), new DisplayNameAttribute("AllowHeaderColumnsSorting"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "MinEmptyRowsHeaderWidth", new DescriptionAttribute(SR.GetString("XamPivotGrid_MinEmptyRowsHeaderWidth_Property")), new DisplayNameAttribute("MinEmptyRowsHeaderWidth"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "CellFormatString", new DescriptionAttribute(SR.GetString("XamPivotGrid_CellFormatString_Property")), new DisplayNameAttribute("CellFormatString"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "HiddenAxisSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_HiddenAxisSettings_Property")), new DisplayNameAttribute("HiddenAxisSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "EditSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_EditSettings_Property")), new DisplayNameAttribute("EditSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // This spelling has its own resource key,
                // XamPivotGrid_AllowHidingColumns_Property, separate from the AllowHiddingColumns
                // entry above.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowHidingColumns", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowHidingColumns_Property")), new DisplayNameAttribute("AllowHidingColumns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowHidingRows", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowHidingRows_Property")), new DisplayNameAttribute("AllowHidingRows"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "MouseOverCell", new DescriptionAttribute(SR.GetString("XamPivotGrid_MouseOverCell_Property")), new DisplayNameAttribute("MouseOverCell"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "EnableAdvancedFiltering", new DescriptionAttribute(SR.GetString("XamPivotGrid_EnableAdvancedFiltering_Property")), new DisplayNameAttribute("EnableAdvancedFiltering"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "FieldChooser", new DescriptionAttribute(SR.GetString("XamPivotGrid_FieldChooser_Property")), new DisplayNameAttribute("FieldChooser"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // ColumnHeaderTemplates, RowHeaderTemplates and DataCellTemplates share the grid
                // category with the other members. KpiCellTemplates appears a few lines later in
                // the same block.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ColumnHeaderTemplates", new DescriptionAttribute(SR.GetString("XamPivotGrid_ColumnHeaderTemplates_Property")), new DisplayNameAttribute("ColumnHeaderTemplates"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "RowHeaderTemplates", new DescriptionAttribute(SR.GetString("XamPivotGrid_RowHeaderTemplates_Property")), new DisplayNameAttribute("RowHeaderTemplates"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "DataCellTemplates", new DescriptionAttribute(SR.GetString("XamPivotGrid_DataCellTemplates_Property")), new DisplayNameAttribute("DataCellTemplates"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "RowsManager", new DescriptionAttribute(SR.GetString("XamPivotGrid_RowsManager_Property")), new DisplayNameAttribute("RowsManager"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                // SuperCompactLayoutIndent, AllowSuperCompactLayout and CompactLayoutIndent are
                // registered next to each other. AllowCompactLayout was registered near the top of
                // this block.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "SuperCompactLayoutIndent", new DescriptionAttribute(SR.GetString("XamPivotGrid_SuperCompactLayoutIndent_Property")), new DisplayNameAttribute("SuperCompactLayoutIndent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "AllowSuperCompactLayout", new DescriptionAttribute(SR.GetString("XamPivotGrid_AllowSuperCompactLayout_Property")), new DisplayNameAttribute("AllowSuperCompactLayout"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "CompactLayoutIndent", new DescriptionAttribute(SR.GetString("XamPivotGrid_CompactLayoutIndent_Property")), new DisplayNameAttribute("CompactLayoutIndent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "KpiCellTemplates", new DescriptionAttribute(SR.GetString("XamPivotGrid_KpiCellTemplates_Property")), new DisplayNameAttribute("KpiCellTemplates"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamPivotGrid", "ReportSettings", new DescriptionAttribute(SR.GetString("XamPivotGrid_ReportSettings_Property")), new DisplayNameAttribute("ReportSettings"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGrid_Properties"), "Infragistics.Controls.Grids.XamPivotGrid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotDataRow registers thirteen members, AllowSelection through
                // DataCellTemplateResolved, mostly mirroring PivotDataColumn's names, but every
                // key carries the PivotDataRow prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "AllowSelection", new DescriptionAttribute(SR.GetString("PivotDataRow_AllowSelection_Property")), new DisplayNameAttribute("AllowSelection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "Cells", new DescriptionAttribute(SR.GetString("PivotDataRow_Cells_Property")), new DisplayNameAttribute("Cells"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "Data", new DescriptionAttribute(SR.GetString("PivotDataRow_Data_Property")), new DisplayNameAttribute("Data"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "IsTotal", new DescriptionAttribute(SR.GetString("PivotDataRow_IsTotal_Property")), new DisplayNameAttribute("IsTotal"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "IsSelected", new DescriptionAttribute(SR.GetString("PivotDataRow_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "IsVisible", new DescriptionAttribute(SR.GetString("PivotDataRow_IsVisible_Property")), new DisplayNameAttribute("IsVisible"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "Tuple", new DescriptionAttribute(SR.GetString("PivotDataRow_Tuple_Property")), new DisplayNameAttribute("Tuple"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "HeaderText", new DescriptionAttribute(SR.GetString("PivotDataRow_HeaderText_Property")), new DisplayNameAttribute("HeaderText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "DataCellStyle", new DescriptionAttribute(SR.GetString("PivotDataRow_DataCellStyle_Property")), new DisplayNameAttribute("DataCellStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "HeaderCellStyle", new DescriptionAttribute(SR.GetString("PivotDataRow_HeaderCellStyle_Property")), new DisplayNameAttribute("HeaderCellStyle"));
                // LeafHeaderCell has no counterpart on PivotDataColumn; it is registered only for
                // PivotDataRow.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "LeafHeaderCell", new DescriptionAttribute(SR.GetString("PivotDataRow_LeafHeaderCell_Property")), new DisplayNameAttribute("LeafHeaderCell"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "DataCellTemplate", new DescriptionAttribute(SR.GetString("PivotDataRow_DataCellTemplate_Property")), new DisplayNameAttribute("DataCellTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRow", "DataCellTemplateResolved", new DescriptionAttribute(SR.GetString("PivotDataRow_DataCellTemplateResolved_Property")), new DisplayNameAttribute("DataCellTemplateResolved"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotCellCollection registers Row.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellCollection", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellCollection", "Row", new DescriptionAttribute(SR.GetString("PivotCellCollection_Row_Property")), new DisplayNameAttribute("Row"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamHierarchicalItem", customAttribute);
                // XamHierarchicalItem.HierarchicalItem carries a category from
                // XamHierarchicalItem_Properties, one of the few entries in this part of the table
                // that has one.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamHierarchicalItem", "HierarchicalItem", new DescriptionAttribute(SR.GetString("XamHierarchicalItem_HierarchicalItem_Property")), new DisplayNameAttribute("HierarchicalItem"), DesignMetadataHelper.CreateCategory(SR.GetString("XamHierarchicalItem_Properties"), "Infragistics.Controls.Grids.XamHierarchicalItem"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // OlapResultExtensions and PivotCellControl are registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.OlapResultExtensions", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellControl", customAttribute);
                // RowsFieldDropAreaControl gets the supporting-controls toolbox category, matched
                // by the fifth argument, and then its own DropTargetType entry.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.RowsFieldDropAreaControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.RowsFieldDropAreaControl", "DropTargetType", new DescriptionAttribute(SR.GetString("RowsFieldDropAreaControl_DropTargetType_Property")), new DisplayNameAttribute("DropTargetType"));
                // MeasuresFieldDropAreaControl follows the same shape as the Rows, Columns and
                // Filters drop-area controls: category-derived fifth argument,
                // ToolboxCategoryAttribute, then DropTargetType.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasuresFieldDropAreaControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasuresFieldDropAreaControl", "DropTargetType", new DescriptionAttribute(SR.GetString("MeasuresFieldDropAreaControl_DropTargetType_Property")), new DisplayNameAttribute("DropTargetType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCellControl", customAttribute);
                // PivotHeaderCellControl registers IsExpanded and ExpansionIndicatorStyle.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCellControl", "IsExpanded", new DescriptionAttribute(SR.GetString("PivotHeaderCellControl_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCellControl", "ExpansionIndicatorStyle", new DescriptionAttribute(SR.GetString("PivotHeaderCellControl_ExpansionIndicatorStyle_Property")), new DisplayNameAttribute("ExpansionIndicatorStyle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotDataRowCollection is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRowCollection", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", customAttribute);
                // PivotStringSettings registers thirty-four text members,
                // ColumnsAreaBackgroundText through LabelFilterDropdownSelectFieldText, each with
                // a PivotStringSettings_Member_Property key and no category or converter.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "ColumnsAreaBackgroundText", new DescriptionAttribute(SR.GetString("PivotStringSettings_ColumnsAreaBackgroundText_Property")), new DisplayNameAttribute("ColumnsAreaBackgroundText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "CubesDropDownInitialText", new DescriptionAttribute(SR.GetString("PivotStringSettings_CubesDropDownInitialText_Property")), new DisplayNameAttribute("CubesDropDownInitialText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "DeferredUpdateLayoutCheckBoxLabel", new DescriptionAttribute(SR.GetString("PivotStringSettings_DeferredUpdateLayoutCheckBoxLabel_Property")), new DisplayNameAttribute("DeferredUpdateLayoutCheckBoxLabel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "DimensionsAreaBackgroundText", new DescriptionAttribute(SR.GetString("PivotStringSettings_DimensionsAreaBackgroundText_Property")), new DisplayNameAttribute("DimensionsAreaBackgroundText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "EmptyFiltersAreaText", new DescriptionAttribute(SR.GetString("PivotStringSettings_EmptyFiltersAreaText_Property")), new DisplayNameAttribute("EmptyFiltersAreaText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "EmptyMeasuresAreaText", new DescriptionAttribute(SR.GetString("PivotStringSettings_EmptyMeasuresAreaText_Property")), new DisplayNameAttribute("EmptyMeasuresAreaText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "EmptyRowsAreaText", new DescriptionAttribute(SR.GetString("PivotStringSettings_EmptyRowsAreaText_Property")), new DisplayNameAttribute("EmptyRowsAreaText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "FiltersAreaBackgroundText", new DescriptionAttribute(SR.GetString("PivotStringSettings_FiltersAreaBackgroundText_Property")), new DisplayNameAttribute("FiltersAreaBackgroundText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasuresAreaBackgroundText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasuresAreaBackgroundText_Property")), new DisplayNameAttribute("MeasuresAreaBackgroundText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "PanelCollectionsAreaLabel", new DescriptionAttribute(SR.GetString("PivotStringSettings_PanelCollectionsAreaLabel_Property")), new DisplayNameAttribute("PanelCollectionsAreaLabel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "RowsAreaBackgroundText", new DescriptionAttribute(SR.GetString("PivotStringSettings_RowsAreaBackgroundText_Property")), new DisplayNameAttribute("RowsAreaBackgroundText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "UpdateLayoutButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_UpdateLayoutButtonText_Property")), new DisplayNameAttribute("UpdateLayoutButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "DatabasesDropDownInitialText", new DescriptionAttribute(SR.GetString("PivotStringSettings_DatabasesDropDownInitialText_Property")), new DisplayNameAttribute("DatabasesDropDownInitialText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureGroupsDropDownInitialText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureGroupsDropDownInitialText_Property")), new DisplayNameAttribute("MeasureGroupsDropDownInitialText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "CellTotal", new DescriptionAttribute(SR.GetString("PivotStringSettings_CellTotal_Property")), new DisplayNameAttribute("CellTotal"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "FilterTreeCancelButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_FilterTreeCancelButtonText_Property")), new DisplayNameAttribute("FilterTreeCancelButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "EmptyColumnsAreaText", new DescriptionAttribute(SR.GetString("PivotStringSettings_EmptyColumnsAreaText_Property")), new DisplayNameAttribute("EmptyColumnsAreaText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "FilterTreeOkButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_FilterTreeOkButtonText_Property")), new DisplayNameAttribute("FilterTreeOkButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "RowsGroupsAreaBackgroundText", new DescriptionAttribute(SR.GetString("PivotStringSettings_RowsGroupsAreaBackgroundText_Property")), new DisplayNameAttribute("RowsGroupsAreaBackgroundText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "SelectAll", new DescriptionAttribute(SR.GetString("PivotStringSettings_SelectAll_Property")), new DisplayNameAttribute("SelectAll"));
                // The MeasureFilter members and, further down, the LabelFilter members are
                // registered as individual names; a member added to the settings class gets no
                // description until its own line is added here.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterText_Property")), new DisplayNameAttribute("MeasureFilterText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterAllText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterAllText_Property")), new DisplayNameAttribute("MeasureFilterAllText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterAnyText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterAnyText_Property")), new DisplayNameAttribute("MeasureFilterAnyText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterDropdownMatchingText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterDropdownMatchingText_Property")), new DisplayNameAttribute("MeasureFilterDropdownMatchingText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterAddButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterAddButtonText_Property")), new DisplayNameAttribute("MeasureFilterAddButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterClearAllButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterClearAllButtonText_Property")), new DisplayNameAttribute("MeasureFilterClearAllButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterDisabled", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterDisabled_Property")), new DisplayNameAttribute("MeasureFilterDisabled"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "MeasureFilterEnable", new DescriptionAttribute(SR.GetString("PivotStringSettings_MeasureFilterEnable_Property")), new DisplayNameAttribute("MeasureFilterEnable"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "LabelFilterAddButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_LabelFilterAddButtonText_Property")), new DisplayNameAttribute("LabelFilterAddButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "LabelFilterAllText", new DescriptionAttribute(SR.GetString("PivotStringSettings_LabelFilterAllText_Property")), new DisplayNameAttribute("LabelFilterAllText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "LabelFilterAnyText", new DescriptionAttribute(SR.GetString("PivotStringSettings_LabelFilterAnyText_Property")), new DisplayNameAttribute("LabelFilterAnyText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "LabelFilterClearAllButtonText", new DescriptionAttribute(SR.GetString("PivotStringSettings_LabelFilterClearAllButtonText_Property")), new DisplayNameAttribute("LabelFilterClearAllButtonText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "LabelFilterDropdownSelectConditionText", new DescriptionAttribute(SR.GetString("PivotStringSettings_LabelFilterDropdownSelectConditionText_Property")), new DisplayNameAttribute("LabelFilterDropdownSelectConditionText"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotStringSettings", "LabelFilterDropdownSelectFieldText", new DescriptionAttribute(SR.GetString("PivotStringSettings_LabelFilterDropdownSelectFieldText_Property")), new DisplayNameAttribute("LabelFilterDropdownSelectFieldText"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBaseCollection", customAttribute);
                // PivotRowBaseCollection registers ActualCollection and Count.
                // PivotColumnBaseCollection later registers the same two names under its own
                // prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBaseCollection", "ActualCollection", new DescriptionAttribute(SR.GetString("PivotRowBaseCollection_ActualCollection_Property")), new DisplayNameAttribute("ActualCollection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowBaseCollection", "Count", new DescriptionAttribute(SR.GetString("PivotRowBaseCollection_Count_Property")), new DisplayNameAttribute("Count"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // ColumnAxisProvider and PivotHeaderColumnCollection are registered at type level
                // only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ColumnAxisProvider", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderColumnCollection", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableColumnEventArgs", customAttribute);
                // PivotCancellableColumnEventArgs registers Column. PivotColumnEventArgs
                // registered Column earlier under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableColumnEventArgs", "Column", new DescriptionAttribute(SR.GetString("PivotCancellableColumnEventArgs_Column_Property")), new DisplayNameAttribute("Column"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingCancellableEventArgs", customAttribute);
                // PivotSortingCancellableEventArgs registers PreviousSortDirection and
                // NewSortDirection. PivotSortedColumnEventArgs below registers only
                // PreviousSortDirection.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingCancellableEventArgs", "PreviousSortDirection", new DescriptionAttribute(SR.GetString("PivotSortingCancellableEventArgs_PreviousSortDirection_Property")), new DisplayNameAttribute("PreviousSortDirection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortingCancellableEventArgs", "NewSortDirection", new DescriptionAttribute(SR.GetString("PivotSortingCancellableEventArgs_NewSortDirection_Property")), new DisplayNameAttribute("NewSortDirection"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortedColumnEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSortedColumnEventArgs", "PreviousSortDirection", new DescriptionAttribute(SR.GetString("PivotSortedColumnEventArgs_PreviousSortDirection_Property")), new DisplayNameAttribute("PreviousSortDirection"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamAttachableCollection`1", customAttribute);
                // XamAttachableCollection`1.AssociatedObject uses both a description key and a
                // category resource that include the `1 suffix, and CreateCategory receives the
                // generic type's full name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamAttachableCollection`1", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamAttachableCollection`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamAttachableCollection`1_Properties"), "Infragistics.Controls.Grids.XamAttachableCollection`1"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerActionCollection", customAttribute);
                // XamTriggerActionCollection reuses the XamAttachableCollection`1 description and
                // category resources, but CreateCategory receives the derived type's own full name
                // as its second argument.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamTriggerActionCollection", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamAttachableCollection`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamAttachableCollection`1_Properties"), "Infragistics.Controls.Grids.XamTriggerActionCollection"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTriggerCollection", customAttribute);
                // XamEventTriggerCollection repeats that arrangement with its own full name, so
                // three type names share one AssociatedObject description text.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamEventTriggerCollection", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamAttachableCollection`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamAttachableCollection`1_Properties"), "Infragistics.Controls.Grids.XamEventTriggerCollection"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBaseCollection", customAttribute);
                // ActualCollection and Count on PivotColumnBaseCollection use keys prefixed with
                // PivotColumnBaseCollection, separate from the row collection's entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBaseCollection", "ActualCollection", new DescriptionAttribute(SR.GetString("PivotColumnBaseCollection_ActualCollection_Property")), new DisplayNameAttribute("ActualCollection"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnBaseCollection", "Count", new DescriptionAttribute(SR.GetString("PivotColumnBaseCollection_Count_Property")), new DisplayNameAttribute("Count"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotRowHeaderCellControl and PivotDataRowsPanel are registered at type level
                // only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowHeaderCellControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataRowsPanel", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DragStartTriggerAction", customAttribute);
                // DragStartTriggerAction reuses the XamTriggerAction`1 keys for its
                // AssociatedObject description and category, passing its own full type name to
                // CreateCategory. ExpandableFieldItemEventTrigger and
                // DragStartXamDataTreeTriggerAction later do the same.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DragStartTriggerAction", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamTriggerAction`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamTriggerAction`1_Properties"), "Infragistics.Controls.Grids.DragStartTriggerAction"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // RowAxisProvider is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RowAxisProvider", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowHeaderCell", customAttribute);
                // PivotRowHeaderCell registers RealRow and RealRowSpan. PivotColumnHeaderCell
                // further down registers RealColumn and RealColumnSpan.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowHeaderCell", "RealRow", new DescriptionAttribute(SR.GetString("PivotRowHeaderCell_RealRow_Property")), new DisplayNameAttribute("RealRow"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowHeaderCell", "RealRowSpan", new DescriptionAttribute(SR.GetString("PivotRowHeaderCell_RealRowSpan_Property")), new DisplayNameAttribute("RealRowSpan"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotColumnHeaderCellControl is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnHeaderCellControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionCommandSource", customAttribute);
                // PivotSelectionCommandSource.CommandType is registered without a category, unlike
                // the CommandType entries on XamPivotGridCommandSource and
                // PivotColumnCommandSource.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSelectionCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("PivotSelectionCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotHeaderRowCollection is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderRowCollection", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnHeaderCell", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnHeaderCell", "RealColumn", new DescriptionAttribute(SR.GetString("PivotColumnHeaderCell_RealColumn_Property")), new DisplayNameAttribute("RealColumn"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotColumnHeaderCell", "RealColumnSpan", new DescriptionAttribute(SR.GetString("PivotColumnHeaderCell_RealColumnSpan_Property")), new DisplayNameAttribute("RealColumnSpan"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Dropdown", customAttribute);
                // Dropdown registers StringSource and EmptyString.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Dropdown", "StringSource", new DescriptionAttribute(SR.GetString("Dropdown_StringSource_Property")), new DisplayNameAttribute("StringSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Dropdown", "EmptyString", new DescriptionAttribute(SR.GetString("Dropdown_EmptyString_Property")), new DisplayNameAttribute("EmptyString"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", customAttribute);
                // XamPivotGridAutomationPeer registers twelve members, PivotGrid through
                // RowOrColumnMajor, all sharing a category from
                // XamPivotGridAutomationPeer_Properties. The type name includes the
                // AutomationPeers namespace segment.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "PivotGrid", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_PivotGrid_Property")), new DisplayNameAttribute("PivotGrid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "ColumnCount", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_ColumnCount_Property")), new DisplayNameAttribute("ColumnCount"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "RowCount", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_RowCount_Property")), new DisplayNameAttribute("RowCount"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "HorizontallyScrollable", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_HorizontallyScrollable_Property")), new DisplayNameAttribute("HorizontallyScrollable"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "HorizontalScrollPercent", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_HorizontalScrollPercent_Property")), new DisplayNameAttribute("HorizontalScrollPercent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "HorizontalViewSize", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_HorizontalViewSize_Property")), new DisplayNameAttribute("HorizontalViewSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "VerticallyScrollable", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_VerticallyScrollable_Property")), new DisplayNameAttribute("VerticallyScrollable"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "VerticalScrollPercent", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_VerticalScrollPercent_Property")), new DisplayNameAttribute("VerticalScrollPercent"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "VerticalViewSize", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_VerticalViewSize_Property")), new DisplayNameAttribute("VerticalViewSize"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "CanSelectMultiple", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_CanSelectMultiple_Property")), new DisplayNameAttribute("CanSelectMultiple"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "IsSelectionRequired", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_IsSelectionRequired_Property")), new DisplayNameAttribute("IsSelectionRequired"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer", "RowOrColumnMajor", new DescriptionAttribute(SR.GetString("XamPivotGridAutomationPeer_RowOrColumnMajor_Property")), new DisplayNameAttribute("RowOrColumnMajor"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPivotGridAutomationPeer_Properties"), "Infragistics.Controls.Grids.AutomationPeers.XamPivotGridAutomationPeer"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellsPanelAutomationPeer", customAttribute);
                // PivotCellsPanelAutomationPeer registers CellsPanel with no category, unlike the
                // grid's automation peer above.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellsPanelAutomationPeer", "CellsPanel", new DescriptionAttribute(SR.GetString("PivotCellsPanelAutomationPeer_CellsPanel_Property")), new DisplayNameAttribute("CellsPanel"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellControlAutomationPeer", customAttribute);
                // PivotCellControlAutomationPeer registers five members.
                // PivotHeaderCellControlAutomationPeer below has the same five plus
                // ExpandCollapseState, each under its own prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellControlAutomationPeer", "CellControl", new DescriptionAttribute(SR.GetString("PivotCellControlAutomationPeer_CellControl_Property")), new DisplayNameAttribute("CellControl"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellControlAutomationPeer", "IsReadOnly", new DescriptionAttribute(SR.GetString("PivotCellControlAutomationPeer_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellControlAutomationPeer", "Value", new DescriptionAttribute(SR.GetString("PivotCellControlAutomationPeer_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellControlAutomationPeer", "IsSelected", new DescriptionAttribute(SR.GetString("PivotCellControlAutomationPeer_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotCellControlAutomationPeer", "SelectionContainer", new DescriptionAttribute(SR.GetString("PivotCellControlAutomationPeer_SelectionContainer_Property")), new DisplayNameAttribute("SelectionContainer"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.FieldItemControlAutomationPeer", customAttribute);
                // FieldItemControlAutomationPeer and FieldsDropAreaControlAutomationPeer each
                // register one member, Control.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.FieldItemControlAutomationPeer", "Control", new DescriptionAttribute(SR.GetString("FieldItemControlAutomationPeer_Control_Property")), new DisplayNameAttribute("Control"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", "CellControl", new DescriptionAttribute(SR.GetString("PivotHeaderCellControlAutomationPeer_CellControl_Property")), new DisplayNameAttribute("CellControl"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", "IsReadOnly", new DescriptionAttribute(SR.GetString("PivotHeaderCellControlAutomationPeer_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", "Value", new DescriptionAttribute(SR.GetString("PivotHeaderCellControlAutomationPeer_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", "IsSelected", new DescriptionAttribute(SR.GetString("PivotHeaderCellControlAutomationPeer_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", "SelectionContainer", new DescriptionAttribute(SR.GetString("PivotHeaderCellControlAutomationPeer_SelectionContainer_Property")), new DisplayNameAttribute("SelectionContainer"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.PivotHeaderCellControlAutomationPeer", "ExpandCollapseState", new DescriptionAttribute(SR.GetString("PivotHeaderCellControlAutomationPeer_ExpandCollapseState_Property")), new DisplayNameAttribute("ExpandCollapseState"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.FieldsDropAreaControlAutomationPeer", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.AutomationPeers.FieldsDropAreaControlAutomationPeer", "Control", new DescriptionAttribute(SR.GetString("FieldsDropAreaControlAutomationPeer_Control_Property")), new DisplayNameAttribute("Control"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditedEventArgs", customAttribute);
                // PivotCellEditedEventArgs registers five members, Cell through Measure.
                // PivotCellEnterEditEventArgs later registers a similar set (Cell, RowIndex,
                // ColumnIndex, Measure) plus CustomEditor.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditedEventArgs", "Cell", new DescriptionAttribute(SR.GetString("PivotCellEditedEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditedEventArgs", "EditedValue", new DescriptionAttribute(SR.GetString("PivotCellEditedEventArgs_EditedValue_Property")), new DisplayNameAttribute("EditedValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditedEventArgs", "RowIndex", new DescriptionAttribute(SR.GetString("PivotCellEditedEventArgs_RowIndex_Property")), new DisplayNameAttribute("RowIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditedEventArgs", "ColumnIndex", new DescriptionAttribute(SR.GetString("PivotCellEditedEventArgs_ColumnIndex_Property")), new DisplayNameAttribute("ColumnIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditedEventArgs", "Measure", new DescriptionAttribute(SR.GetString("PivotCellEditedEventArgs_Measure_Property")), new DisplayNameAttribute("Measure"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditingEventArgs", customAttribute);
                // PivotCellEditingEventArgs registers Cancel, Editor and CustomEditor. Cancel was
                // also registered on PivotCancellableEventArgs with a different key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditingEventArgs", "Cancel", new DescriptionAttribute(SR.GetString("PivotCellEditingEventArgs_Cancel_Property")), new DisplayNameAttribute("Cancel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditingEventArgs", "Editor", new DescriptionAttribute(SR.GetString("PivotCellEditingEventArgs_Editor_Property")), new DisplayNameAttribute("Editor"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEditingEventArgs", "CustomEditor", new DescriptionAttribute(SR.GetString("PivotCellEditingEventArgs_CustomEditor_Property")), new DisplayNameAttribute("CustomEditor"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCellClickedEventArgs", customAttribute);
                // PivotHeaderCellClickedEventArgs registers Cell. PivotCellClickedEventArgs did
                // the same earlier with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotHeaderCellClickedEventArgs", "Cell", new DescriptionAttribute(SR.GetString("PivotHeaderCellClickedEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // SortAxisMemberCommand and HideAxisCommand are registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortAxisMemberCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HideAxisCommand", customAttribute);
                // FieldMeasuresItemControl is another supporting-controls control:
                // category-derived fifth argument, ToolboxCategoryAttribute, and no member
                // entries.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FieldMeasuresItemControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisSettings", customAttribute);
                // HiddenAxisSettings registers five members, AllowColumnChooser through
                // HiddenRowChooserStyle, without categories.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisSettings", "AllowColumnChooser", new DescriptionAttribute(SR.GetString("HiddenAxisSettings_AllowColumnChooser_Property")), new DisplayNameAttribute("AllowColumnChooser"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisSettings", "AllowRowChooser", new DescriptionAttribute(SR.GetString("HiddenAxisSettings_AllowRowChooser_Property")), new DisplayNameAttribute("AllowRowChooser"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisSettings", "HiddenAxis", new DescriptionAttribute(SR.GetString("HiddenAxisSettings_HiddenAxis_Property")), new DisplayNameAttribute("HiddenAxis"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisSettings", "HiddenColumnChooserStyle", new DescriptionAttribute(SR.GetString("HiddenAxisSettings_HiddenColumnChooserStyle_Property")), new DisplayNameAttribute("HiddenColumnChooserStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisSettings", "HiddenRowChooserStyle", new DescriptionAttribute(SR.GetString("HiddenAxisSettings_HiddenRowChooserStyle_Property")), new DisplayNameAttribute("HiddenRowChooserStyle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotGridFieldsDropAreaControl", customAttribute);
                // PivotGridFieldsDropAreaControl registers AllowResizing. It gets no toolbox
                // category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PivotGridFieldsDropAreaControl", "AllowResizing", new DescriptionAttribute(SR.GetString("PivotGridFieldsDropAreaControl_AllowResizing_Property")), new DisplayNameAttribute("AllowResizing"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowEventArgs", customAttribute);
                // PivotRowEventArgs and PivotCancellableRowEventArgs each register Row under their
                // own prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowEventArgs", "Row", new DescriptionAttribute(SR.GetString("PivotRowEventArgs_Row_Property")), new DisplayNameAttribute("Row"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableRowEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCancellableRowEventArgs", "Row", new DescriptionAttribute(SR.GetString("PivotCancellableRowEventArgs_Row_Property")), new DisplayNameAttribute("Row"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotAxisHeaderSortChangedEventArgs", customAttribute);
                // PivotAxisHeaderSortChangedEventArgs registers HeaderCell, the third event-args
                // type to do so.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotAxisHeaderSortChangedEventArgs", "HeaderCell", new DescriptionAttribute(SR.GetString("PivotAxisHeaderSortChangedEventArgs_HeaderCell_Property")), new DisplayNameAttribute("HeaderCell"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.EditSettings", customAttribute);
                // EditSettings registers five members, AllowCellEdit through Editor.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.EditSettings", "AllowCellEdit", new DescriptionAttribute(SR.GetString("EditSettings_AllowCellEdit_Property")), new DisplayNameAttribute("AllowCellEdit"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.EditSettings", "EditableMeasures", new DescriptionAttribute(SR.GetString("EditSettings_EditableMeasures_Property")), new DisplayNameAttribute("EditableMeasures"));
                // EditFormatedValue and EditFormattedValue are registered as two separate member
                // names with separate keys, so the table describes both spellings.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.EditSettings", "EditFormatedValue", new DescriptionAttribute(SR.GetString("EditSettings_EditFormatedValue_Property")), new DisplayNameAttribute("EditFormatedValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.EditSettings", "EditFormattedValue", new DescriptionAttribute(SR.GetString("EditSettings_EditFormattedValue_Property")), new DisplayNameAttribute("EditFormattedValue"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.EditSettings", "Editor", new DescriptionAttribute(SR.GetString("EditSettings_Editor_Property")), new DisplayNameAttribute("Editor"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemControl", customAttribute);
                // ExpandableFieldItemControl registers five members, IsExpanded through
                // ExpansionAreaMaxHeight.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemControl", "IsExpanded", new DescriptionAttribute(SR.GetString("ExpandableFieldItemControl_IsExpanded_Property")), new DisplayNameAttribute("IsExpanded"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemControl", "ExpansionAreaContent", new DescriptionAttribute(SR.GetString("ExpandableFieldItemControl_ExpansionAreaContent_Property")), new DisplayNameAttribute("ExpansionAreaContent"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemControl", "ExpansionAreaContentTemplate", new DescriptionAttribute(SR.GetString("ExpandableFieldItemControl_ExpansionAreaContentTemplate_Property")), new DisplayNameAttribute("ExpansionAreaContentTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemControl", "IsExpandable", new DescriptionAttribute(SR.GetString("ExpandableFieldItemControl_IsExpandable_Property")), new DisplayNameAttribute("IsExpandable"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemControl", "ExpansionAreaMaxHeight", new DescriptionAttribute(SR.GetString("ExpandableFieldItemControl_ExpansionAreaMaxHeight_Property")), new DisplayNameAttribute("ExpansionAreaMaxHeight"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ExpandableFieldItemEventTrigger", customAttribute);
                // ExpandableFieldItemEventTrigger's AssociatedObject uses the XamTriggerAction`1
                // description and category resources, and CreateCategory receives this type's own
                // full name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.ExpandableFieldItemEventTrigger", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamTriggerAction`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamTriggerAction`1_Properties"), "Infragistics.Controls.Grids.ExpandableFieldItemEventTrigger"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // HiddenAxisChooser is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HiddenAxisChooser", customAttribute);
                // FilterFieldItemControl and CalculatedFieldItemControl below both get the
                // supporting-controls toolbox category and no member entries.
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FilterFieldItemControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CalculatedFieldItemControl", customAttribute, new ToolboxCategoryAttribute(SR.GetString("XamPivotGridSupportingControlsAssetLibrary")));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // XamInput is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.XamInput", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DragStartXamDataTreeTriggerAction", customAttribute);
                // DragStartXamDataTreeTriggerAction follows DragStartTriggerAction's pattern:
                // XamTriggerAction`1 keys, its own full name for the category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DragStartXamDataTreeTriggerAction", "AssociatedObject", new DescriptionAttribute(SR.GetString("XamTriggerAction`1_AssociatedObject_Property")), new DisplayNameAttribute("AssociatedObject"), DesignMetadataHelper.CreateCategory(SR.GetString("XamTriggerAction`1_Properties"), "Infragistics.Controls.Grids.DragStartXamDataTreeTriggerAction"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.VerticalTextBlock", customAttribute);
                // VerticalTextBlock registers Angle. SingleSpinPanel later registers Angle under
                // its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.VerticalTextBlock", "Angle", new DescriptionAttribute(SR.GetString("VerticalTextBlock_Angle_Property")), new DisplayNameAttribute("Angle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", customAttribute);
                // FieldChooser registers twenty-five members, DisplayMemberPath through
                // MaxDropDownHeight, without categories. The Rows, Columns, Filters and Measures
                // names recur in several forms (group, group header, items source and plain).
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "DisplayMemberPath", new DescriptionAttribute(SR.GetString("FieldChooser_DisplayMemberPath_Property")), new DisplayNameAttribute("DisplayMemberPath"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "FieldUniqueNameMemberPath", new DescriptionAttribute(SR.GetString("FieldChooser_FieldUniqueNameMemberPath_Property")), new DisplayNameAttribute("FieldUniqueNameMemberPath"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "FieldOrdinalMemberPath", new DescriptionAttribute(SR.GetString("FieldChooser_FieldOrdinalMemberPath_Property")), new DisplayNameAttribute("FieldOrdinalMemberPath"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "StaysOpen", new DescriptionAttribute(SR.GetString("FieldChooser_StaysOpen_Property")), new DisplayNameAttribute("StaysOpen"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "IsOpen", new DescriptionAttribute(SR.GetString("FieldChooser_IsOpen_Property")), new DisplayNameAttribute("IsOpen"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "SelectedItems", new DescriptionAttribute(SR.GetString("FieldChooser_SelectedItems_Property")), new DisplayNameAttribute("SelectedItems"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "RowsGroup", new DescriptionAttribute(SR.GetString("FieldChooser_RowsGroup_Property")), new DisplayNameAttribute("RowsGroup"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "ColumnsGroup", new DescriptionAttribute(SR.GetString("FieldChooser_ColumnsGroup_Property")), new DisplayNameAttribute("ColumnsGroup"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "FiltersGroup", new DescriptionAttribute(SR.GetString("FieldChooser_FiltersGroup_Property")), new DisplayNameAttribute("FiltersGroup"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "MeasuresGroup", new DescriptionAttribute(SR.GetString("FieldChooser_MeasuresGroup_Property")), new DisplayNameAttribute("MeasuresGroup"));
                // The GroupHeader members are separate entries from the Group members above, and
                // GroupHeaderTemplate follows as its own entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "RowsGroupHeader", new DescriptionAttribute(SR.GetString("FieldChooser_RowsGroupHeader_Property")), new DisplayNameAttribute("RowsGroupHeader"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "ColumnsGroupHeader", new DescriptionAttribute(SR.GetString("FieldChooser_ColumnsGroupHeader_Property")), new DisplayNameAttribute("ColumnsGroupHeader"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "FiltersGroupHeader", new DescriptionAttribute(SR.GetString("FieldChooser_FiltersGroupHeader_Property")), new DisplayNameAttribute("FiltersGroupHeader"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "MeasuresGroupHeader", new DescriptionAttribute(SR.GetString("FieldChooser_MeasuresGroupHeader_Property")), new DisplayNameAttribute("MeasuresGroupHeader"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "GroupHeaderTemplate", new DescriptionAttribute(SR.GetString("FieldChooser_GroupHeaderTemplate_Property")), new DisplayNameAttribute("GroupHeaderTemplate"));
                // RowsItemsSource, FiltersItemsSource, ColumnsItemsSource and MeasuresItemsSource
                // are listed in that order here. Order does not affect the keys, which depend only
                // on the member name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "RowsItemsSource", new DescriptionAttribute(SR.GetString("FieldChooser_RowsItemsSource_Property")), new DisplayNameAttribute("RowsItemsSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "FiltersItemsSource", new DescriptionAttribute(SR.GetString("FieldChooser_FiltersItemsSource_Property")), new DisplayNameAttribute("FiltersItemsSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "ColumnsItemsSource", new DescriptionAttribute(SR.GetString("FieldChooser_ColumnsItemsSource_Property")), new DisplayNameAttribute("ColumnsItemsSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "MeasuresItemsSource", new DescriptionAttribute(SR.GetString("FieldChooser_MeasuresItemsSource_Property")), new DisplayNameAttribute("MeasuresItemsSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "DefaultItemTemplate", new DescriptionAttribute(SR.GetString("FieldChooser_DefaultItemTemplate_Property")), new DisplayNameAttribute("DefaultItemTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "Rows", new DescriptionAttribute(SR.GetString("FieldChooser_Rows_Property")), new DisplayNameAttribute("Rows"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "Columns", new DescriptionAttribute(SR.GetString("FieldChooser_Columns_Property")), new DisplayNameAttribute("Columns"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "Filters", new DescriptionAttribute(SR.GetString("FieldChooser_Filters_Property")), new DisplayNameAttribute("Filters"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "Measures", new DescriptionAttribute(SR.GetString("FieldChooser_Measures_Property")), new DisplayNameAttribute("Measures"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooser", "MaxDropDownHeight", new DescriptionAttribute(SR.GetString("FieldChooser_MaxDropDownHeight_Property")), new DisplayNameAttribute("MaxDropDownHeight"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserItem", customAttribute);
                // FieldChooserItem registers ChooserGroup, IsSelected, FieldOrdinal and
                // FieldUniqueName.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserItem", "ChooserGroup", new DescriptionAttribute(SR.GetString("FieldChooserItem_ChooserGroup_Property")), new DisplayNameAttribute("ChooserGroup"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserItem", "IsSelected", new DescriptionAttribute(SR.GetString("FieldChooserItem_IsSelected_Property")), new DisplayNameAttribute("IsSelected"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserItem", "FieldOrdinal", new DescriptionAttribute(SR.GetString("FieldChooserItem_FieldOrdinal_Property")), new DisplayNameAttribute("FieldOrdinal"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserItem", "FieldUniqueName", new DescriptionAttribute(SR.GetString("FieldChooserItem_FieldUniqueName_Property")), new DisplayNameAttribute("FieldUniqueName"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserGroup", customAttribute);
                // FieldChooserGroup registers GroupType, Header, HeaderTemplate and FieldChooser.
                // Its Header entry has no StringConverter, unlike HeaderedContentControl.Header.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserGroup", "GroupType", new DescriptionAttribute(SR.GetString("FieldChooserGroup_GroupType_Property")), new DisplayNameAttribute("GroupType"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserGroup", "Header", new DescriptionAttribute(SR.GetString("FieldChooserGroup_Header_Property")), new DisplayNameAttribute("Header"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserGroup", "HeaderTemplate", new DescriptionAttribute(SR.GetString("FieldChooserGroup_HeaderTemplate_Property")), new DisplayNameAttribute("HeaderTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserGroup", "FieldChooser", new DescriptionAttribute(SR.GetString("FieldChooserGroup_FieldChooser_Property")), new DisplayNameAttribute("FieldChooser"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // RowsView and AdvancedFilterFieldItemControl are registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.RowsView", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldItemControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldCommandSource", customAttribute);
                // MeasureFilterFieldCommandSource registers CommandType without a category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("MeasureFilterFieldCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // MeasureFilterFieldAddValueConditionCommand and
                // MeasureFilterFieldClearValueConditionsCommand are registered at type level only.
                // The remove command between them adds ConditionToRemove.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldAddValueConditionCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldRemoveValueConditionCommand", customAttribute);
                // ConditionToRemove is also registered on
                // AdvancedFilterFieldRemoveLabelConditionCommand, each under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldRemoveValueConditionCommand", "ConditionToRemove", new DescriptionAttribute(SR.GetString("MeasureFilterFieldRemoveValueConditionCommand_ConditionToRemove_Property")), new DisplayNameAttribute("ConditionToRemove"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldClearValueConditionsCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldCommandSource", customAttribute);
                // AdvancedFilterFieldCommandSource registers CommandType without a category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("AdvancedFilterFieldCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldControl", customAttribute);
                // MeasureFilterFieldControl registers ViewModel. AdvancedFilterFieldControl later
                // registers ViewModel too, under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldControl", "ViewModel", new DescriptionAttribute(SR.GetString("MeasureFilterFieldControl_ViewModel_Property")), new DisplayNameAttribute("ViewModel"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // MeasureFilterFieldItemControl is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.MeasureFilterFieldItemControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemCommandSource", customAttribute);
                // ExpandableFieldItemCommandSource registers CommandType, the last command source
                // in the table to do so.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemCommandSource", "CommandType", new DescriptionAttribute(SR.GetString("ExpandableFieldItemCommandSource_CommandType_Property")), new DisplayNameAttribute("CommandType"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEnterEditEventArgs", customAttribute);
                // PivotCellEnterEditEventArgs registers five members, Cell through CustomEditor.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEnterEditEventArgs", "Cell", new DescriptionAttribute(SR.GetString("PivotCellEnterEditEventArgs_Cell_Property")), new DisplayNameAttribute("Cell"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEnterEditEventArgs", "RowIndex", new DescriptionAttribute(SR.GetString("PivotCellEnterEditEventArgs_RowIndex_Property")), new DisplayNameAttribute("RowIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEnterEditEventArgs", "ColumnIndex", new DescriptionAttribute(SR.GetString("PivotCellEnterEditEventArgs_ColumnIndex_Property")), new DisplayNameAttribute("ColumnIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEnterEditEventArgs", "Measure", new DescriptionAttribute(SR.GetString("PivotCellEnterEditEventArgs_Measure_Property")), new DisplayNameAttribute("Measure"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotCellEnterEditEventArgs", "CustomEditor", new DescriptionAttribute(SR.GetString("PivotCellEnterEditEventArgs_CustomEditor_Property")), new DisplayNameAttribute("CustomEditor"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", customAttribute);
                // View registers nine members, DataRowsPanel through GridLayout. GridView later
                // registers only RowsDataAreaPanel under its own type name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "DataRowsPanel", new DescriptionAttribute(SR.GetString("View_DataRowsPanel_Property")), new DisplayNameAttribute("DataRowsPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "RowsHeaderPanel", new DescriptionAttribute(SR.GetString("View_RowsHeaderPanel_Property")), new DisplayNameAttribute("RowsHeaderPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "ColumnsHeaderPanel", new DescriptionAttribute(SR.GetString("View_ColumnsHeaderPanel_Property")), new DisplayNameAttribute("ColumnsHeaderPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "ColumnChooser", new DescriptionAttribute(SR.GetString("View_ColumnChooser_Property")), new DisplayNameAttribute("ColumnChooser"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "RowChooser", new DescriptionAttribute(SR.GetString("View_RowChooser_Property")), new DisplayNameAttribute("RowChooser"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "FieldChooserPanel", new DescriptionAttribute(SR.GetString("View_FieldChooserPanel_Property")), new DisplayNameAttribute("FieldChooserPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "Panel", new DescriptionAttribute(SR.GetString("View_Panel_Property")), new DisplayNameAttribute("Panel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "Grid", new DescriptionAttribute(SR.GetString("View_Grid_Property")), new DisplayNameAttribute("Grid"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.View", "GridLayout", new DescriptionAttribute(SR.GetString("View_GridLayout_Property")), new DisplayNameAttribute("GridLayout"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderTemplate", customAttribute);
                // HeaderTemplate registers Template, Hierarchy, Level and Label. DataCellTemplate
                // below uses the same names split into Column and Row variants.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderTemplate", "Template", new DescriptionAttribute(SR.GetString("HeaderTemplate_Template_Property")), new DisplayNameAttribute("Template"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderTemplate", "Hierarchy", new DescriptionAttribute(SR.GetString("HeaderTemplate_Hierarchy_Property")), new DisplayNameAttribute("Hierarchy"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderTemplate", "Level", new DescriptionAttribute(SR.GetString("HeaderTemplate_Level_Property")), new DisplayNameAttribute("Level"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.HeaderTemplate", "Label", new DescriptionAttribute(SR.GetString("HeaderTemplate_Label_Property")), new DisplayNameAttribute("Label"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropEventArgs", customAttribute);
                // PivotItemDragDropEventArgs registers four members.
                // PivotItemDragDropStartEventArgs below registers only PivotItem and
                // DragDropEventArgs.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropEventArgs", "PivotItem", new DescriptionAttribute(SR.GetString("PivotItemDragDropEventArgs_PivotItem_Property")), new DisplayNameAttribute("PivotItem"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropEventArgs", "PivotPartType", new DescriptionAttribute(SR.GetString("PivotItemDragDropEventArgs_PivotPartType_Property")), new DisplayNameAttribute("PivotPartType"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropEventArgs", "DragDropEventArgs", new DescriptionAttribute(SR.GetString("PivotItemDragDropEventArgs_DragDropEventArgs_Property")), new DisplayNameAttribute("DragDropEventArgs"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropEventArgs", "Handled", new DescriptionAttribute(SR.GetString("PivotItemDragDropEventArgs_Handled_Property")), new DisplayNameAttribute("Handled"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropStartEventArgs", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropStartEventArgs", "PivotItem", new DescriptionAttribute(SR.GetString("PivotItemDragDropStartEventArgs_PivotItem_Property")), new DisplayNameAttribute("PivotItem"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotItemDragDropStartEventArgs", "DragDropEventArgs", new DescriptionAttribute(SR.GetString("PivotItemDragDropStartEventArgs_DragDropEventArgs_Property")), new DisplayNameAttribute("DragDropEventArgs"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserSelectionChangedEventArgs", customAttribute);
                // FieldChooserSelectionChangedEventArgs registers Item.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserSelectionChangedEventArgs", "Item", new DescriptionAttribute(SR.GetString("FieldChooserSelectionChangedEventArgs_Item_Property")), new DisplayNameAttribute("Item"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserDataSourceUpdateEventArgs", customAttribute);
                // FieldChooserDataSourceUpdateEventArgs registers Index, Item, NewAreaItem and
                // TargetCollection.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserDataSourceUpdateEventArgs", "Index", new DescriptionAttribute(SR.GetString("FieldChooserDataSourceUpdateEventArgs_Index_Property")), new DisplayNameAttribute("Index"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserDataSourceUpdateEventArgs", "Item", new DescriptionAttribute(SR.GetString("FieldChooserDataSourceUpdateEventArgs_Item_Property")), new DisplayNameAttribute("Item"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserDataSourceUpdateEventArgs", "NewAreaItem", new DescriptionAttribute(SR.GetString("FieldChooserDataSourceUpdateEventArgs_NewAreaItem_Property")), new DisplayNameAttribute("NewAreaItem"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.FieldChooserDataSourceUpdateEventArgs", "TargetCollection", new DescriptionAttribute(SR.GetString("FieldChooserDataSourceUpdateEventArgs_TargetCollection_Property")), new DisplayNameAttribute("TargetCollection"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // AdvancedFilterFieldAddLabelConditionCommand and
                // AdvancedFilterFieldClearLabelConditionsCommand are registered at type level
                // only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldAddLabelConditionCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldRemoveLabelConditionCommand", customAttribute);
                // AdvancedFilterFieldRemoveLabelConditionCommand registers ConditionToRemove,
                // matching the measure-filter remove command's member name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldRemoveLabelConditionCommand", "ConditionToRemove", new DescriptionAttribute(SR.GetString("AdvancedFilterFieldRemoveLabelConditionCommand_ConditionToRemove_Property")), new DisplayNameAttribute("ConditionToRemove"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldClearLabelConditionsCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SingleSpinPanel", customAttribute);
                // SingleSpinPanel registers Angle, as VerticalTextBlock did.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SingleSpinPanel", "Angle", new DescriptionAttribute(SR.GetString("SingleSpinPanel_Angle_Property")), new DisplayNameAttribute("Angle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", customAttribute);
                // DataCellTemplate registers seven members: Template, then ColumnHierarchy,
                // ColumnLevel and ColumnLabel, then the same three for Row.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "Template", new DescriptionAttribute(SR.GetString("DataCellTemplate_Template_Property")), new DisplayNameAttribute("Template"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "ColumnHierarchy", new DescriptionAttribute(SR.GetString("DataCellTemplate_ColumnHierarchy_Property")), new DisplayNameAttribute("ColumnHierarchy"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "ColumnLevel", new DescriptionAttribute(SR.GetString("DataCellTemplate_ColumnLevel_Property")), new DisplayNameAttribute("ColumnLevel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "ColumnLabel", new DescriptionAttribute(SR.GetString("DataCellTemplate_ColumnLabel_Property")), new DisplayNameAttribute("ColumnLabel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "RowHierarchy", new DescriptionAttribute(SR.GetString("DataCellTemplate_RowHierarchy_Property")), new DisplayNameAttribute("RowHierarchy"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "RowLevel", new DescriptionAttribute(SR.GetString("DataCellTemplate_RowLevel_Property")), new DisplayNameAttribute("RowLevel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.DataCellTemplate", "RowLabel", new DescriptionAttribute(SR.GetString("DataCellTemplate_RowLabel_Property")), new DisplayNameAttribute("RowLabel"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // The four ExpandableFieldItem commands (OK, Cancel, StartPeek, StopPeek) are
                // registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemOKCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemCancelCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemStartPeekCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ExpandableFieldItemStopPeekCommand", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotDataCellsPanel is registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotDataCellsPanel", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldControl", customAttribute);
                // AdvancedFilterFieldControl registers ViewModel.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldControl", "ViewModel", new DescriptionAttribute(SR.GetString("AdvancedFilterFieldControl_ViewModel_Property")), new DisplayNameAttribute("ViewModel"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldSelectHierarchySubTreeCommand", customAttribute);
                // AdvancedFilterFieldSelectHierarchySubTreeCommand registers SearchText.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.AdvancedFilterFieldSelectHierarchySubTreeCommand", "SearchText", new DescriptionAttribute(SR.GetString("AdvancedFilterFieldSelectHierarchySubTreeCommand_SearchText_Property")), new DisplayNameAttribute("SearchText"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.GridView", customAttribute);
                // GridView registers RowsDataAreaPanel. PivotRowDataAreaPanel just below is
                // registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.GridView", "RowsDataAreaPanel", new DescriptionAttribute(SR.GetString("GridView_RowsDataAreaPanel_Property")), new DisplayNameAttribute("RowsDataAreaPanel"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowDataAreaPanel", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowsManager", customAttribute);
                // PivotRowsManager registers RowsCount and Grid.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowsManager", "RowsCount", new DescriptionAttribute(SR.GetString("PivotRowsManager_RowsCount_Property")), new DisplayNameAttribute("RowsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotRowsManager", "Grid", new DescriptionAttribute(SR.GetString("PivotRowsManager_Grid_Property")), new DisplayNameAttribute("Grid"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSuperCompactHeaderCell", customAttribute);
                // PivotSuperCompactHeaderCell and PivotSuperCompactHeaderCellControl each register
                // Indent under their own prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSuperCompactHeaderCell", "Indent", new DescriptionAttribute(SR.GetString("PivotSuperCompactHeaderCell_Indent_Property")), new DisplayNameAttribute("Indent"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSuperCompactHeaderCellControl", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotSuperCompactHeaderCellControl", "Indent", new DescriptionAttribute(SR.GetString("PivotSuperCompactHeaderCellControl_Indent_Property")), new DisplayNameAttribute("Indent"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", customAttribute);
                // KpiCellTemplate registers eight members, Template through PositiveImageSource.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "Template", new DescriptionAttribute(SR.GetString("KpiCellTemplate_Template_Property")), new DisplayNameAttribute("Template"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "ResolvedTemplate", new DescriptionAttribute(SR.GetString("KpiCellTemplate_ResolvedTemplate_Property")), new DisplayNameAttribute("ResolvedTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "Graphic", new DescriptionAttribute(SR.GetString("KpiCellTemplate_Graphic_Property")), new DisplayNameAttribute("Graphic"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "Indicator", new DescriptionAttribute(SR.GetString("KpiCellTemplate_Indicator_Property")), new DisplayNameAttribute("Indicator"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "MemberName", new DescriptionAttribute(SR.GetString("KpiCellTemplate_MemberName_Property")), new DisplayNameAttribute("MemberName"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "ZeroImageSource", new DescriptionAttribute(SR.GetString("KpiCellTemplate_ZeroImageSource_Property")), new DisplayNameAttribute("ZeroImageSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "NegativeImageSource", new DescriptionAttribute(SR.GetString("KpiCellTemplate_NegativeImageSource_Property")), new DisplayNameAttribute("NegativeImageSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiCellTemplate", "PositiveImageSource", new DescriptionAttribute(SR.GetString("KpiCellTemplate_PositiveImageSource_Property")), new DisplayNameAttribute("PositiveImageSource"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiDataCellControl", customAttribute);
                // KpiDataCellControl registers Value. KpiImagesCellControl below registers Value
                // plus four image source members.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiDataCellControl", "Value", new DescriptionAttribute(SR.GetString("KpiDataCellControl_Value_Property")), new DisplayNameAttribute("Value"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiImagesCellControl", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiImagesCellControl", "Value", new DescriptionAttribute(SR.GetString("KpiImagesCellControl_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiImagesCellControl", "PositiveSource", new DescriptionAttribute(SR.GetString("KpiImagesCellControl_PositiveSource_Property")), new DisplayNameAttribute("PositiveSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiImagesCellControl", "ZeroSource", new DescriptionAttribute(SR.GetString("KpiImagesCellControl_ZeroSource_Property")), new DisplayNameAttribute("ZeroSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiImagesCellControl", "NegativeSource", new DescriptionAttribute(SR.GetString("KpiImagesCellControl_NegativeSource_Property")), new DisplayNameAttribute("NegativeSource"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.KpiImagesCellControl", "ResolvedSource", new DescriptionAttribute(SR.GetString("KpiImagesCellControl_ResolvedSource_Property")), new DisplayNameAttribute("ResolvedSource"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumnHeaderCellControl", customAttribute);
                // PivotReportColumnHeaderCellControl and PivotReportRowHeaderCellControl register
                // the same five members (RowSpan, RowIndex, ColumnSpan, ColumnIndex,
                // ApplyHeaderCellTemplate), each under its own prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumnHeaderCellControl", "RowSpan", new DescriptionAttribute(SR.GetString("PivotReportColumnHeaderCellControl_RowSpan_Property")), new DisplayNameAttribute("RowSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumnHeaderCellControl", "RowIndex", new DescriptionAttribute(SR.GetString("PivotReportColumnHeaderCellControl_RowIndex_Property")), new DisplayNameAttribute("RowIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumnHeaderCellControl", "ColumnSpan", new DescriptionAttribute(SR.GetString("PivotReportColumnHeaderCellControl_ColumnSpan_Property")), new DisplayNameAttribute("ColumnSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumnHeaderCellControl", "ColumnIndex", new DescriptionAttribute(SR.GetString("PivotReportColumnHeaderCellControl_ColumnIndex_Property")), new DisplayNameAttribute("ColumnIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumnHeaderCellControl", "ApplyHeaderCellTemplate", new DescriptionAttribute(SR.GetString("PivotReportColumnHeaderCellControl_ApplyHeaderCellTemplate_Property")), new DisplayNameAttribute("ApplyHeaderCellTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCellControl", customAttribute);
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCellControl", "RowSpan", new DescriptionAttribute(SR.GetString("PivotReportRowHeaderCellControl_RowSpan_Property")), new DisplayNameAttribute("RowSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCellControl", "RowIndex", new DescriptionAttribute(SR.GetString("PivotReportRowHeaderCellControl_RowIndex_Property")), new DisplayNameAttribute("RowIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCellControl", "ColumnSpan", new DescriptionAttribute(SR.GetString("PivotReportRowHeaderCellControl_ColumnSpan_Property")), new DisplayNameAttribute("ColumnSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCellControl", "ColumnIndex", new DescriptionAttribute(SR.GetString("PivotReportRowHeaderCellControl_ColumnIndex_Property")), new DisplayNameAttribute("ColumnIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCellControl", "ApplyHeaderCellTemplate", new DescriptionAttribute(SR.GetString("PivotReportRowHeaderCellControl_ApplyHeaderCellTemplate_Property")), new DisplayNameAttribute("ApplyHeaderCellTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellControl", customAttribute);
                // PivotReportDataCellControl registers the same span and index members, but its
                // fifth member is ApplyDataCellTemplate rather than ApplyHeaderCellTemplate.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellControl", "RowSpan", new DescriptionAttribute(SR.GetString("PivotReportDataCellControl_RowSpan_Property")), new DisplayNameAttribute("RowSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellControl", "RowIndex", new DescriptionAttribute(SR.GetString("PivotReportDataCellControl_RowIndex_Property")), new DisplayNameAttribute("RowIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellControl", "ColumnSpan", new DescriptionAttribute(SR.GetString("PivotReportDataCellControl_ColumnSpan_Property")), new DisplayNameAttribute("ColumnSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellControl", "ColumnIndex", new DescriptionAttribute(SR.GetString("PivotReportDataCellControl_ColumnIndex_Property")), new DisplayNameAttribute("ColumnIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellControl", "ApplyDataCellTemplate", new DescriptionAttribute(SR.GetString("PivotReportDataCellControl_ApplyDataCellTemplate_Property")), new DisplayNameAttribute("ApplyDataCellTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportSettings", customAttribute);
                // PivotReportSettings registers five members, ColumnHeaderCellSettings through
                // ReportTitle.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportSettings", "ColumnHeaderCellSettings", new DescriptionAttribute(SR.GetString("PivotReportSettings_ColumnHeaderCellSettings_Property")), new DisplayNameAttribute("ColumnHeaderCellSettings"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportSettings", "RowHeaderCellSettings", new DescriptionAttribute(SR.GetString("PivotReportSettings_RowHeaderCellSettings_Property")), new DisplayNameAttribute("RowHeaderCellSettings"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportSettings", "DataCellSettings", new DescriptionAttribute(SR.GetString("PivotReportSettings_DataCellSettings_Property")), new DisplayNameAttribute("DataCellSettings"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportSettings", "PrintReportFields", new DescriptionAttribute(SR.GetString("PivotReportSettings_PrintReportFields_Property")), new DisplayNameAttribute("PrintReportFields"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportSettings", "ReportTitle", new DescriptionAttribute(SR.GetString("PivotReportSettings_ReportTitle_Property")), new DisplayNameAttribute("ReportTitle"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotReportRowHeaderCell and PivotReportFieldItemControl are registered at type
                // level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRowHeaderCell", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportFieldItemControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportFieldIconControl", customAttribute);
                // PivotReportFieldIconControl registers IconGeometry. PivotGridReportControl later
                // registers four separate IconGeometry members.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportFieldIconControl", "IconGeometry", new DescriptionAttribute(SR.GetString("PivotReportFieldIconControl_IconGeometry_Property")), new DisplayNameAttribute("IconGeometry"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                // PivotReportHierarchyFieldItemControl and PivotReportMeasureFieldItemControl are
                // registered at type level only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHierarchyFieldItemControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportMeasureFieldItemControl", customAttribute);
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", customAttribute);
                // PivotGridReportControl registers thirteen members, RowHeaderColumnsCount through
                // Pages, without categories.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "RowHeaderColumnsCount", new DescriptionAttribute(SR.GetString("PivotGridReportControl_RowHeaderColumnsCount_Property")), new DisplayNameAttribute("RowHeaderColumnsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "ColumnHeaderRowsCount", new DescriptionAttribute(SR.GetString("PivotGridReportControl_ColumnHeaderRowsCount_Property")), new DisplayNameAttribute("ColumnHeaderRowsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "PivotReportSettings", new DescriptionAttribute(SR.GetString("PivotGridReportControl_PivotReportSettings_Property")), new DisplayNameAttribute("PivotReportSettings"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "ColumnFieldsPanel", new DescriptionAttribute(SR.GetString("PivotGridReportControl_ColumnFieldsPanel_Property")), new DisplayNameAttribute("ColumnFieldsPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "RowFieldsPanel", new DescriptionAttribute(SR.GetString("PivotGridReportControl_RowFieldsPanel_Property")), new DisplayNameAttribute("RowFieldsPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "FilterFieldsPanel", new DescriptionAttribute(SR.GetString("PivotGridReportControl_FilterFieldsPanel_Property")), new DisplayNameAttribute("FilterFieldsPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "MeasureFieldsPanel", new DescriptionAttribute(SR.GetString("PivotGridReportControl_MeasureFieldsPanel_Property")), new DisplayNameAttribute("MeasureFieldsPanel"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "FiltersIconGeometry", new DescriptionAttribute(SR.GetString("PivotGridReportControl_FiltersIconGeometry_Property")), new DisplayNameAttribute("FiltersIconGeometry"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "MeasuresIconGeometry", new DescriptionAttribute(SR.GetString("PivotGridReportControl_MeasuresIconGeometry_Property")), new DisplayNameAttribute("MeasuresIconGeometry"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "RowsIconGeometry", new DescriptionAttribute(SR.GetString("PivotGridReportControl_RowsIconGeometry_Property")), new DisplayNameAttribute("RowsIconGeometry"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "ColumnsIconGeometry", new DescriptionAttribute(SR.GetString("PivotGridReportControl_ColumnsIconGeometry_Property")), new DisplayNameAttribute("ColumnsIconGeometry"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "TitleTemplate", new DescriptionAttribute(SR.GetString("PivotGridReportControl_TitleTemplate_Property")), new DisplayNameAttribute("TitleTemplate"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotGridReportControl", "Pages", new DescriptionAttribute(SR.GetString("PivotGridReportControl_Pages_Property")), new DisplayNameAttribute("Pages"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellSettings", customAttribute);
                // PivotReportDataCellSettings registers CellStyle and ApplyDataCellTemplate.
                // PivotReportHeaderCellSettings below registers five members, including its own
                // CellStyle.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellSettings", "CellStyle", new DescriptionAttribute(SR.GetString("PivotReportDataCellSettings_CellStyle_Property")), new DisplayNameAttribute("CellStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportDataCellSettings", "ApplyDataCellTemplate", new DescriptionAttribute(SR.GetString("PivotReportDataCellSettings_ApplyDataCellTemplate_Property")), new DisplayNameAttribute("ApplyDataCellTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHeaderCellSettings", customAttribute);
                // PrintHeaders, RepeatHeaders and PrintExpansionIndicators are registered only on
                // PivotReportHeaderCellSettings.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHeaderCellSettings", "PrintHeaders", new DescriptionAttribute(SR.GetString("PivotReportHeaderCellSettings_PrintHeaders_Property")), new DisplayNameAttribute("PrintHeaders"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHeaderCellSettings", "RepeatHeaders", new DescriptionAttribute(SR.GetString("PivotReportHeaderCellSettings_RepeatHeaders_Property")), new DisplayNameAttribute("RepeatHeaders"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHeaderCellSettings", "PrintExpansionIndicators", new DescriptionAttribute(SR.GetString("PivotReportHeaderCellSettings_PrintExpansionIndicators_Property")), new DisplayNameAttribute("PrintExpansionIndicators"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHeaderCellSettings", "CellStyle", new DescriptionAttribute(SR.GetString("PivotReportHeaderCellSettings_CellStyle_Property")), new DisplayNameAttribute("CellStyle"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportHeaderCellSettings", "ApplyHeaderCellTemplate", new DescriptionAttribute(SR.GetString("PivotReportHeaderCellSettings_ApplyHeaderCellTemplate_Property")), new DisplayNameAttribute("ApplyHeaderCellTemplate"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumn", customAttribute);
                // PivotReportColumn registers PivotColumn, Width and Index. PivotReportRow later
                // registers PivotRow, Height and Index.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumn", "PivotColumn", new DescriptionAttribute(SR.GetString("PivotReportColumn_PivotColumn_Property")), new DisplayNameAttribute("PivotColumn"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumn", "Width", new DescriptionAttribute(SR.GetString("PivotReportColumn_Width_Property")), new DisplayNameAttribute("Width"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportColumn", "Index", new DescriptionAttribute(SR.GetString("PivotReportColumn_Index_Property")), new DisplayNameAttribute("Index"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", customAttribute);
                // PivotReportPage registers nine members, PageIndex through ColumnsCount.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "PageIndex", new DescriptionAttribute(SR.GetString("PivotReportPage_PageIndex_Property")), new DisplayNameAttribute("PageIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "PageRow", new DescriptionAttribute(SR.GetString("PivotReportPage_PageRow_Property")), new DisplayNameAttribute("PageRow"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "PageColumn", new DescriptionAttribute(SR.GetString("PivotReportPage_PageColumn_Property")), new DisplayNameAttribute("PageColumn"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "PageColumnIndex", new DescriptionAttribute(SR.GetString("PivotReportPage_PageColumnIndex_Property")), new DisplayNameAttribute("PageColumnIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "PageRowIndex", new DescriptionAttribute(SR.GetString("PivotReportPage_PageRowIndex_Property")), new DisplayNameAttribute("PageRowIndex"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "HeaderRowsCount", new DescriptionAttribute(SR.GetString("PivotReportPage_HeaderRowsCount_Property")), new DisplayNameAttribute("HeaderRowsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "HeaderColumnsCount", new DescriptionAttribute(SR.GetString("PivotReportPage_HeaderColumnsCount_Property")), new DisplayNameAttribute("HeaderColumnsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "RowsCount", new DescriptionAttribute(SR.GetString("PivotReportPage_RowsCount_Property")), new DisplayNameAttribute("RowsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPage", "ColumnsCount", new DescriptionAttribute(SR.GetString("PivotReportPage_ColumnsCount_Property")), new DisplayNameAttribute("ColumnsCount"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", customAttribute);
                // PivotReportPageColumn registers seven members. PivotReportPageRow below mirrors
                // them with Row and Height names.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "Index", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_Index_Property")), new DisplayNameAttribute("Index"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "DataColumns", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_DataColumns_Property")), new DisplayNameAttribute("DataColumns"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "HeaderColumns", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_HeaderColumns_Property")), new DisplayNameAttribute("HeaderColumns"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "ColumnsCount", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_ColumnsCount_Property")), new DisplayNameAttribute("ColumnsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "Width", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_Width_Property")), new DisplayNameAttribute("Width"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "DataColumnsWidth", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_DataColumnsWidth_Property")), new DisplayNameAttribute("DataColumnsWidth"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageColumn", "HeaderColumnsWidth", new DescriptionAttribute(SR.GetString("PivotReportPageColumn_HeaderColumnsWidth_Property")), new DisplayNameAttribute("HeaderColumnsWidth"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", customAttribute);
                // The PivotReportPageRow members Index, DataRows, HeaderRows, RowsCount, Height,
                // DataRowsHeight and HeaderRowsHeight pair one-for-one with the page-column
                // members above.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "Index", new DescriptionAttribute(SR.GetString("PivotReportPageRow_Index_Property")), new DisplayNameAttribute("Index"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "DataRows", new DescriptionAttribute(SR.GetString("PivotReportPageRow_DataRows_Property")), new DisplayNameAttribute("DataRows"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "HeaderRows", new DescriptionAttribute(SR.GetString("PivotReportPageRow_HeaderRows_Property")), new DisplayNameAttribute("HeaderRows"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "RowsCount", new DescriptionAttribute(SR.GetString("PivotReportPageRow_RowsCount_Property")), new DisplayNameAttribute("RowsCount"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "Height", new DescriptionAttribute(SR.GetString("PivotReportPageRow_Height_Property")), new DisplayNameAttribute("Height"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "DataRowsHeight", new DescriptionAttribute(SR.GetString("PivotReportPageRow_DataRowsHeight_Property")), new DisplayNameAttribute("DataRowsHeight"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportPageRow", "HeaderRowsHeight", new DescriptionAttribute(SR.GetString("PivotReportPageRow_HeaderRowsHeight_Property")), new DisplayNameAttribute("HeaderRowsHeight"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRow", customAttribute);
                // PivotReportRow registers PivotRow, Height and Index.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRow", "PivotRow", new DescriptionAttribute(SR.GetString("PivotReportRow_PivotRow_Property")), new DisplayNameAttribute("PivotRow"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRow", "Height", new DescriptionAttribute(SR.GetString("PivotReportRow_Height_Property")), new DisplayNameAttribute("Height"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotReportRow", "Index", new DescriptionAttribute(SR.GetString("PivotReportRow_Index_Property")), new DisplayNameAttribute("Index"));
                customAttribute = ConstructToolboxBrowsableAttribute(isVisualStudioDevEnv, isToolboxBrowsableAttributeDefined, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotEditControl", customAttribute);
                // PivotEditControl registers Value and IsInEditMode, the last member registrations
                // before the table is created.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotEditControl", "Value", new DescriptionAttribute(SR.GetString("PivotEditControl_Value_Property")), new DisplayNameAttribute("Value"));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.PivotEditControl", "IsInEditMode", new DescriptionAttribute(SR.GetString("PivotEditControl_IsInEditMode_Property")), new DisplayNameAttribute("IsInEditMode"));
                // Runs only after every registration above. The builder is local, so the table
                // returned here is the whole result of this getter read, and no later call can add
                // to it.
                return builder.CreateTable();
            }
        }
    }
}
