/*
 * Builds the design-time attribute table that Visual Studio reads for the spreadsheet control and
 * the many helper types around it. The AttributeTable getter first works out two environment
 * flags: whether the current process is devenv.exe, and whether a ToolboxBrowsableBehavior enum
 * was found by reflection. It then fills one AttributeTableBuilder. XamSpreadsheet gets a toolbox
 * visibility, a toolbox category, and a description, display name and category for each listed
 * property. Each other type gets a visibility computed with hideFromToolbox set to true, plus a
 * description and display name for each listed member. ConstructToolboxBrowsableAttribute turns
 * the flags and the per-type wishes into one attribute, and the whole table is rebuilt from
 * scratch on each read.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;
using System.Reflection;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

namespace Infragistics.Controls.Grids.XamSpreadsheetDesign
{
    /// <summary>
    /// Implements IProvideAttributeTable, whose one member is the AttributeTable property below.
    /// Instances hold no fields of their own. Everything the getter needs comes from the current
    /// process, from the static lookup ToolboxBrowsableBehaviorType, and from SR.GetString calls.
    /// Two instances in one process therefore build their tables from the same inputs.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Does no work, so construction cannot fail and no metadata exists until AttributeTable is
        /// first read. Any setup added here would run before that first read, because the getter is
        /// the only place the table is built.
        /// </summary>
        public MetadataStore()
        {

        }

        /// <summary>
        /// Provides the attribute table to Visual Studio.
        /// </summary>
        public AttributeTable AttributeTable
        {
            // Builds and returns a complete table on every read. There is no cache field, so each
            // access repeats the process check, every SR.GetString call and the creation of every
            // attribute object. The steps run in a fixed order. The environment flags come first,
            // because every ConstructToolboxBrowsableAttribute call needs them. Then come
            // XamSpreadsheet and its properties, then the other types one at a time, then the
            // AddCustomAttributes hook. CreateTable runs last, so every entry is already in the
            // builder when the table is made.
            get
            {
                // True only when the host process is devenv.exe. It decides between the two Visual
                // Studio branches of ConstructToolboxBrowsableAttribute and the last branch, which
                // applies in every other process.
                bool isVS;
                // Process wraps an operating-system handle, so the using statement disposes it as
                // soon as the name has been read. ModuleName is the file name of the main module
                // without its directory. string.Equals here is an ordinal, case-sensitive
                // comparison, so only a module named exactly devenv.exe sets isVS.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // Depends on the static lookup that ran during type initialization. The flag is
                // true when the assembly defining ToolboxBrowsableAttribute exports a type named
                // ToolboxBrowsableBehavior. It is passed on as supportsToolboxBrowsableBehavior,
                // and it changes the result only when isVS is also true.
                bool isVS2013 = ToolboxBrowsableBehaviorType != null;
                // One builder collects every type-level and member-level entry below. No table
                // exists until CreateTable is called at the end of the getter.
                AttributeTableBuilder builder = new AttributeTableBuilder();
                // Reassigned before each type's entries, so each type-level call receives the
                // attribute computed for that type's own arguments. In the reflection branch every
                // call creates a separate attribute instance.
                Attribute visibility = null;

                // XamSpreadsheet is the only type passed hideFromToolbox false. Inside devenv.exe
                // with the enum found, the result wraps _toolBoxBrowsableBehaviur_AddedByDefault.
                // Inside devenv.exe without the enum, it is ToolboxBrowsableAttribute.Yes. In any
                // other process the last argument decides. That argument is true when
                // SR.GetString("XamSpreadsheetAssetLibrary") returns a string that is neither null
                // nor empty, giving Yes; otherwise the result is No.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, false, false, !string.IsNullOrEmpty(SR.GetString("XamSpreadsheetAssetLibrary")));
                // Type-level entry with two attributes: the visibility computed above and a
                // ToolboxCategoryAttribute. The category uses the same SR.GetString key that fed
                // shouldAddIfNotVS. As a result, the category text and the visibility outside
                // devenv.exe both depend on that one value.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", new Attribute[] { 
                    visibility, 
                    new ToolboxCategoryAttribute(SR.GetString("XamSpreadsheetAssetLibrary")), 
                });
                // Pattern for each XamSpreadsheet property entry. The description comes from
                // SR.GetString with a key of the form XamSpreadsheet_<property>_Property. The
                // display name is the literal property name, not an SR.GetString value. The third
                // attribute comes from DesignMetadataHelper.CreateCategory, called with the shared
                // key XamSpreadsheet_Properties and the control's full type name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "Workbook", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_Workbook_Property")), 
					new DisplayNameAttribute("Workbook"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // Member names are plain strings, so the compiler does not check them against the
                // control. Renaming ActivePane, or any other XamSpreadsheet property, needs the
                // same rename here in three places: the member-name argument, the
                // DisplayNameAttribute text and the SR key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ActivePane", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ActivePane_Property")), 
					new DisplayNameAttribute("ActivePane"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // CreateCategory is called anew for each property, every time with identical
                // arguments. All of these XamSpreadsheet properties therefore receive category
                // attributes built from the same label key and the same type name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "Panes", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_Panes_Property")), 
					new DisplayNameAttribute("Panes"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ActiveSelection", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ActiveSelection_Property")), 
					new DisplayNameAttribute("ActiveSelection"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // Worked key: the description key here is XamSpreadsheet_ActiveCell_Property and
                // the displayed name is ActiveCell. SpreadsheetSelection also has an ActiveCell
                // member, registered further down under SpreadsheetSelection_ActiveCell_Property.
                // The two descriptions are looked up separately even though the member names
                // match.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ActiveCell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ActiveCell_Property")), 
					new DisplayNameAttribute("ActiveCell"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsInEndMode", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsInEndMode_Property")), 
					new DisplayNameAttribute("IsInEndMode"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "SelectionMode", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_SelectionMode_Property")), 
					new DisplayNameAttribute("SelectionMode"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // ResourceProvider and ResourceProviderResolved are separate members with separate
                // keys, and registering one does not cover the other. The
                // SpreadsheetResourceProvider type itself gets its own visibility entry later in
                // the getter.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ResourceProvider", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ResourceProvider_Property")), 
					new DisplayNameAttribute("ResourceProvider"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ResourceProviderResolved", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ResourceProviderResolved_Property")), 
					new DisplayNameAttribute("ResourceProviderResolved"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // IsInEditMode is also registered on FormulaBarControl, under
                // FormulaBarControl_IsInEditMode_Property and without a category. The entry here
                // applies to XamSpreadsheet only, because its first argument names that type.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsInEditMode", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsInEditMode_Property")), 
					new DisplayNameAttribute("IsInEditMode"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsUndoEnabled", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsUndoEnabled_Property")), 
					new DisplayNameAttribute("IsUndoEnabled"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "UndoManager", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_UndoManager_Property")), 
					new DisplayNameAttribute("UndoManager"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "EnterKeyNavigationDirection", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_EnterKeyNavigationDirection_Property")), 
					new DisplayNameAttribute("EnterKeyNavigationDirection"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsEnterKeyNavigationEnabled", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsEnterKeyNavigationEnabled_Property")), 
					new DisplayNameAttribute("IsEnterKeyNavigationEnabled"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // To give another XamSpreadsheet property this treatment, add a block of the same
                // shape. It needs the full type name, the member name, a DescriptionAttribute
                // keyed XamSpreadsheet_<name>_Property, a DisplayNameAttribute holding the member
                // name, and the shared CreateCategory call.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "FixedDecimalPlaceCount", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_FixedDecimalPlaceCount_Property")), 
					new DisplayNameAttribute("FixedDecimalPlaceCount"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsFixedDecimalEnabled", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsFixedDecimalEnabled_Property")), 
					new DisplayNameAttribute("IsFixedDecimalEnabled"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // This entry describes the ActiveWorksheet property on the control.
                // SpreadsheetActiveWorksheetChangedEventArgs has its own NewValue and OldValue
                // entries near the end, keyed under that type's name, and nothing in the table
                // links them to this entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ActiveWorksheet", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ActiveWorksheet_Property")), 
					new DisplayNameAttribute("ActiveWorksheet"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "SelectedWorksheets", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_SelectedWorksheets_Property")), 
					new DisplayNameAttribute("SelectedWorksheets"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ActiveSelectionCellRangeFormat", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ActiveSelectionCellRangeFormat_Property")), 
					new DisplayNameAttribute("ActiveSelectionCellRangeFormat"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsRenamingWorksheet", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsRenamingWorksheet_Property")), 
					new DisplayNameAttribute("IsRenamingWorksheet"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "CellEditMode", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_CellEditMode_Property")), 
					new DisplayNameAttribute("CellEditMode"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // ContextMenuProvider and ContextMenuProviderResolved each get an entry here. The
                // SpreadsheetContextMenuProvider and SpreadsheetMenuDataContext types get their
                // own entries later, with hideFromToolbox set to true.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ContextMenuProvider", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ContextMenuProvider_Property")), 
					new DisplayNameAttribute("ContextMenuProvider"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ContextMenuProviderResolved", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ContextMenuProviderResolved_Property")), 
					new DisplayNameAttribute("ContextMenuProviderResolved"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsFormulaBarVisible", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsFormulaBarVisible_Property")), 
					new DisplayNameAttribute("IsFormulaBarVisible"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ZoomLevel", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ZoomLevel_Property")), 
					new DisplayNameAttribute("ZoomLevel"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "AreGridlinesVisible", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_AreGridlinesVisible_Property")), 
					new DisplayNameAttribute("AreGridlinesVisible"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "AreHeadersVisible", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_AreHeadersVisible_Property")), 
					new DisplayNameAttribute("AreHeadersVisible"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "IsTouchSupportEnabled", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_IsTouchSupportEnabled_Property")), 
					new DisplayNameAttribute("IsTouchSupportEnabled"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // NameBoxWidth is registered here with a category attribute, and again on
                // FormulaBarControl without one. The description text for each comes from a
                // different SR key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "NameBoxWidth", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_NameBoxWidth_Property")), 
					new DisplayNameAttribute("NameBoxWidth"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ValidationInputMessagePosition", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ValidationInputMessagePosition_Property")), 
					new DisplayNameAttribute("ValidationInputMessagePosition"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "AllowAddWorksheet", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_AllowAddWorksheet_Property")), 
					new DisplayNameAttribute("AllowAddWorksheet"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "AllowDeleteWorksheet", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_AllowDeleteWorksheet_Property")), 
					new DisplayNameAttribute("AllowDeleteWorksheet"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // SpreadsheetActiveTableChangedEventArgs, registered later, gets its own NewValue
                // and OldValue entries. Nothing in the table links them to this ActiveTable entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ActiveTable", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ActiveTable_Property")), 
					new DisplayNameAttribute("ActiveTable"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // ChartAdapter is the last XamSpreadsheet member given entries. After it, each
                // call works on another type, passes hideFromToolbox true, and adds no category to
                // member entries.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.XamSpreadsheet", "ChartAdapter", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("XamSpreadsheet_ChartAdapter_Property")), 
					new DisplayNameAttribute("ChartAdapter"), 
					DesignMetadataHelper.CreateCategory(SR.GetString("XamSpreadsheet_Properties"), "Infragistics.Controls.Grids.XamSpreadsheet")
				});
                // From here on, each type uses the same arguments: hideFromToolbox true,
                // couldBeAddedToToolboxManually false, and a shouldAddIfNotVS computed from a
                // string literal rather than from SR.GetString. Traced inside devenv.exe with the
                // enum found: the first inner if is false, the else-if on hideFromToolbox is
                // taken, and the result wraps _toolBoxBrowsableBehaviur_Disabled.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetLayoutPanel gets only the visibility entry and no member entries. The
                // same holds for each type whose block stops after a single AddCustomAttributes
                // call.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetLayoutPanel", new Attribute[] { visibility });

                // Inside devenv.exe, when the enum lookup found nothing, this call falls to the
                // isVS branch. Because hideFromToolbox is true, it returns the shared
                // ToolboxBrowsableAttribute.No instance rather than a new object.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCommandBase", new Attribute[] { visibility });

                // Outside devenv.exe the result is Yes or No depending only on shouldAddIfNotVS.
                // hideFromToolbox and couldBeAddedToToolboxManually are not read on that path.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCommandSource", new Attribute[] { visibility });
                // Member entries for types other than XamSpreadsheet carry two attributes. One is
                // a DescriptionAttribute from SR.GetString with a <type>_<member>_Property key;
                // the other is a DisplayNameAttribute equal to the member name. Unlike the
                // XamSpreadsheet entries above, no category is attached.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCommandSource", "CommandType", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandSource_CommandType_Property")), 
					new DisplayNameAttribute("CommandType")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCommandSource", "RequiredModifiers", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandSource_RequiredModifiers_Property")), 
					new DisplayNameAttribute("RequiredModifiers")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCommandSource", "DisallowedModifiers", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandSource_DisallowedModifiers_Property")), 
					new DisplayNameAttribute("DisallowedModifiers")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCommand", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // Event-argument types receive the same visibility entry as the element types, so
                // a single rule covers every type in the list regardless of what kind of type it
                // is.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutedEventArgs", new Attribute[] { visibility });
                // Command, CommandParameter and SourceElement appear on both the Executed and the
                // Executing argument types. Entries are keyed by full type name, and the SR keys
                // carry the type's short name. The two sets therefore stay separate and can hold
                // different descriptions.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutedEventArgs", "Command", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandExecutedEventArgs_Command_Property")), 
					new DisplayNameAttribute("Command")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutedEventArgs", "CommandParameter", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandExecutedEventArgs_CommandParameter_Property")), 
					new DisplayNameAttribute("CommandParameter")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutedEventArgs", "SourceElement", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandExecutedEventArgs_SourceElement_Property")), 
					new DisplayNameAttribute("SourceElement")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutingEventArgs", new Attribute[] { visibility });
                // Mirrors the Executed entries, with Executing in every key, for example
                // SpreadsheetCommandExecutingEventArgs_Command_Property. Changing one set of
                // descriptions leaves the other as it is.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutingEventArgs", "Command", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandExecutingEventArgs_Command_Property")), 
					new DisplayNameAttribute("Command")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutingEventArgs", "CommandParameter", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandExecutingEventArgs_CommandParameter_Property")), 
					new DisplayNameAttribute("CommandParameter")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCommandExecutingEventArgs", "SourceElement", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCommandExecutingEventArgs_SourceElement_Property")), 
					new DisplayNameAttribute("SourceElement")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelectionChangedEventArgs", new Attribute[] { visibility });
                // Pane is also registered on SpreadsheetCellHitTestResult. Each type's entry uses
                // its own key, so the same member name can carry different descriptions.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelectionChangedEventArgs", "Pane", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSelectionChangedEventArgs_Pane_Property")), 
					new DisplayNameAttribute("Pane")
				});

                // SpreadsheetResourceProvider and, further down,
                // Office2013SpreadsheetResourceProvider are registered separately. This code never
                // applies an entry made for one type name to another.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetResourceProvider", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitingEventArgs", new Attribute[] { visibility });
                // The exiting-edit-mode arguments get four member entries: AcceptChanges,
                // CanCancel, Cell and EditText. Members not listed receive nothing from this
                // table.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitingEventArgs", "AcceptChanges", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeExitingEventArgs_AcceptChanges_Property")), 
					new DisplayNameAttribute("AcceptChanges")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitingEventArgs", "CanCancel", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeExitingEventArgs_CanCancel_Property")), 
					new DisplayNameAttribute("CanCancel")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitingEventArgs", "Cell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeExitingEventArgs_Cell_Property")), 
					new DisplayNameAttribute("Cell")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitingEventArgs", "EditText", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeExitingEventArgs_EditText_Property")), 
					new DisplayNameAttribute("EditText")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitedEventArgs", new Attribute[] { visibility });
                // Cell is registered on several types: the exiting, exited, entering, entered and
                // validation-error edit arguments, plus SpreadsheetCellHitTestResult. Every one
                // has a separate key built from its type name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeExitedEventArgs", "Cell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeExitedEventArgs_Cell_Property")), 
					new DisplayNameAttribute("Cell")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", new Attribute[] { visibility });
                // The user-prompt arguments get seven member entries: CanCancel, Cancel,
                // DisplayMessage, Exception, Message, Trigger and Caption. CanCancel also appears
                // on the exiting-edit-mode arguments under a different key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "CanCancel", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_CanCancel_Property")), 
					new DisplayNameAttribute("CanCancel")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "Cancel", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_Cancel_Property")), 
					new DisplayNameAttribute("Cancel")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "DisplayMessage", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_DisplayMessage_Property")), 
					new DisplayNameAttribute("DisplayMessage")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "Exception", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_Exception_Property")), 
					new DisplayNameAttribute("Exception")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "Message", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_Message_Property")), 
					new DisplayNameAttribute("Message")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "Trigger", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_Trigger_Property")), 
					new DisplayNameAttribute("Trigger")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetUserPromptDisplayingEventArgs", "Caption", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetUserPromptDisplayingEventArgs_Caption_Property")), 
					new DisplayNameAttribute("Caption")
				});

                // SpreadsheetWorkbookDirtiedEventArgs receives only the visibility attribute; no
                // members are described for it.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetWorkbookDirtiedEventArgs", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // Each type block begins by recomputing visibility with identical arguments. In
                // the two branches that return shared instances, the value equals the previous
                // one. In the reflection branch it is a fresh attribute each time.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetResourceString", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarControl", new Attribute[] { visibility });
                // FormulaBarControl gets four member entries: SpreadsheetControl, IsInEditMode,
                // IsFormulaEditorExpanded and NameBoxWidth. Two of these names also exist on
                // XamSpreadsheet, but the keys here start with FormulaBarControl and carry no
                // category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarControl", "SpreadsheetControl", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("FormulaBarControl_SpreadsheetControl_Property")), 
					new DisplayNameAttribute("SpreadsheetControl")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarControl", "IsInEditMode", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("FormulaBarControl_IsInEditMode_Property")), 
					new DisplayNameAttribute("IsInEditMode")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarControl", "IsFormulaEditorExpanded", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("FormulaBarControl_IsFormulaEditorExpanded_Property")), 
					new DisplayNameAttribute("IsFormulaEditorExpanded")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarControl", "NameBoxWidth", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("FormulaBarControl_NameBoxWidth_Property")), 
					new DisplayNameAttribute("NameBoxWidth")
				});

                // The four formula-bar editor types that follow get visibility only. Each is
                // registered under its own full name, and nothing in this getter copies an entry
                // from one type to another.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarNameBox", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarTextEditor", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarEditorControlBase", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.FormulaBarTextEditorControl", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetContextMenuProvider lives in the Grids namespace, not Primitives. The
                // namespace in each string must match the type's real full name, so moving a type
                // to another namespace means updating its string here.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetContextMenuProvider", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", new Attribute[] { visibility });
                // Six member entries follow for SpreadsheetMenuDataContext, among them
                // ClearFilterCaption, SortAscendingCaption and SortDescendingCaption. Each gets a
                // description and a display name only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", "Spreadsheet", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetMenuDataContext_Spreadsheet_Property")), 
					new DisplayNameAttribute("Spreadsheet")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", "MenuArea", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetMenuDataContext_MenuArea_Property")), 
					new DisplayNameAttribute("MenuArea")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", "TargetElement", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetMenuDataContext_TargetElement_Property")), 
					new DisplayNameAttribute("TargetElement")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", "ClearFilterCaption", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetMenuDataContext_ClearFilterCaption_Property")), 
					new DisplayNameAttribute("ClearFilterCaption")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", "SortAscendingCaption", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetMenuDataContext_SortAscendingCaption_Property")), 
					new DisplayNameAttribute("SortAscendingCaption")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetMenuDataContext", "SortDescendingCaption", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetMenuDataContext_SortDescendingCaption_Property")), 
					new DisplayNameAttribute("SortDescendingCaption")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeEnteringEventArgs", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeEnteringEventArgs", "Cell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeEnteringEventArgs_Cell_Property")), 
					new DisplayNameAttribute("Cell")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeEnteredEventArgs", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeEnteredEventArgs", "Cell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeEnteredEventArgs_Cell_Property")), 
					new DisplayNameAttribute("Cell")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", new Attribute[] { visibility });
                // SpreadsheetCellRangeFormat's eleven members, Alignment through WrapText, are
                // registered with one call per member. XamSpreadsheet's
                // ActiveSelectionCellRangeFormat property has its own entry above and is not
                // affected by these.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Alignment", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Alignment_Property")), 
					new DisplayNameAttribute("Alignment")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Fill", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Fill_Property")), 
					new DisplayNameAttribute("Fill")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Font", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Font_Property")), 
					new DisplayNameAttribute("Font")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "FormatString", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_FormatString_Property")), 
					new DisplayNameAttribute("FormatString")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Indent", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Indent_Property")), 
					new DisplayNameAttribute("Indent")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Locked", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Locked_Property")), 
					new DisplayNameAttribute("Locked")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Rotation", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Rotation_Property")), 
					new DisplayNameAttribute("Rotation")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "ShrinkToFit", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_ShrinkToFit_Property")), 
					new DisplayNameAttribute("ShrinkToFit")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "Style", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_Style_Property")), 
					new DisplayNameAttribute("Style")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "VerticalAlignment", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_VerticalAlignment_Property")), 
					new DisplayNameAttribute("VerticalAlignment")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellRangeFormat", "WrapText", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellRangeFormat_WrapText_Property")), 
					new DisplayNameAttribute("WrapText")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetPane gets four member entries. SpreadsheetColumnScrollRegion,
                // SpreadsheetRowScrollRegion and SpreadsheetSelection are registered as types in
                // their own blocks below.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetPane", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetPane", "ColumnScrollRegion", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPane_ColumnScrollRegion_Property")), 
					new DisplayNameAttribute("ColumnScrollRegion")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetPane", "RowScrollRegion", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPane_RowScrollRegion_Property")), 
					new DisplayNameAttribute("RowScrollRegion")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetPane", "Selection", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPane_Selection_Property")), 
					new DisplayNameAttribute("Selection")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetPane", "VisibleRange", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPane_VisibleRange_Property")), 
					new DisplayNameAttribute("VisibleRange")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetColumnScrollRegion", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // ActualExtent, EndIndex, IsFrozen and StartIndex are registered on
                // SpreadsheetScrollRegion only. SpreadsheetColumnScrollRegion and
                // SpreadsheetRowScrollRegion receive just the visibility entry.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetScrollRegion", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetScrollRegion", "ActualExtent", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetScrollRegion_ActualExtent_Property")), 
					new DisplayNameAttribute("ActualExtent")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetScrollRegion", "EndIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetScrollRegion_EndIndex_Property")), 
					new DisplayNameAttribute("EndIndex")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetScrollRegion", "IsFrozen", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetScrollRegion_IsFrozen_Property")), 
					new DisplayNameAttribute("IsFrozen")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetScrollRegion", "StartIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetScrollRegion_StartIndex_Property")), 
					new DisplayNameAttribute("StartIndex")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetRowScrollRegion", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelection", new Attribute[] { visibility });
                // SpreadsheetSelection's ActiveCell entry uses its own type-named key. CellRanges
                // and CellRangesAddress likewise get separate entries, even though their names
                // share a prefix.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelection", "ActiveCell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSelection_ActiveCell_Property")), 
					new DisplayNameAttribute("ActiveCell")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelection", "ActiveCellRangeIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSelection_ActiveCellRangeIndex_Property")), 
					new DisplayNameAttribute("ActiveCellRangeIndex")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelection", "CellRanges", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSelection_CellRanges_Property")), 
					new DisplayNameAttribute("CellRanges")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSelection", "CellRangesAddress", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSelection_CellRangesAddress_Property")), 
					new DisplayNameAttribute("CellRangesAddress")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCellEditor", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetCellEditorBase", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetTabItemPanel gets InterTabSpacing and ReverseTabZIndex.
                // SpreadsheetTabItem follows with six members of its own.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItemPanel", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItemPanel", "InterTabSpacing", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItemPanel_InterTabSpacing_Property")), 
					new DisplayNameAttribute("InterTabSpacing")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItemPanel", "ReverseTabZIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItemPanel_ReverseTabZIndex_Property")), 
					new DisplayNameAttribute("ReverseTabZIndex")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", new Attribute[] { visibility });
                // SpreadsheetTabItem and SpreadsheetTabVisualData both have IsActive, IsEditing
                // and IsSelected entries, each under its own type-named key, so their descriptions
                // are kept apart.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", "CustomColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItem_CustomColor_Property")), 
					new DisplayNameAttribute("CustomColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", "HasCustomColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItem_HasCustomColor_Property")), 
					new DisplayNameAttribute("HasCustomColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", "IsActive", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItem_IsActive_Property")), 
					new DisplayNameAttribute("IsActive")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", "IsEditing", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItem_IsEditing_Property")), 
					new DisplayNameAttribute("IsEditing")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", "IsSelected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItem_IsSelected_Property")), 
					new DisplayNameAttribute("IsSelected")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItem", "WorksheetName", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItem_WorksheetName_Property")), 
					new DisplayNameAttribute("WorksheetName")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItemArea", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTabItemAreaSplitter", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetSelectAllButton", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetSelectAllButton", "AreAllRowsAndColumnsSelected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSelectAllButton_AreAllRowsAndColumnsSelected_Property")), 
					new DisplayNameAttribute("AreAllRowsAndColumnsSelected")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetPaneSplitter", new Attribute[] { visibility });
                // Orientation, PaneAfter and PaneBefore are registered on SpreadsheetPaneSplitter.
                // SpreadsheetPaneSplitterIntersection, next, gets visibility only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetPaneSplitter", "Orientation", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPaneSplitter_Orientation_Property")), 
					new DisplayNameAttribute("Orientation")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetPaneSplitter", "PaneAfter", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPaneSplitter_PaneAfter_Property")), 
					new DisplayNameAttribute("PaneAfter")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetPaneSplitter", "PaneBefore", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetPaneSplitter_PaneBefore_Property")), 
					new DisplayNameAttribute("PaneBefore")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetPaneSplitterIntersection", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // Types from the AutomationPeers namespace are given with that namespace in their
                // full name. The string must be the exact full name, since nothing here resolves
                // short names.
                builder.AddCustomAttributes("Infragistics.AutomationPeers.FormulaBarControlAutomationPeer", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.AutomationPeers.SpreadsheetLayoutPanelAutomationPeer", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.AutomationPeers.XamSpreadsheetAutomationPeer", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.AutomationPeers.SpreadsheetTabItemAreaAutomationPeer", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.AutomationPeers.SpreadsheetTabItemAutomationPeer", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetToolTipContext", new Attribute[] { visibility });
                // ToolTip, ToolTipType and Title are registered for SpreadsheetToolTipContext.
                // Title also appears on SpreadsheetInputMessageControl, under
                // SpreadsheetInputMessageControl_Title_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetToolTipContext", "ToolTip", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetToolTipContext_ToolTip_Property")), 
					new DisplayNameAttribute("ToolTip")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetToolTipContext", "ToolTipType", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetToolTipContext_ToolTipType_Property")), 
					new DisplayNameAttribute("ToolTipType")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetToolTipContext", "Title", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetToolTipContext_Title_Property")), 
					new DisplayNameAttribute("Title")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditRangePasswordNeededEventArgs", new Attribute[] { visibility });
                // The password-needed arguments have one described member, Ranges.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditRangePasswordNeededEventArgs", "Ranges", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditRangePasswordNeededEventArgs_Ranges_Property")), 
					new DisplayNameAttribute("Ranges")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHyperlinkExecutingEventArgs", new Attribute[] { visibility });
                // Hyperlink and WorkingDirectory are the two described members. SR.GetString runs
                // for each key while the table is being built, because DescriptionAttribute
                // receives a finished string in its constructor.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHyperlinkExecutingEventArgs", "Hyperlink", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHyperlinkExecutingEventArgs_Hyperlink_Property")), 
					new DisplayNameAttribute("Hyperlink")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHyperlinkExecutingEventArgs", "WorkingDirectory", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHyperlinkExecutingEventArgs_WorkingDirectory_Property")), 
					new DisplayNameAttribute("WorkingDirectory")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetHitTestResult has only the visibility entry.
                // SpreadsheetCellHitTestResult and SpreadsheetHeaderHitTestResult below add
                // members, and each name gets only what its own calls add here.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHitTestResult", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellHitTestResult", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellHitTestResult", "Cell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellHitTestResult_Cell_Property")), 
					new DisplayNameAttribute("Cell")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetCellHitTestResult", "Pane", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellHitTestResult_Pane_Property")), 
					new DisplayNameAttribute("Pane")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHeaderHitTestResult", new Attribute[] { visibility });
                // Index is registered on SpreadsheetHeaderHitTestResult and again on
                // SpreadsheetRowColumnVisualData, with keys that differ by type name.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHeaderHitTestResult", "Index", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHeaderHitTestResult_Index_Property")), 
					new DisplayNameAttribute("Index")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetHeaderHitTestResult", "ScrollRegion", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHeaderHitTestResult_ScrollRegion_Property")), 
					new DisplayNameAttribute("ScrollRegion")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.Office2013SpreadsheetResourceProvider", new Attribute[] { visibility });
                // Office2013SpreadsheetResourceProvider has one described member, AccentColor. Its
                // type-level visibility is computed exactly as for SpreadsheetResourceProvider.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.Office2013SpreadsheetResourceProvider", "AccentColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("Office2013SpreadsheetResourceProvider_AccentColor_Property")), 
					new DisplayNameAttribute("AccentColor")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetInputMessageControl", new Attribute[] { visibility });
                // SpreadsheetInputMessageControl gets HasTitle, Message and Title. Message is also
                // described on the user-prompt arguments under a separate key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetInputMessageControl", "HasTitle", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetInputMessageControl_HasTitle_Property")), 
					new DisplayNameAttribute("HasTitle")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetInputMessageControl", "Message", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetInputMessageControl_Message_Property")), 
					new DisplayNameAttribute("Message")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetInputMessageControl", "Title", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetInputMessageControl_Title_Property")), 
					new DisplayNameAttribute("Title")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeValidationErrorEventArgs", new Attribute[] { visibility });
                // The validation-error arguments get four member entries: Action,
                // CanStayInEditMode, Cell and ValidationRule.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeValidationErrorEventArgs", "Action", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeValidationErrorEventArgs_Action_Property")), 
					new DisplayNameAttribute("Action")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeValidationErrorEventArgs", "CanStayInEditMode", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeValidationErrorEventArgs_CanStayInEditMode_Property")), 
					new DisplayNameAttribute("CanStayInEditMode")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeValidationErrorEventArgs", "Cell", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeValidationErrorEventArgs_Cell_Property")), 
					new DisplayNameAttribute("Cell")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetEditModeValidationErrorEventArgs", "ValidationRule", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetEditModeValidationErrorEventArgs_ValidationRule_Property")), 
					new DisplayNameAttribute("ValidationRule")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // This attribute type and its four members, Exclude, FeatureName, SubFeatureName
                // and Version, go through the same visibility call and member pattern as the
                // controls.
                builder.AddCustomAttributes("Infragistics.InfragisticsFeatureAttribute", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.InfragisticsFeatureAttribute", "Exclude", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("InfragisticsFeatureAttribute_Exclude_Property")), 
					new DisplayNameAttribute("Exclude")
				});
                builder.AddCustomAttributes("Infragistics.InfragisticsFeatureAttribute", "FeatureName", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("InfragisticsFeatureAttribute_FeatureName_Property")), 
					new DisplayNameAttribute("FeatureName")
				});
                builder.AddCustomAttributes("Infragistics.InfragisticsFeatureAttribute", "SubFeatureName", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("InfragisticsFeatureAttribute_SubFeatureName_Property")), 
					new DisplayNameAttribute("SubFeatureName")
				});
                builder.AddCustomAttributes("Infragistics.InfragisticsFeatureAttribute", "Version", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("InfragisticsFeatureAttribute_Version_Property")), 
					new DisplayNameAttribute("Version")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveCellChangedEventArgs", new Attribute[] { visibility });
                // Four changed-event argument types (active cell, pane, worksheet and table) each
                // register NewValue and OldValue. Their keys differ only in the type-name prefix,
                // for example SpreadsheetActivePaneChangedEventArgs_NewValue_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveCellChangedEventArgs", "NewValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActiveCellChangedEventArgs_NewValue_Property")), 
					new DisplayNameAttribute("NewValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveCellChangedEventArgs", "OldValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActiveCellChangedEventArgs_OldValue_Property")), 
					new DisplayNameAttribute("OldValue")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActivePaneChangedEventArgs", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActivePaneChangedEventArgs", "NewValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActivePaneChangedEventArgs_NewValue_Property")), 
					new DisplayNameAttribute("NewValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActivePaneChangedEventArgs", "OldValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActivePaneChangedEventArgs_OldValue_Property")), 
					new DisplayNameAttribute("OldValue")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveWorksheetChangedEventArgs", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveWorksheetChangedEventArgs", "NewValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActiveWorksheetChangedEventArgs_NewValue_Property")), 
					new DisplayNameAttribute("NewValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveWorksheetChangedEventArgs", "OldValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActiveWorksheetChangedEventArgs_OldValue_Property")), 
					new DisplayNameAttribute("OldValue")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveTableChangedEventArgs", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveTableChangedEventArgs", "NewValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActiveTableChangedEventArgs_NewValue_Property")), 
					new DisplayNameAttribute("NewValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetActiveTableChangedEventArgs", "OldValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetActiveTableChangedEventArgs_OldValue_Property")), 
					new DisplayNameAttribute("OldValue")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", new Attribute[] { visibility });
                // SpreadsheetFilterDialogControl has ten member entries, IsAnd through ColumnName,
                // more than any other dialog control registered in this getter.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "IsAnd", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_IsAnd_Property")), 
					new DisplayNameAttribute("IsAnd")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "IsOr", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_IsOr_Property")), 
					new DisplayNameAttribute("IsOr")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "Operand1", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_Operand1_Property")), 
					new DisplayNameAttribute("Operand1")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "Operand2", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_Operand2_Property")), 
					new DisplayNameAttribute("Operand2")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "OperatorsList", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_OperatorsList_Property")), 
					new DisplayNameAttribute("OperatorsList")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "Operator1", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_Operator1_Property")), 
					new DisplayNameAttribute("Operator1")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "Operator2", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_Operator2_Property")), 
					new DisplayNameAttribute("Operator2")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "TitleDescription", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_TitleDescription_Property")), 
					new DisplayNameAttribute("TitleDescription")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "OperandsList", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_OperandsList_Property")), 
					new DisplayNameAttribute("OperandsList")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFilterDialogControl", "ColumnName", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFilterDialogControl_ColumnName_Property")), 
					new DisplayNameAttribute("ColumnName")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ComboBoxListItem", new Attribute[] { visibility });
                // ComboBoxListItem, in the Core.Dialogs namespace, gets DataValue, DisplayText and
                // Tag.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ComboBoxListItem", "DataValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ComboBoxListItem_DataValue_Property")), 
					new DisplayNameAttribute("DataValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ComboBoxListItem", "DisplayText", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ComboBoxListItem_DisplayText_Property")), 
					new DisplayNameAttribute("DisplayText")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ComboBoxListItem", "Tag", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ComboBoxListItem_Tag_Property")), 
					new DisplayNameAttribute("Tag")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", new Attribute[] { visibility });
                // TitleDescription is registered on the filter, format-cells, top-or-bottom, sort
                // and sort-options dialog controls, each under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "TitleDescription", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_TitleDescription_Property")), 
					new DisplayNameAttribute("TitleDescription")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "AlignmentTabTemplate", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_AlignmentTabTemplate_Property")), 
					new DisplayNameAttribute("AlignmentTabTemplate")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "BorderTabTemplate", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_BorderTabTemplate_Property")), 
					new DisplayNameAttribute("BorderTabTemplate")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "FillTabTemplate", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_FillTabTemplate_Property")), 
					new DisplayNameAttribute("FillTabTemplate")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "FontTabTemplate", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_FontTabTemplate_Property")), 
					new DisplayNameAttribute("FontTabTemplate")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "NumberTabTemplate", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_NumberTabTemplate_Property")), 
					new DisplayNameAttribute("NumberTabTemplate")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFormatCellsDialogControl", "ProtectionTabTemplate", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetFormatCellsDialogControl_ProtectionTabTemplate_Property")), 
					new DisplayNameAttribute("ProtectionTabTemplate")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.TabItemContentTemplateSelector", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFormatPreviewControl", new Attribute[] { visibility });
                // CellFormatPreviewControl and CellBordersPreviewControl both have
                // PreviewBackgroundColor and PreviewForegroundColor entries, under separate keys.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFormatPreviewControl", "PreviewBackgroundColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellFormatPreviewControl_PreviewBackgroundColor_Property")), 
					new DisplayNameAttribute("PreviewBackgroundColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFormatPreviewControl", "PreviewForegroundColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellFormatPreviewControl_PreviewForegroundColor_Property")), 
					new DisplayNameAttribute("PreviewForegroundColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFormatPreviewControl", "PreviewFormatMask", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellFormatPreviewControl_PreviewFormatMask_Property")), 
					new DisplayNameAttribute("PreviewFormatMask")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFormatPreviewControl", "PreviewValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellFormatPreviewControl_PreviewValue_Property")), 
					new DisplayNameAttribute("PreviewValue")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // This type gets only a visibility entry, as do the other converter types
                // registered later: DialogFontStyleConverter, ColorInfoToBrushConverter,
                // PaletteEntryToBrushConverter and ColorToBrushConverter.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.DecimalValueToVisibilityConverter", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFontControl", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetFontPreviewControl", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.DialogFontStyleConverter", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.FormatCellsDialogBorderInfo", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellBordersPreviewControl", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellBordersPreviewControl", "OriginalWorkbook", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellBordersPreviewControl_OriginalWorkbook_Property")), 
					new DisplayNameAttribute("OriginalWorkbook")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellBordersPreviewControl", "PreviewBackgroundColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellBordersPreviewControl_PreviewBackgroundColor_Property")), 
					new DisplayNameAttribute("PreviewBackgroundColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellBordersPreviewControl", "PreviewForegroundColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellBordersPreviewControl_PreviewForegroundColor_Property")), 
					new DisplayNameAttribute("PreviewForegroundColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellBordersPreviewControl", "TotalPreviewCols", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellBordersPreviewControl_TotalPreviewCols_Property")), 
					new DisplayNameAttribute("TotalPreviewCols")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellBordersPreviewControl", "TotalPreviewRows", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellBordersPreviewControl_TotalPreviewRows_Property")), 
					new DisplayNameAttribute("TotalPreviewRows")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFillPreviewControl", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.CellFillPreviewControl", "PreviewFill", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("CellFillPreviewControl_PreviewFill_Property")), 
					new DisplayNameAttribute("PreviewFill")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.BorderButtonBehaviors", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", new Attribute[] { visibility });
                // ThemeColorPaletteControl has eleven member entries, from
                // AutomaticColorButtonVisibility to NoColorVersion, each with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "AutomaticColorButtonVisibility", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_AutomaticColorButtonVisibility_Property")), 
					new DisplayNameAttribute("AutomaticColorButtonVisibility")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "IsNoColorSelected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_IsNoColorSelected_Property")), 
					new DisplayNameAttribute("IsNoColorSelected")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "NoColorButtonVisibility", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_NoColorButtonVisibility_Property")), 
					new DisplayNameAttribute("NoColorButtonVisibility")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "SectionHeaderVisibility", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_SectionHeaderVisibility_Property")), 
					new DisplayNameAttribute("SectionHeaderVisibility")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "SelectedColorInfo", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_SelectedColorInfo_Property")), 
					new DisplayNameAttribute("SelectedColorInfo")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "SpecialColorModeOption", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_SpecialColorModeOption_Property")), 
					new DisplayNameAttribute("SpecialColorModeOption")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "IsAutomaticColorSelected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_IsAutomaticColorSelected_Property")), 
					new DisplayNameAttribute("IsAutomaticColorSelected")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "IsColorSelected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_IsColorSelected_Property")), 
					new DisplayNameAttribute("IsColorSelected")
				});
                // ThemeColorPickerControlViewModel is a member name here and on
                // ColorPaletteButtonControl, and also a type registered in Core.Dialogs below. The
                // member entries describe properties. The type entry sets visibility, and that
                // type's own three members follow it.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "ThemeColorPickerControlViewModel", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_ThemeColorPickerControlViewModel_Property")), 
					new DisplayNameAttribute("ThemeColorPickerControlViewModel")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "AutomaticColor", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_AutomaticColor_Property")), 
					new DisplayNameAttribute("AutomaticColor")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPaletteControl", "NoColorVersion", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPaletteControl_NoColorVersion_Property")), 
					new DisplayNameAttribute("NoColorVersion")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPickerControl", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ThemeColorPickerControl", "SelectedBrush", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPickerControl_SelectedBrush_Property")), 
					new DisplayNameAttribute("SelectedBrush")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColorInfoToBrushConverter", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.PaletteEntryToBrushConverter", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.PaletteEntry", new Attribute[] { visibility });
                // PaletteEntry has ColorInfo and Color. Color also appears on
                // SpreadsheetTabVisualData, with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.PaletteEntry", "ColorInfo", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("PaletteEntry_ColorInfo_Property")), 
					new DisplayNameAttribute("ColorInfo")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.PaletteEntry", "Color", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("PaletteEntry_Color_Property")), 
					new DisplayNameAttribute("Color")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColorPaletteButtonControl", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColorPaletteButtonControl", "PaletteEntry", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ColorPaletteButtonControl_PaletteEntry_Property")), 
					new DisplayNameAttribute("PaletteEntry")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColorPaletteButtonControl", "ThemeColorPickerControlViewModel", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ColorPaletteButtonControl_ThemeColorPickerControlViewModel_Property")), 
					new DisplayNameAttribute("ThemeColorPickerControlViewModel")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ThemeColorPickerControlViewModel", new Attribute[] { visibility });
                // Palette, Workbook and AutomaticLiteral are described for the view model.
                // Workbook is also a XamSpreadsheet member, where it is registered with a
                // category.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ThemeColorPickerControlViewModel", "Palette", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPickerControlViewModel_Palette_Property")), 
					new DisplayNameAttribute("Palette")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ThemeColorPickerControlViewModel", "Workbook", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPickerControlViewModel_Workbook_Property")), 
					new DisplayNameAttribute("Workbook")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.ThemeColorPickerControlViewModel", "AutomaticLiteral", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("ThemeColorPickerControlViewModel_AutomaticLiteral_Property")), 
					new DisplayNameAttribute("AutomaticLiteral")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ColorToBrushConverter", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.ListBoxBehaviors", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", new Attribute[] { visibility });
                // The top-or-bottom dialog control gets six members, among them OperatorsList,
                // which SpreadsheetFilterDialogControl also registers under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", "OperatorsList", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTopOrBottomDialogControl_OperatorsList_Property")), 
					new DisplayNameAttribute("OperatorsList")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", "TypesList", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTopOrBottomDialogControl_TypesList_Property")), 
					new DisplayNameAttribute("TypesList")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", "IsPercent", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTopOrBottomDialogControl_IsPercent_Property")), 
					new DisplayNameAttribute("IsPercent")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", "IsTop", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTopOrBottomDialogControl_IsTop_Property")), 
					new DisplayNameAttribute("IsTop")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", "TitleDescription", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTopOrBottomDialogControl_TitleDescription_Property")), 
					new DisplayNameAttribute("TitleDescription")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetTopOrBottomDialogControl", "Value", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTopOrBottomDialogControl_Value_Property")), 
					new DisplayNameAttribute("Value")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetVisualData has four member entries: RowHeaderAreas,
                // ColumnHeaderAreas, CellAreas and TabArea. Types with related names are
                // registered in their own blocks below.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetVisualData", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetVisualData", "RowHeaderAreas", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetVisualData_RowHeaderAreas_Property")), 
					new DisplayNameAttribute("RowHeaderAreas")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetVisualData", "ColumnHeaderAreas", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetVisualData_ColumnHeaderAreas_Property")), 
					new DisplayNameAttribute("ColumnHeaderAreas")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetVisualData", "CellAreas", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetVisualData_CellAreas_Property")), 
					new DisplayNameAttribute("CellAreas")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetVisualData", "TabArea", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetVisualData_TabArea_Property")), 
					new DisplayNameAttribute("TabArea")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetHeaderAreaVisualData", new Attribute[] { visibility });
                // RelativeBounds is registered on four visual-data types: header area, cell area,
                // tab item area and tab. Each uses its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetHeaderAreaVisualData", "RelativeBounds", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHeaderAreaVisualData_RelativeBounds_Property")), 
					new DisplayNameAttribute("RelativeBounds")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetHeaderAreaVisualData", "Items", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHeaderAreaVisualData_Items_Property")), 
					new DisplayNameAttribute("Items")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetHeaderAreaVisualData", "Shapes", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetHeaderAreaVisualData_Shapes_Property")), 
					new DisplayNameAttribute("Shapes")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetHeaderAreaVisualDataList", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetRowColumnVisualData", new Attribute[] { visibility });
                // SpreadsheetRowColumnVisualData gets Index, Offset and Extent. The list type
                // after it gets visibility only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetRowColumnVisualData", "Index", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetRowColumnVisualData_Index_Property")), 
					new DisplayNameAttribute("Index")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetRowColumnVisualData", "Offset", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetRowColumnVisualData_Offset_Property")), 
					new DisplayNameAttribute("Offset")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetRowColumnVisualData", "Extent", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetRowColumnVisualData_Extent_Property")), 
					new DisplayNameAttribute("Extent")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetRowColumnVisualDataList", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetCellAreaVisualData", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetCellAreaVisualData", "RelativeBounds", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellAreaVisualData_RelativeBounds_Property")), 
					new DisplayNameAttribute("RelativeBounds")
				});
                // Shapes is registered on both SpreadsheetHeaderAreaVisualData and
                // SpreadsheetCellAreaVisualData. Columns and Rows are registered only on the
                // cell-area type.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetCellAreaVisualData", "Columns", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellAreaVisualData_Columns_Property")), 
					new DisplayNameAttribute("Columns")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetCellAreaVisualData", "Rows", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellAreaVisualData_Rows_Property")), 
					new DisplayNameAttribute("Rows")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetCellAreaVisualData", "Shapes", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetCellAreaVisualData_Shapes_Property")), 
					new DisplayNameAttribute("Shapes")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetCellAreaVisualDataList", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetVisualDataBase", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetSortDialogControl", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetSortDialogControl", "TitleDescription", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSortDialogControl_TitleDescription_Property")), 
					new DisplayNameAttribute("TitleDescription")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", new Attribute[] { visibility });
                // SortConditionWrapper is in the Grids namespace rather than Primitives or
                // Core.Dialogs. Its ten member entries follow, from AbsoluteColumnIndex to
                // SortConditionTypeResolved.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "AbsoluteColumnIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_AbsoluteColumnIndex_Property")), 
					new DisplayNameAttribute("AbsoluteColumnIndex")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "ColorSortingCriteriaListItems", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_ColorSortingCriteriaListItems_Property")), 
					new DisplayNameAttribute("ColorSortingCriteriaListItems")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "ColorValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_ColorValue_Property")), 
					new DisplayNameAttribute("ColorValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "IsActive", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_IsActive_Property")), 
					new DisplayNameAttribute("IsActive")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "RelativeColumnIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_RelativeColumnIndex_Property")), 
					new DisplayNameAttribute("RelativeColumnIndex")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "SortByLabelText", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_SortByLabelText_Property")), 
					new DisplayNameAttribute("SortByLabelText")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "SortConditionType", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_SortConditionType_Property")), 
					new DisplayNameAttribute("SortConditionType")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "SortDirection", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_SortDirection_Property")), 
					new DisplayNameAttribute("SortDirection")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "SortDirectionsListItems", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_SortDirectionsListItems_Property")), 
					new DisplayNameAttribute("SortDirectionsListItems")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SortConditionWrapper", "SortConditionTypeResolved", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SortConditionWrapper_SortConditionTypeResolved_Property")), 
					new DisplayNameAttribute("SortConditionTypeResolved")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSortDialogViewModel", new Attribute[] { visibility });
                // The sort dialog view model describes one member, SortConditionWrappers.
                // SpreadsheetSortOptionsDialogViewModel, two blocks below, gets visibility only.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSortDialogViewModel", "SortConditionWrappers", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSortDialogViewModel_SortConditionWrappers_Property")), 
					new DisplayNameAttribute("SortConditionWrappers")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetSortOptionsDialogControl", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Primitives.SpreadsheetSortOptionsDialogControl", "TitleDescription", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetSortOptionsDialogControl_TitleDescription_Property")), 
					new DisplayNameAttribute("TitleDescription")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetSortOptionsDialogViewModel", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // EnumWrapper`1 is the CLR name of a generic type with one type parameter, and the
                // builder entry uses that form. The SR keys below keep the backtick too, as in
                // EnumWrapper`1_EnumValue_Property.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.EnumWrapper`1", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.EnumWrapper`1", "EnumValue", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("EnumWrapper`1_EnumValue_Property")), 
					new DisplayNameAttribute("EnumValue")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.Core.Dialogs.EnumWrapper`1", "EnumValueNameLocalized", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("EnumWrapper`1_EnumValueNameLocalized_Property")), 
					new DisplayNameAttribute("EnumValueNameLocalized")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                // SpreadsheetChartAdapterBase gets visibility only. XamSpreadsheet's ChartAdapter
                // member was described earlier under its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.SpreadsheetChartAdapterBase", new Attribute[] { visibility });

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabItemAreaVisualData", new Attribute[] { visibility });
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabItemAreaVisualData", "RelativeBounds", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItemAreaVisualData_RelativeBounds_Property")), 
					new DisplayNameAttribute("RelativeBounds")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabItemAreaVisualData", "Tabs", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabItemAreaVisualData_Tabs_Property")), 
					new DisplayNameAttribute("Tabs")
				});

                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", new Attribute[] { visibility });
                // SpreadsheetTabVisualData has seven member entries, SheetIndex through
                // RelativeBounds. They include IsProtected, which SpreadsheetTabItem does not
                // register.
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "SheetIndex", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_SheetIndex_Property")), 
					new DisplayNameAttribute("SheetIndex")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "Color", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_Color_Property")), 
					new DisplayNameAttribute("Color")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "IsActive", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_IsActive_Property")), 
					new DisplayNameAttribute("IsActive")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "IsEditing", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_IsEditing_Property")), 
					new DisplayNameAttribute("IsEditing")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "IsProtected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_IsProtected_Property")), 
					new DisplayNameAttribute("IsProtected")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "IsSelected", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_IsSelected_Property")), 
					new DisplayNameAttribute("IsSelected")
				});
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualData", "RelativeBounds", new Attribute[]
				{
					new DescriptionAttribute(SR.GetString("SpreadsheetTabVisualData_RelativeBounds_Property")), 
					new DisplayNameAttribute("RelativeBounds")
				});

                // This is the last type-level entry. After it, only the AddCustomAttributes hook
                // can add entries.
                visibility = ConstructToolboxBrowsableAttribute(isVS, isVS2013, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Grids.VisualData.SpreadsheetTabVisualDataList", new Attribute[] { visibility });

                // Runs after every fixed entry and before CreateTable, so anything added to
                // builder there ends up in the returned table.
                AddCustomAttributes(builder);
                // Produces the table from everything recorded. The local builder is not kept, so
                // the next read of the property starts over.
                return builder.CreateTable();
            }
        }

        /// <param name="builder">The attribute table builder.</param>
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
        }

        /// <summary>
        /// Byte handed to Enum.ToObject in the final else of the reflection branch, reached when
        /// hideFromToolbox is false. In the getter, only the XamSpreadsheet call gets there.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0x00;
        /// <summary>
        /// Byte used when both hideFromToolbox and couldBeAddedToToolboxManually are true.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 0x01;
        /// <summary>
        /// Byte used when hideFromToolbox is true and couldBeAddedToToolboxManually is false. Every
        /// type after XamSpreadsheet passes that pair.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = 0x2;

        /// <summary>
        /// Evaluated once, during type initialization, before the getter can read it.
        /// GetExportedTypes lists the public types of the assembly that defines
        /// ToolboxBrowsableAttribute. The match is on simple Name only, not namespace, and
        /// FirstOrDefault yields the first match or null. An exception thrown here would surface as
        /// TypeInitializationException on first use of MetadataStore.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = System.Reflection.Assembly.GetAssembly(typeof(ToolboxBrowsableAttribute))
                .GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");

        /// <summary>
        /// Maps the two environment flags and three per-type wishes to one attribute. The
        /// reflection branch needs both supportsToolboxBrowsableBehavior and isVS. Failing that,
        /// isVS alone picks No or Yes from hideFromToolbox. Failing that, shouldAddIfNotVS picks
        /// Yes or No. couldBeAddedToToolboxManually is read only in the first branch, and
        /// shouldAddIfNotVS only in the last.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            // Starts null, and each branch below assigns it, except the reflection branch when
            // behavior stays null.
            Attribute attribute = null;

            // Holds the boxed enum value. It is typed object because the enum type is known only
            // at runtime, through ToolboxBrowsableBehaviorType.
            object behavior = null;

            // Both flags must hold. Without the enum type, Enum.ToObject below would receive a
            // null type and throw ArgumentNullException. Outside devenv.exe, the plain Yes/No rule
            // in the last branch applies instead.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // Hidden but user-addable. It is checked before the plain hideFromToolbox case
                // because that case would otherwise also match these arguments.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Enum.ToObject converts the byte into a boxed value of the runtime enum type.
                    // It does not check that the enum defines a member with that number.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    // Taken by every type after XamSpreadsheet when this branch applies. For
                    // example, devenv.exe with the enum found and arguments (true, false) lands
                    // here.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // Taken when hideFromToolbox is false; in the getter, only XamSpreadsheet
                    // passes that value.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                // The attribute is constructed only when a behavior value exists. Otherwise
                // attribute stays null and is returned that way.
                if (behavior != null)
                {
                    // The constructor that takes the enum cannot be named in source, because the
                    // enum type is found by reflection. Activator.CreateInstance therefore picks a
                    // ToolboxBrowsableAttribute constructor matching the boxed argument, and it
                    // would throw MissingMethodException if none matched.
                    attribute = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), new object[] { behavior });
                }
            }
            else if (isVS)
            {
                // devenv.exe without the enum: the shared static instances are returned, so
                // several types can hold the same attribute object.
                attribute = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Any other process: hideFromToolbox is ignored and the caller's shouldAddIfNotVS
                // alone decides. For XamSpreadsheet that flag comes from
                // SR.GetString("XamSpreadsheetAssetLibrary").
                attribute = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }

            // Can be null only when the reflection branch produced no behavior value. The getter
            // places the result directly into the type's attribute array.
            return attribute;
        }
    }
}
