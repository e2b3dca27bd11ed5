/*
 * Supplies design-time metadata for the rich text document types to the designer host through
 * IProvideAttributeTable. Reading AttributeTable first works out two facts: whether the process
 * runs as devenv.exe, and whether the ToolboxBrowsableBehavior enum could be found by reflection.
 * It then registers, type by type, a toolbox-visibility attribute built by
 * ConstructToolboxBrowsableAttribute, plus a Description and DisplayName pair for each listed
 * property. Types and members are named only by strings, so the compiler never checks them against
 * the runtime assembly. The private AddCustomAttributes hook runs last, and a new table is built
 * on every read of the property.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Security;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Media;
using System.Linq;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using Microsoft.VisualStudio.DesignTools.Extensibility.Windows.Metadata;

namespace Infragistics.Documents.RichTextDocumentDesign
{
    /// <summary>
    /// Keeps no instance state: every read of AttributeTable rebuilds the whole table from the
    /// static fields and a fresh look at the current process, so two reads can only differ if the
    /// host process name differs.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Underlying value handed to Enum.ToObject for types that are not hidden. In this table
        /// only the two adapter types in the Serialization section pass hideFromToolbox false, so
        /// inside devenv.exe with the enum available only they receive this value.
        /// </summary>
        static Byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
        /// <summary>
        /// Chosen only when a type is hidden yet may still be added by hand, that is when both
        /// hideFromToolbox and couldBeAddedToToolboxManually are true. Every call in this file
        /// passes false for the manual flag, so the value is never selected here.
        /// </summary>
        static Byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
        /// <summary>
        /// Chosen when a type is hidden and not addable by hand. Every hidden type in this table
        /// takes this path inside devenv.exe when the enum was found. Enum.ToObject maps the stored
        /// Byte to the enum member with the same underlying value, so changing the number changes
        /// the member the attribute receives.
        /// </summary>
        static Byte _toolBoxBrowsableBehaviur_Disabled = 2;

        /// <summary>
        /// Resolved once, at type initialization. It scans the exported types of the assembly that
        /// declares ToolboxBrowsableAttribute and keeps the first whose simple Name matches,
        /// without looking at the namespace. If no type matches, the field stays null,
        /// AttributeTable turns that into vsSupportsToolboxBrowsableBehavior false, and the plain
        /// Yes/No attributes are used instead, so Enum.ToObject is never called with a null type.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");
        /// <summary>
        /// Extension hook that AttributeTable calls after all generated registrations and before
        /// CreateTable. Anything added here joins the same builder and so appears in the returned
        /// table. Its body is empty, so the table holds only the generated entries.
        /// </summary>
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
        }
        /// <summary>
        /// Chooses the toolbox-visibility attribute for one type. Inside devenv.exe with the
        /// reflected enum, it wraps one of three enum values in a new ToolboxBrowsableAttribute.
        /// Inside devenv.exe without the enum, it returns the static Yes or No. Outside devenv.exe,
        /// shouldAddIfNotVS alone decides and both hide flags are ignored. Example: isVS true,
        /// support true, hide true, manual false fails the combined test, passes the hide test and
        /// picks _toolBoxBrowsableBehaviur_Disabled.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(Boolean isVS, Boolean supportsToolboxBrowsableBehavior, Boolean hideFromToolbox, Boolean couldBeAddedToToolboxManually, Boolean shouldAddIfNotVS)
        {
            Attribute attribute = null;
            Object behaviorValue = null;

            // Both conditions must hold before the enum path is tried. Enum.ToObject needs a
            // non-null Type, and the caller only reports support when ToolboxBrowsableBehaviorType
            // was found.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // The order of tests matters. The combined hide-and-manual case is checked before
                // hideFromToolbox alone; checked the other way round, every hidden type would get
                // the Disabled value and the can-be-added value could never be chosen.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    behaviorValue = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    behaviorValue = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // Reached when hideFromToolbox is false, whatever
                    // couldBeAddedToToolboxManually says. The manual flag only changes the result
                    // for hidden types.
                    behaviorValue = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                // Each of the three branches above assigns a value, so whenever this outer branch
                // runs, the constructor call below is reached.
                if (behaviorValue != null)
                {
                    // Activator.CreateInstance picks, at runtime, the public
                    // ToolboxBrowsableAttribute constructor that accepts the boxed enum value, so
                    // the enum is only ever handled through the reflected Type. A new attribute
                    // object is made on every call. If no matching constructor exists, the call
                    // throws MissingMethodException and the whole table build fails.
                    attribute = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), new object[] { behaviorValue });
                }
            }
            else if (isVS)
            {
                // Without the enum, the attribute only has a yes/no form, so
                // couldBeAddedToToolboxManually has no effect here. The static Yes and No
                // instances are returned, so every type given the same answer shares one object.
                attribute = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Outside devenv.exe only shouldAddIfNotVS counts. A type marked hidden would
                // still get Yes if this flag were true, and a visible one gets No if it is false.
                attribute = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }

            // On the Yes/No paths the result is never null. The caller passes it straight to
            // AddCustomAttributes under the type's full name.
            return attribute;
        }
        #region Metadata
        /// <summary>
        /// Read by the designer host through IProvideAttributeTable. Each read allocates a new
        /// builder, checks the current process again and repeats every registration, so nothing is
        /// cached between reads and the cost grows with the number of entries below.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                // Decided by the file name of the current process's main module. The string Equals
                // used here is ordinal and case-sensitive, so a module reported as DEVENV.EXE, or
                // any other host, counts as not hosted, and every type then takes the
                // shouldAddIfNotVS path.
                Boolean isHostedInVS;
                // The Process object wraps an operating-system handle. The using block releases it
                // as soon as the module name has been read, and only the bool result is used after
                // the block.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isHostedInVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // Worked out once per read from the static reflection result and passed unchanged
                // to every ConstructToolboxBrowsableAttribute call below, so all types in one
                // table get the same form of attribute.
                Boolean vsSupportsToolboxBrowsableBehavior = ToolboxBrowsableBehaviorType != null;

                // Every registration below accumulates in this builder; the host sees none of them
                // until CreateTable turns the builder into the returned table.
                AttributeTableBuilder builder = new AttributeTableBuilder();
                // Reassigned before each type's registration rather than reused, even though
                // almost every call below passes the same arguments and so yields equal
                // attributes.
                Attribute attribute = null;
                // Each type block starts with this toolbox attribute under the type's full name,
                // followed by zero or more property entries. With hide true and manual false, this
                // call gives the Disabled value inside devenv.exe when the enum exists, No inside
                // devenv.exe without it, and outside devenv.exe whatever the last argument
                // decides.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                // Type names are plain strings in full namespace form, so the compiler does not
                // check that a type of this name exists. A renamed or moved runtime type has to be
                // updated here by hand.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinitionCollection", attribute);
                // Description keys follow the pattern TypeName_Property_Property; for this line
                // the key is ListLevelDefinitionCollection_Count_Property. The
                // DisplayNameAttribute carries the literal property name, so the label shown for
                // the property is the same as its code name.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinitionCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinitionCollection_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinitionCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinitionCollection_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Registers a single property, IsSealed, under the RichTextObjectBase_ key prefix.
                // The toolbox attribute is computed again even though its arguments match the
                // previous call's.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectBase", "IsSealed", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectBase_IsSealed_Property")), new DisplayNameAttribute("IsSealed") });
                // Same two-entry shape as ListLevelDefinitionCollection (Count and IsReadOnly),
                // but with keys prefixed NodeAttributeCollection_, so the two collections can
                // carry different description text.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeAttributeCollection", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeAttributeCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeAttributeCollection_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeAttributeCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeAttributeCollection_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Three entries: Parent is added to the Count and IsReadOnly pair that the other
                // collections get, and all three use NodeCollection_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeCollection", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeCollection_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeCollection_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Registered for NodeCollection only. NodeBase registers its own Parent entry
                // later under NodeBase_Parent_Property, because entries are keyed by type name
                // plus member name.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeCollection", "Parent", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeCollection_Parent_Property")), new DisplayNameAttribute("Parent") });
                // Registers Count and IsReadOnly, but with the description keys of
                // RichTextObjectKeyedCollectionBase`1 rather than keys built from its own name, so
                // its text matches that generic type's text exactly.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListCollection", attribute);
                // The key here is RichTextObjectKeyedCollectionBase`1_Count_Property, backtick and
                // arity included, not RichTextListCollection_Count_Property. Editing the generic
                // type's resource text changes this description too.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectKeyedCollectionBase`1_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectKeyedCollectionBase`1_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Generic types are named in CLR metadata form, a backtick followed by the number
                // of type parameters, so `1 names the open type with one parameter. Dropping the
                // suffix would name a different, non-generic type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectKeyedCollectionBase`1", attribute);
                // These are the same two keys already used by RichTextListCollection and used
                // again below by RichTextStyleCollection, so three types share one pair of
                // description strings.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectKeyedCollectionBase`1", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectKeyedCollectionBase`1_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectKeyedCollectionBase`1", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectKeyedCollectionBase`1_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // A second generic type with one parameter, distinct from the keyed one because of
                // its name. Its keys are reused below by TableColumnsCollection and
                // ListLevelOverrideCollection.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectCollectionBase`1", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectCollectionBase`1", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectCollectionBase`1_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectCollectionBase`1", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectCollectionBase`1_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // The second collection that borrows the keyed generic's keys for Count and
                // IsReadOnly instead of using a RichTextStyleCollection_ prefix.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleCollection", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectKeyedCollectionBase`1_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectKeyedCollectionBase`1_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Borrows the keys of the non-keyed generic, RichTextObjectCollectionBase`1,
                // rather than the keyed one used by the list and style collections.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableColumnsCollection", attribute);
                // Resolves to RichTextObjectCollectionBase`1_IsReadOnly_Property, the same key
                // used on that generic's own IsReadOnly entry.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableColumnsCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectCollectionBase`1_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableColumnsCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectCollectionBase`1_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Unlike the borrowing collections above, uses its own TabStopCollection_ keys for
                // Count and IsReadOnly.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TabStopCollection", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TabStopCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("TabStopCollection_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TabStopCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("TabStopCollection_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Five property entries, each with a ColorInfo_ key. Color here is a separate
                // entry from the Color properties registered later on RichTextBorder,
                // ThemeColorDefinition and CharacterSettings, since each is keyed by its own type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfo", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfo", "Automatic", new Attribute[] { new DescriptionAttribute(SR.GetString("ColorInfo_Automatic_Property")), new DisplayNameAttribute("Automatic") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfo", "Color", new Attribute[] { new DescriptionAttribute(SR.GetString("ColorInfo_Color_Property")), new DisplayNameAttribute("Color") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfo", "IsAutomatic", new Attribute[] { new DescriptionAttribute(SR.GetString("ColorInfo_IsAutomatic_Property")), new DisplayNameAttribute("IsAutomatic") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfo", "ThemeColorType", new Attribute[] { new DescriptionAttribute(SR.GetString("ColorInfo_ThemeColorType_Property")), new DisplayNameAttribute("ThemeColorType") });
                // Worked key: ColorInfo plus Tint gives ColorInfo_Tint_Property, the string passed
                // to SR.GetString for this description.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfo", "Tint", new Attribute[] { new DescriptionAttribute(SR.GetString("ColorInfo_Tint_Property")), new DisplayNameAttribute("Tint") });
                // Two entries, Name and Value, both under the NodeAttribute_ prefix. This is
                // separate from NodeAttributeCollection above, whose name only shares a prefix.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeAttribute", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeAttribute", "Name", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeAttribute_Name_Property")), new DisplayNameAttribute("Name") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeAttribute", "Value", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeAttribute_Value_Property")), new DisplayNameAttribute("Value") });
                // Gets the toolbox attribute and no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BlockNode", attribute);
                // Eight property entries, including Type. Several node types below register their
                // own Type entry again (BreakNode, TableCellNode, DocumentBodyNode,
                // DocumentRootNode, HyperlinkNode, ImageNode, TableRowNode, TableNode,
                // ParagraphNode, RunNode, TextNode), each under its own key.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "Document", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_Document_Property")), new DisplayNameAttribute("Document") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "Id", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_Id_Property")), new DisplayNameAttribute("Id") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "ChildNodes", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_ChildNodes_Property")), new DisplayNameAttribute("ChildNodes") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "CustomAttributes", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_CustomAttributes_Property")), new DisplayNameAttribute("CustomAttributes") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "HasChildNodes", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_HasChildNodes_Property")), new DisplayNameAttribute("HasChildNodes") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "Parent", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_Parent_Property")), new DisplayNameAttribute("Parent") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "HasCustomAttributes", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_HasCustomAttributes_Property")), new DisplayNameAttribute("HasCustomAttributes") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeBase", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("NodeBase_Type_Property")), new DisplayNameAttribute("Type") });
                // Three entries; BreakType and BreakClearMode come before Type, and all use
                // BreakNode_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BreakNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BreakNode", "BreakType", new Attribute[] { new DescriptionAttribute(SR.GetString("BreakNode_BreakType_Property")), new DisplayNameAttribute("BreakType") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BreakNode", "BreakClearMode", new Attribute[] { new DescriptionAttribute(SR.GetString("BreakNode_BreakClearMode_Property")), new DisplayNameAttribute("BreakClearMode") });
                // Looks up BreakNode_Type_Property, not NodeBase_Type_Property, so this
                // description can differ from the one NodeBase registers for Type.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BreakNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("BreakNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Four entries. Settings and SettingsResolved are registered as two separate
                // properties with two keys, and the same pair recurs on TableRowNode,
                // ParagraphNode and RunNode.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellNode", "Settings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellNode_Settings_Property")), new DisplayNameAttribute("Settings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellNode", "SettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellNode_SettingsResolved_Property")), new DisplayNameAttribute("SettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellNode", "Row", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellNode_Row_Property")), new DisplayNameAttribute("Row") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellNode_Type_Property")), new DisplayNameAttribute("Type") });
                // A single property entry, Type, under DocumentBodyNode_Type_Property.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentBodyNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentBodyNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentBodyNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Eight entries: Body, HasUnsupportedContent, Lists, Settings, Styles,
                // ThemeInfoResolved, Type and DocumentProperties, all under DocumentRootNode_
                // keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "Body", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_Body_Property")), new DisplayNameAttribute("Body") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "HasUnsupportedContent", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_HasUnsupportedContent_Property")), new DisplayNameAttribute("HasUnsupportedContent") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "Lists", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_Lists_Property")), new DisplayNameAttribute("Lists") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "Settings", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_Settings_Property")), new DisplayNameAttribute("Settings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "Styles", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_Styles_Property")), new DisplayNameAttribute("Styles") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "ThemeInfoResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_ThemeInfoResolved_Property")), new DisplayNameAttribute("ThemeInfoResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_Type_Property")), new DisplayNameAttribute("Type") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentRootNode", "DocumentProperties", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentRootNode_DocumentProperties_Property")), new DisplayNameAttribute("DocumentProperties") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeTreeWalker", attribute);
                // The non-generic name. NodeVisitor`1 and NodeVisitor`2 are registered separately
                // near the end, because the arity suffix makes them different type names.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeVisitor", attribute);
                // Seven entries. Tooltip and TooltipResolved are registered separately, each with
                // its own HyperlinkNode_ key.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "IsFollowed", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_IsFollowed_Property")), new DisplayNameAttribute("IsFollowed") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "Tooltip", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_Tooltip_Property")), new DisplayNameAttribute("Tooltip") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "TooltipResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_TooltipResolved_Property")), new DisplayNameAttribute("TooltipResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "TrackHistory", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_TrackHistory_Property")), new DisplayNameAttribute("TrackHistory") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "Uri", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_Uri_Property")), new DisplayNameAttribute("Uri") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Added after Type, so Type is not the last entry in this block as it is in most
                // node blocks.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.HyperlinkNode", "EscapeUri", new Attribute[] { new DescriptionAttribute(SR.GetString("HyperlinkNode_EscapeUri_Property")), new DisplayNameAttribute("EscapeUri") });
                // Ten entries, the most of any node type in this table. Type is followed by one
                // more entry, RenderSizeResolved.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "Image", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_Image_Property")), new DisplayNameAttribute("Image") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "ImageUri", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_ImageUri_Property")), new DisplayNameAttribute("ImageUri") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "RenderEffectsMargin", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_RenderEffectsMargin_Property")), new DisplayNameAttribute("RenderEffectsMargin") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "RenderSize", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_RenderSize_Property")), new DisplayNameAttribute("RenderSize") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "Cropping", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_Cropping_Property")), new DisplayNameAttribute("Cropping") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "Transform", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_Transform_Property")), new DisplayNameAttribute("Transform") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "ImageResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_ImageResolved_Property")), new DisplayNameAttribute("ImageResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "Error", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_Error_Property")), new DisplayNameAttribute("Error") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_Type_Property")), new DisplayNameAttribute("Type") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ImageNode", "RenderSizeResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageNode_RenderSizeResolved_Property")), new DisplayNameAttribute("RenderSizeResolved") });
                // Six entries; SettingsResolved is registered last, after Type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", "Cells", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowNode_Cells_Property")), new DisplayNameAttribute("Cells") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", "Settings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowNode_Settings_Property")), new DisplayNameAttribute("Settings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", "TableSettingsExceptions", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowNode_TableSettingsExceptions_Property")), new DisplayNameAttribute("TableSettingsExceptions") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", "TableSettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowNode_TableSettingsResolved_Property")), new DisplayNameAttribute("TableSettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowNode_Type_Property")), new DisplayNameAttribute("Type") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowNode", "SettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowNode_SettingsResolved_Property")), new DisplayNameAttribute("SettingsResolved") });
                // Five entries: Grid, Rows, Settings, StyleId and Type, under TableNode_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableNode", "Grid", new Attribute[] { new DescriptionAttribute(SR.GetString("TableNode_Grid_Property")), new DisplayNameAttribute("Grid") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableNode", "Rows", new Attribute[] { new DescriptionAttribute(SR.GetString("TableNode_Rows_Property")), new DisplayNameAttribute("Rows") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableNode", "Settings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableNode_Settings_Property")), new DisplayNameAttribute("Settings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableNode", "StyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("TableNode_StyleId_Property")), new DisplayNameAttribute("StyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("TableNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Fourteen entries under NumberFormat_ keys, ending with CustomFormat, IsCustom
                // and Type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "Bullet", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_Bullet_Property")), new DisplayNameAttribute("Bullet") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "CardinalText", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_CardinalText_Property")), new DisplayNameAttribute("CardinalText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "Decimal", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_Decimal_Property")), new DisplayNameAttribute("Decimal") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "DecimalEnclosedFullstop", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_DecimalEnclosedFullstop_Property")), new DisplayNameAttribute("DecimalEnclosedFullstop") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "DecimalEnclosedParen", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_DecimalEnclosedParen_Property")), new DisplayNameAttribute("DecimalEnclosedParen") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "LowerLetter", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_LowerLetter_Property")), new DisplayNameAttribute("LowerLetter") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "LowerRoman", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_LowerRoman_Property")), new DisplayNameAttribute("LowerRoman") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "Ordinal", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_Ordinal_Property")), new DisplayNameAttribute("Ordinal") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "OrdinalText", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_OrdinalText_Property")), new DisplayNameAttribute("OrdinalText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "UpperLetter", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_UpperLetter_Property")), new DisplayNameAttribute("UpperLetter") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "UpperRoman", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_UpperRoman_Property")), new DisplayNameAttribute("UpperRoman") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "CustomFormat", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_CustomFormat_Property")), new DisplayNameAttribute("CustomFormat") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "IsCustom", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_IsCustom_Property")), new DisplayNameAttribute("IsCustom") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NumberFormat", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("NumberFormat_Type_Property")), new DisplayNameAttribute("Type") });
                // Six entries, one per separation or placeholder text property, under
                // PlainTextFormatOptions_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", "ListItemSeparationText", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextFormatOptions_ListItemSeparationText_Property")), new DisplayNameAttribute("ListItemSeparationText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", "NewLineText", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextFormatOptions_NewLineText_Property")), new DisplayNameAttribute("NewLineText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", "ParagraphSeparationText", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextFormatOptions_ParagraphSeparationText_Property")), new DisplayNameAttribute("ParagraphSeparationText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", "TableCellSeparationText", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextFormatOptions_TableCellSeparationText_Property")), new DisplayNameAttribute("TableCellSeparationText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", "TableRowSeparationText", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextFormatOptions_TableRowSeparationText_Property")), new DisplayNameAttribute("TableRowSeparationText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.PlainTextFormatOptions", "ImagePlaceholderText", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextFormatOptions_ImagePlaceholderText_Property")), new DisplayNameAttribute("ImagePlaceholderText") });
                // Five entries under RichTextBorder_ keys, starting with BorderThickness and
                // ending with Spacing.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextBorder", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextBorder", "BorderThickness", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextBorder_BorderThickness_Property")), new DisplayNameAttribute("BorderThickness") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextBorder", "BorderType", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextBorder_BorderType_Property")), new DisplayNameAttribute("BorderType") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextBorder", "Color", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextBorder_Color_Property")), new DisplayNameAttribute("Color") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextBorder", "Size", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextBorder_Size_Property")), new DisplayNameAttribute("Size") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextBorder", "Spacing", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextBorder_Spacing_Property")), new DisplayNameAttribute("Spacing") });
                // One entry, Version, under RichTextDocumentVersion_Version_Property.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocumentVersion", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocumentVersion", "Version", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocumentVersion_Version_Property")), new DisplayNameAttribute("Version") });
                // One entry, Format. LoadFromClipboardContext and SaveToClipboardContext later
                // register their own Format entries under their own prefixes.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImage", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImage", "Format", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextImage_Format_Property")), new DisplayNameAttribute("Format") });
                // Four entries: Id, LevelOverrides, ListStyleId and Template.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextList", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextList", "Id", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextList_Id_Property")), new DisplayNameAttribute("Id") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextList", "LevelOverrides", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextList_LevelOverrides_Property")), new DisplayNameAttribute("LevelOverrides") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextList", "ListStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextList_ListStyleId_Property")), new DisplayNameAttribute("ListStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextList", "Template", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextList_Template_Property")), new DisplayNameAttribute("Template") });
                // Five entries under RichTextListItemInfo_ keys, from Owner to ItemNumber.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListItemInfo", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListItemInfo", "Owner", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextListItemInfo_Owner_Property")), new DisplayNameAttribute("Owner") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListItemInfo", "Indicator", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextListItemInfo_Indicator_Property")), new DisplayNameAttribute("Indicator") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListItemInfo", "IndicatorSettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextListItemInfo_IndicatorSettingsResolved_Property")), new DisplayNameAttribute("IndicatorSettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListItemInfo", "LevelDefinition", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextListItemInfo_LevelDefinition_Property")), new DisplayNameAttribute("LevelDefinition") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextListItemInfo", "ItemNumber", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextListItemInfo_ItemNumber_Property")), new DisplayNameAttribute("ItemNumber") });
                // Two entries, LevelDefinitions and ListType.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListTemplate", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListTemplate", "LevelDefinitions", new Attribute[] { new DescriptionAttribute(SR.GetString("ListTemplate_LevelDefinitions_Property")), new DisplayNameAttribute("LevelDefinitions") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListTemplate", "ListType", new Attribute[] { new DescriptionAttribute(SR.GetString("ListTemplate_ListType_Property")), new DisplayNameAttribute("ListType") });
                // Three entries. LevelDefinition here is separate from RichTextListItemInfo's
                // LevelDefinition entry above, because each has its own type-prefixed key.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverride", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverride", "Level", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelOverride_Level_Property")), new DisplayNameAttribute("Level") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverride", "LevelDefinition", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelOverride_LevelDefinition_Property")), new DisplayNameAttribute("LevelDefinition") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverride", "StartOverride", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelOverride_StartOverride_Property")), new DisplayNameAttribute("StartOverride") });
                // Count and IsReadOnly again borrow the keys of RichTextObjectCollectionBase`1,
                // making this the second type after TableColumnsCollection to use that generic's
                // text.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverrideCollection", attribute);
                // Resolves to RichTextObjectCollectionBase`1_Count_Property, not
                // ListLevelOverrideCollection_Count_Property.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverrideCollection", "Count", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectCollectionBase`1_Count_Property")), new DisplayNameAttribute("Count") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelOverrideCollection", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextObjectCollectionBase`1_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectHelpers", attribute);
                // Toolbox attribute only. RichTextThemeFontSet later registers a property of this
                // name, ScriptCodeMappings, which is a member entry and not this type entry.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextScriptCodeMappings", attribute);
                // Thirteen entries: Accent1 through Accent6, Dark1, Dark2, FollowedHyperlink,
                // Hyperlink, Light1, Light2 and Name.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Accent1", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Accent1_Property")), new DisplayNameAttribute("Accent1") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Accent2", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Accent2_Property")), new DisplayNameAttribute("Accent2") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Accent3", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Accent3_Property")), new DisplayNameAttribute("Accent3") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Accent4", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Accent4_Property")), new DisplayNameAttribute("Accent4") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Accent5", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Accent5_Property")), new DisplayNameAttribute("Accent5") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Accent6", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Accent6_Property")), new DisplayNameAttribute("Accent6") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Dark1", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Dark1_Property")), new DisplayNameAttribute("Dark1") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Dark2", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Dark2_Property")), new DisplayNameAttribute("Dark2") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "FollowedHyperlink", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_FollowedHyperlink_Property")), new DisplayNameAttribute("FollowedHyperlink") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Hyperlink", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Hyperlink_Property")), new DisplayNameAttribute("Hyperlink") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Light1", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Light1_Property")), new DisplayNameAttribute("Light1") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Light2", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Light2_Property")), new DisplayNameAttribute("Light2") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeColorScheme", "Name", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeColorScheme_Name_Property")), new DisplayNameAttribute("Name") });
                // Two entries, Color and SystemColorType, under ThemeColorDefinition_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ThemeColorDefinition", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ThemeColorDefinition", "Color", new Attribute[] { new DescriptionAttribute(SR.GetString("ThemeColorDefinition_Color_Property")), new DisplayNameAttribute("Color") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ThemeColorDefinition", "SystemColorType", new Attribute[] { new DescriptionAttribute(SR.GetString("ThemeColorDefinition_SystemColorType_Property")), new DisplayNameAttribute("SystemColorType") });
                // Three entries, MajorFonts, MinorFonts and Name.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontScheme", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontScheme", "MajorFonts", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontScheme_MajorFonts_Property")), new DisplayNameAttribute("MajorFonts") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontScheme", "MinorFonts", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontScheme_MinorFonts_Property")), new DisplayNameAttribute("MinorFonts") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontScheme", "Name", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontScheme_Name_Property")), new DisplayNameAttribute("Name") });
                // Four entries, three font-name properties plus ScriptCodeMappings.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontSet", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontSet", "ComplexScriptFontName", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontSet_ComplexScriptFontName_Property")), new DisplayNameAttribute("ComplexScriptFontName") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontSet", "EastAsianFontName", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontSet_EastAsianFontName_Property")), new DisplayNameAttribute("EastAsianFontName") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontSet", "LatinFontName", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontSet_LatinFontName_Property")), new DisplayNameAttribute("LatinFontName") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeFontSet", "ScriptCodeMappings", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeFontSet_ScriptCodeMappings_Property")), new DisplayNameAttribute("ScriptCodeMappings") });
                // Three entries; like the two scheme types above, it ends with its own Name entry
                // under a RichTextThemeInfo_ key.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeInfo", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeInfo", "ColorScheme", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeInfo_ColorScheme_Property")), new DisplayNameAttribute("ColorScheme") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeInfo", "FontScheme", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeInfo_FontScheme_Property")), new DisplayNameAttribute("FontScheme") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextThemeInfo", "Name", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextThemeInfo_Name_Property")), new DisplayNameAttribute("Name") });
                // Thirteen entries, one per area property from BottomLeftCell to WholeTable, under
                // AreaSpecificSettings_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "BottomLeftCell", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_BottomLeftCell_Property")), new DisplayNameAttribute("BottomLeftCell") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "BottomRightCell", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_BottomRightCell_Property")), new DisplayNameAttribute("BottomRightCell") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "EvenColumnBanding", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_EvenColumnBanding_Property")), new DisplayNameAttribute("EvenColumnBanding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "EvenRowBanding", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_EvenRowBanding_Property")), new DisplayNameAttribute("EvenRowBanding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "FirstColumn", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_FirstColumn_Property")), new DisplayNameAttribute("FirstColumn") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "FirstRow", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_FirstRow_Property")), new DisplayNameAttribute("FirstRow") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "LastColumn", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_LastColumn_Property")), new DisplayNameAttribute("LastColumn") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "LastRow", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_LastRow_Property")), new DisplayNameAttribute("LastRow") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "OddColumnBanding", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_OddColumnBanding_Property")), new DisplayNameAttribute("OddColumnBanding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "OddRowBanding", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_OddRowBanding_Property")), new DisplayNameAttribute("OddRowBanding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "TopLeftCell", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_TopLeftCell_Property")), new DisplayNameAttribute("TopLeftCell") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "TopRightCell", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_TopRightCell_Property")), new DisplayNameAttribute("TopRightCell") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.AreaSpecificSettings", "WholeTable", new Attribute[] { new DescriptionAttribute(SR.GetString("AreaSpecificSettings_WholeTable_Property")), new DisplayNameAttribute("WholeTable") });
                // Five entries: AllowOverlap and four FromText distances.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FloatingTableSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FloatingTableSettings", "AllowOverlap", new Attribute[] { new DescriptionAttribute(SR.GetString("FloatingTableSettings_AllowOverlap_Property")), new DisplayNameAttribute("AllowOverlap") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FloatingTableSettings", "BottomFromText", new Attribute[] { new DescriptionAttribute(SR.GetString("FloatingTableSettings_BottomFromText_Property")), new DisplayNameAttribute("BottomFromText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FloatingTableSettings", "LeftFromText", new Attribute[] { new DescriptionAttribute(SR.GetString("FloatingTableSettings_LeftFromText_Property")), new DisplayNameAttribute("LeftFromText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FloatingTableSettings", "RightFromText", new Attribute[] { new DescriptionAttribute(SR.GetString("FloatingTableSettings_RightFromText_Property")), new DisplayNameAttribute("RightFromText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FloatingTableSettings", "TopFromText", new Attribute[] { new DescriptionAttribute(SR.GetString("FloatingTableSettings_TopFromText_Property")), new DisplayNameAttribute("TopFromText") });
                // Six entries: two alignments, two anchors, X and Y.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", "HorizontalAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("FrameSettingsBase_HorizontalAlignment_Property")), new DisplayNameAttribute("HorizontalAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", "HorizontalAnchor", new Attribute[] { new DescriptionAttribute(SR.GetString("FrameSettingsBase_HorizontalAnchor_Property")), new DisplayNameAttribute("HorizontalAnchor") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", "VerticalAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("FrameSettingsBase_VerticalAlignment_Property")), new DisplayNameAttribute("VerticalAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", "VerticalAnchor", new Attribute[] { new DescriptionAttribute(SR.GetString("FrameSettingsBase_VerticalAnchor_Property")), new DisplayNameAttribute("VerticalAnchor") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", "X", new Attribute[] { new DescriptionAttribute(SR.GetString("FrameSettingsBase_X_Property")), new DisplayNameAttribute("X") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FrameSettingsBase", "Y", new Attribute[] { new DescriptionAttribute(SR.GetString("FrameSettingsBase_Y_Property")), new DisplayNameAttribute("Y") });
                // Eleven entries, from Level to UseLegalNumberFormat. ParagraphSettings here is a
                // member entry, separate from the ParagraphSettings type registered further down.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "Level", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_Level_Property")), new DisplayNameAttribute("Level") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "LevelText", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_LevelText_Property")), new DisplayNameAttribute("LevelText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "NumberAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_NumberAlignment_Property")), new DisplayNameAttribute("NumberAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "NumberFormat", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_NumberFormat_Property")), new DisplayNameAttribute("NumberFormat") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "NumberSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_NumberSettings_Property")), new DisplayNameAttribute("NumberSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "NumberSuffix", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_NumberSuffix_Property")), new DisplayNameAttribute("NumberSuffix") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "ParagraphSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_ParagraphSettings_Property")), new DisplayNameAttribute("ParagraphSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "ParagraphStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_ParagraphStyleId_Property")), new DisplayNameAttribute("ParagraphStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "RestartAtLevel", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_RestartAtLevel_Property")), new DisplayNameAttribute("RestartAtLevel") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "Start", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_Start_Property")), new DisplayNameAttribute("Start") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListLevelDefinition", "UseLegalNumberFormat", new Attribute[] { new DescriptionAttribute(SR.GetString("ListLevelDefinition_UseLegalNumberFormat_Property")), new DisplayNameAttribute("UseLegalNumberFormat") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaCellSettings", attribute);
                // Five entries: Borders, Margins, Shading, VerticalAlignment and Wrap, under
                // TableCellSettingsBase_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettingsBase", "Borders", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettingsBase_Borders_Property")), new DisplayNameAttribute("Borders") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettingsBase", "Margins", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettingsBase_Margins_Property")), new DisplayNameAttribute("Margins") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettingsBase", "Shading", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettingsBase_Shading_Property")), new DisplayNameAttribute("Shading") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettingsBase", "VerticalAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettingsBase_VerticalAlignment_Property")), new DisplayNameAttribute("VerticalAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettingsBase", "Wrap", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettingsBase_Wrap_Property")), new DisplayNameAttribute("Wrap") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaRowSettings", attribute);
                // One entry, AllowSplit.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettingsBase", "AllowSplit", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettingsBase_AllowSplit_Property")), new DisplayNameAttribute("AllowSplit") });
                // Two entries, Alignment and CellSpacing.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettingsBase", "Alignment", new Attribute[] { new DescriptionAttribute(SR.GetString("TableSettingsBase_Alignment_Property")), new DisplayNameAttribute("Alignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettingsBase", "CellSpacing", new Attribute[] { new DescriptionAttribute(SR.GetString("TableSettingsBase_CellSpacing_Property")), new DisplayNameAttribute("CellSpacing") });
                // Two entries, AreaUsageFlags and TableLayout.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableInstanceSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableInstanceSettingsBase", "AreaUsageFlags", new Attribute[] { new DescriptionAttribute(SR.GetString("TableInstanceSettingsBase_AreaUsageFlags_Property")), new DisplayNameAttribute("AreaUsageFlags") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableInstanceSettingsBase", "TableLayout", new Attribute[] { new DescriptionAttribute(SR.GetString("TableInstanceSettingsBase_TableLayout_Property")), new DisplayNameAttribute("TableLayout") });
                // Four entries. Borders and Shading here use TableLevelSettingsBase_ keys,
                // separate from the same names on TableCellSettingsBase.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableLevelSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableLevelSettingsBase", "Borders", new Attribute[] { new DescriptionAttribute(SR.GetString("TableLevelSettingsBase_Borders_Property")), new DisplayNameAttribute("Borders") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableLevelSettingsBase", "CellMargins", new Attribute[] { new DescriptionAttribute(SR.GetString("TableLevelSettingsBase_CellMargins_Property")), new DisplayNameAttribute("CellMargins") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableLevelSettingsBase", "Shading", new Attribute[] { new DescriptionAttribute(SR.GetString("TableLevelSettingsBase_Shading_Property")), new DisplayNameAttribute("Shading") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableLevelSettingsBase", "TableIndent", new Attribute[] { new DescriptionAttribute(SR.GetString("TableLevelSettingsBase_TableIndent_Property")), new DisplayNameAttribute("TableIndent") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettingsExceptions", attribute);
                // One entry, Width.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableColumn", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableColumn", "Width", new Attribute[] { new DescriptionAttribute(SR.GetString("TableColumn_Width_Property")), new DisplayNameAttribute("Width") });
                // One entry, Columns.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableGrid", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableGrid", "Columns", new Attribute[] { new DescriptionAttribute(SR.GetString("TableGrid_Columns_Property")), new DisplayNameAttribute("Columns") });
                // One entry, ChangeType.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentContentChangedEventArgs", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentContentChangedEventArgs", "ChangeType", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentContentChangedEventArgs_ChangeType_Property")), new DisplayNameAttribute("ChangeType") });
                // Three entries, RootNode, Selection and SerializationProviderUsedToLoadData.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextClipboardOperationCancelEventArgs", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextClipboardOperationCancelEventArgs", "RootNode", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextClipboardOperationCancelEventArgs_RootNode_Property")), new DisplayNameAttribute("RootNode") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextClipboardOperationCancelEventArgs", "Selection", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextClipboardOperationCancelEventArgs_Selection_Property")), new DisplayNameAttribute("Selection") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextClipboardOperationCancelEventArgs", "SerializationProviderUsedToLoadData", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextClipboardOperationCancelEventArgs_SerializationProviderUsedToLoadData_Property")), new DisplayNameAttribute("SerializationProviderUsedToLoadData") });
                // One entry. Its SerializationProviderUsedToLoadData key is prefixed
                // RichTextClipboardOperationEventArgs_, separate from the Cancel variant's key
                // above.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextClipboardOperationEventArgs", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextClipboardOperationEventArgs", "SerializationProviderUsedToLoadData", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextClipboardOperationEventArgs_SerializationProviderUsedToLoadData_Property")), new DisplayNameAttribute("SerializationProviderUsedToLoadData") });
                // One of only two calls in this table that pass hideFromToolbox false. Inside
                // devenv.exe with the enum it yields _toolBoxBrowsableBehaviur_AddedByDefault.
                // Inside devenv.exe without the enum it yields ToolboxBrowsableAttribute.Yes.
                // Outside devenv.exe the last argument still decides, as for every other type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, false, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.CustomBinaryDocumentAdapter", attribute);
                // Four entries follow, LoadOptions, SaveOptions, SerializationProvider and Value,
                // all under CustomBinaryDocumentAdapter_ keys.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.CustomBinaryDocumentAdapter", "LoadOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("CustomBinaryDocumentAdapter_LoadOptions_Property")), new DisplayNameAttribute("LoadOptions") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.CustomBinaryDocumentAdapter", "SaveOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("CustomBinaryDocumentAdapter_SaveOptions_Property")), new DisplayNameAttribute("SaveOptions") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.CustomBinaryDocumentAdapter", "SerializationProvider", new Attribute[] { new DescriptionAttribute(SR.GetString("CustomBinaryDocumentAdapter_SerializationProvider_Property")), new DisplayNameAttribute("SerializationProvider") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.CustomBinaryDocumentAdapter", "Value", new Attribute[] { new DescriptionAttribute(SR.GetString("CustomBinaryDocumentAdapter_Value_Property")), new DisplayNameAttribute("Value") });
                // Back to the hidden arguments. Four entries: two delay properties, Document and
                // RefreshTrigger.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.RichTextDocumentAdapterBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.RichTextDocumentAdapterBase", "DelayAfterFirstEdit", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocumentAdapterBase_DelayAfterFirstEdit_Property")), new DisplayNameAttribute("DelayAfterFirstEdit") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.RichTextDocumentAdapterBase", "DelayAfterLastEdit", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocumentAdapterBase_DelayAfterLastEdit_Property")), new DisplayNameAttribute("DelayAfterLastEdit") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.RichTextDocumentAdapterBase", "Document", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocumentAdapterBase_Document_Property")), new DisplayNameAttribute("Document") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.RichTextDocumentAdapterBase", "RefreshTrigger", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocumentAdapterBase_RefreshTrigger_Property")), new DisplayNameAttribute("RefreshTrigger") });
                // Three entries, Document, Options and Stream. SaveDocumentContext below registers
                // Options and Stream again under its own keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadDocumentContext", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadDocumentContext", "Document", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadDocumentContext_Document_Property")), new DisplayNameAttribute("Document") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadDocumentContext", "Options", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadDocumentContext_Options_Property")), new DisplayNameAttribute("Options") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadDocumentContext", "Stream", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadDocumentContext_Stream_Property")), new DisplayNameAttribute("Stream") });
                // Three entries, Data, Format and HasMultipleSelections.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardContext", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardContext", "Data", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadFromClipboardContext_Data_Property")), new DisplayNameAttribute("Data") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardContext", "Format", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadFromClipboardContext_Format_Property")), new DisplayNameAttribute("Format") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardContext", "HasMultipleSelections", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadFromClipboardContext_HasMultipleSelections_Property")), new DisplayNameAttribute("HasMultipleSelections") });
                // Two entries, BreakParagraphAfterContent and RootNode.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardResult", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardResult", "BreakParagraphAfterContent", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadFromClipboardResult_BreakParagraphAfterContent_Property")), new DisplayNameAttribute("BreakParagraphAfterContent") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadFromClipboardResult", "RootNode", new Attribute[] { new DescriptionAttribute(SR.GetString("LoadFromClipboardResult_RootNode_Property")), new DisplayNameAttribute("RootNode") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.LoadOptionsBase", attribute);
                // The second call with hideFromToolbox false, so it gets the same outcome as
                // CustomBinaryDocumentAdapter. It is then followed by two entries, FormatOptions
                // and Value.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, false, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextDocumentAdapter", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextDocumentAdapter", "FormatOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextDocumentAdapter_FormatOptions_Property")), new DisplayNameAttribute("FormatOptions") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextDocumentAdapter", "Value", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextDocumentAdapter_Value_Property")), new DisplayNameAttribute("Value") });
                // Two entries, Encoding and FormatOptions, under PlainTextLoadOptions_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextLoadOptions", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextLoadOptions", "Encoding", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextLoadOptions_Encoding_Property")), new DisplayNameAttribute("Encoding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextLoadOptions", "FormatOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextLoadOptions_FormatOptions_Property")), new DisplayNameAttribute("FormatOptions") });
                // Mirrors the load options block with PlainTextSaveOptions_ keys, so load and save
                // descriptions can differ.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSaveOptions", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSaveOptions", "Encoding", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextSaveOptions_Encoding_Property")), new DisplayNameAttribute("Encoding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSaveOptions", "FormatOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextSaveOptions_FormatOptions_Property")), new DisplayNameAttribute("FormatOptions") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveOptionsBase", attribute);
                // Three entries, Instance, ClipboardFormatOptions and FormatOptions.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSerializationProvider", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSerializationProvider", "Instance", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextSerializationProvider_Instance_Property")), new DisplayNameAttribute("Instance") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSerializationProvider", "ClipboardFormatOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextSerializationProvider_ClipboardFormatOptions_Property")), new DisplayNameAttribute("ClipboardFormatOptions") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.PlainTextSerializationProvider", "FormatOptions", new Attribute[] { new DescriptionAttribute(SR.GetString("PlainTextSerializationProvider_FormatOptions_Property")), new DisplayNameAttribute("FormatOptions") });
                // One entry, SupportedClipboardFormats.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SerializationProviderBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SerializationProviderBase", "SupportedClipboardFormats", new Attribute[] { new DescriptionAttribute(SR.GetString("SerializationProviderBase_SupportedClipboardFormats_Property")), new DisplayNameAttribute("SupportedClipboardFormats") });
                // Three entries, DocumentRootNode, Options and Stream. DocumentRootNode here is a
                // member entry, separate from the DocumentRootNode type registered earlier.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveDocumentContext", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveDocumentContext", "DocumentRootNode", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveDocumentContext_DocumentRootNode_Property")), new DisplayNameAttribute("DocumentRootNode") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveDocumentContext", "Options", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveDocumentContext_Options_Property")), new DisplayNameAttribute("Options") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveDocumentContext", "Stream", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveDocumentContext_Stream_Property")), new DisplayNameAttribute("Stream") });
                // Four entries, Data, Format, Selection and SelectedContentRootNode.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveToClipboardContext", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveToClipboardContext", "Data", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveToClipboardContext_Data_Property")), new DisplayNameAttribute("Data") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveToClipboardContext", "Format", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveToClipboardContext_Format_Property")), new DisplayNameAttribute("Format") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveToClipboardContext", "Selection", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveToClipboardContext_Selection_Property")), new DisplayNameAttribute("Selection") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.SaveToClipboardContext", "SelectedContentRootNode", new Attribute[] { new DescriptionAttribute(SR.GetString("SaveToClipboardContext_SelectedContentRootNode_Property")), new DisplayNameAttribute("SelectedContentRootNode") });
                // The open generic with one type parameter. It gets a toolbox attribute only and
                // is registered separately from the non-generic NodeVisitor above.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeVisitor`1", attribute);
                // The two-parameter form, likewise toolbox attribute only.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.NodeVisitor`2", attribute);
                // Nine entries, ending with Type. Three of them carry the Resolved suffix next to
                // unsuffixed names, each under its own ParagraphNode_ key.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "IsListItemResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_IsListItemResolved_Property")), new DisplayNameAttribute("IsListItemResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "MarkSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_MarkSettings_Property")), new DisplayNameAttribute("MarkSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "Settings", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_Settings_Property")), new DisplayNameAttribute("Settings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "SettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_SettingsResolved_Property")), new DisplayNameAttribute("SettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "StyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_StyleId_Property")), new DisplayNameAttribute("StyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "ListItemInfoResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_ListItemInfoResolved_Property")), new DisplayNameAttribute("ListItemInfoResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "ParagraphMarkSettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_ParagraphMarkSettingsResolved_Property")), new DisplayNameAttribute("ParagraphMarkSettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "RunSettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_RunSettingsResolved_Property")), new DisplayNameAttribute("RunSettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Four entries, Settings, SettingsResolved, StyleId and Type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RunNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RunNode", "Settings", new Attribute[] { new DescriptionAttribute(SR.GetString("RunNode_Settings_Property")), new DisplayNameAttribute("Settings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RunNode", "SettingsResolved", new Attribute[] { new DescriptionAttribute(SR.GetString("RunNode_SettingsResolved_Property")), new DisplayNameAttribute("SettingsResolved") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RunNode", "StyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("RunNode_StyleId_Property")), new DisplayNameAttribute("StyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RunNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("RunNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Two entries, Text and Type.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextNode", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextNode", "Text", new Attribute[] { new DescriptionAttribute(SR.GetString("TextNode_Text_Property")), new DisplayNameAttribute("Text") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextNode", "Type", new Attribute[] { new DescriptionAttribute(SR.GetString("TextNode_Type_Property")), new DisplayNameAttribute("Type") });
                // Eleven entries under Range_ keys, from CharacterSettings to Text.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "CharacterSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_CharacterSettings_Property")), new DisplayNameAttribute("CharacterSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "CharacterStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_CharacterStyleId_Property")), new DisplayNameAttribute("CharacterStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "Document", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_Document_Property")), new DisplayNameAttribute("Document") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "DocumentSpan", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_DocumentSpan_Property")), new DisplayNameAttribute("DocumentSpan") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "End", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_End_Property")), new DisplayNameAttribute("End") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "Length", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_Length_Property")), new DisplayNameAttribute("Length") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "Paragraphs", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_Paragraphs_Property")), new DisplayNameAttribute("Paragraphs") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "ParagraphSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_ParagraphSettings_Property")), new DisplayNameAttribute("ParagraphSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "ParagraphStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_ParagraphStyleId_Property")), new DisplayNameAttribute("ParagraphStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "Start", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_Start_Property")), new DisplayNameAttribute("Start") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Range", "Text", new Attribute[] { new DescriptionAttribute(SR.GetString("Range_Text_Property")), new DisplayNameAttribute("Text") });
                // Toolbox attribute only, with the `1 suffix for its single type parameter.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextObjectEqualityComparer`1", attribute);
                // Sixteen entries: the same eleven property names as Range, each registered again
                // under a Selection_ key, plus Cells, IsActive, Range, Ranges and Rows.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Cells", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Cells_Property")), new DisplayNameAttribute("Cells") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "DocumentSpan", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_DocumentSpan_Property")), new DisplayNameAttribute("DocumentSpan") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "IsActive", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_IsActive_Property")), new DisplayNameAttribute("IsActive") });
                // A member named Range on Selection. It is a member entry, unrelated to the Range
                // type entry registered above.
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Range", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Range_Property")), new DisplayNameAttribute("Range") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Ranges", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Ranges_Property")), new DisplayNameAttribute("Ranges") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Rows", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Rows_Property")), new DisplayNameAttribute("Rows") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "CharacterSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_CharacterSettings_Property")), new DisplayNameAttribute("CharacterSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "CharacterStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_CharacterStyleId_Property")), new DisplayNameAttribute("CharacterStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Document", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Document_Property")), new DisplayNameAttribute("Document") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "End", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_End_Property")), new DisplayNameAttribute("End") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Length", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Length_Property")), new DisplayNameAttribute("Length") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Paragraphs", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Paragraphs_Property")), new DisplayNameAttribute("Paragraphs") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "ParagraphSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_ParagraphSettings_Property")), new DisplayNameAttribute("ParagraphSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "ParagraphStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_ParagraphStyleId_Property")), new DisplayNameAttribute("ParagraphStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Start", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Start_Property")), new DisplayNameAttribute("Start") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Selection", "Text", new Attribute[] { new DescriptionAttribute(SR.GetString("Selection_Text_Property")), new DisplayNameAttribute("Text") });
                // Two entries, Bottom and Top.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BorderSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BorderSettingsBase", "Bottom", new Attribute[] { new DescriptionAttribute(SR.GetString("BorderSettingsBase_Bottom_Property")), new DisplayNameAttribute("Bottom") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.BorderSettingsBase", "Top", new Attribute[] { new DescriptionAttribute(SR.GetString("BorderSettingsBase_Top_Property")), new DisplayNameAttribute("Top") });
                // Thirty-four entries under CharacterSettings_ keys, the largest block in the
                // table, from AllCaps to WebHidden.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "AllCaps", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_AllCaps_Property")), new DisplayNameAttribute("AllCaps") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Bold", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Bold_Property")), new DisplayNameAttribute("Bold") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Border", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Border_Property")), new DisplayNameAttribute("Border") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Color", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Color_Property")), new DisplayNameAttribute("Color") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "ComplexScriptBold", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_ComplexScriptBold_Property")), new DisplayNameAttribute("ComplexScriptBold") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "ComplexScriptFontSize", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_ComplexScriptFontSize_Property")), new DisplayNameAttribute("ComplexScriptFontSize") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "ComplexScriptItalics", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_ComplexScriptItalics_Property")), new DisplayNameAttribute("ComplexScriptItalics") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "DoubleStrikeThrough", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_DoubleStrikeThrough_Property")), new DisplayNameAttribute("DoubleStrikeThrough") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Emboss", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Emboss_Property")), new DisplayNameAttribute("Emboss") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Emphasis", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Emphasis_Property")), new DisplayNameAttribute("Emphasis") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Engrave", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Engrave_Property")), new DisplayNameAttribute("Engrave") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "ExpandPercent", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_ExpandPercent_Property")), new DisplayNameAttribute("ExpandPercent") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "FontKerning", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_FontKerning_Property")), new DisplayNameAttribute("FontKerning") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "FontSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_FontSettings_Property")), new DisplayNameAttribute("FontSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "FontSize", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_FontSize_Property")), new DisplayNameAttribute("FontSize") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Hidden", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Hidden_Property")), new DisplayNameAttribute("Hidden") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "HighlightColor", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_HighlightColor_Property")), new DisplayNameAttribute("HighlightColor") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Italics", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Italics_Property")), new DisplayNameAttribute("Italics") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "LanguageSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_LanguageSettings_Property")), new DisplayNameAttribute("LanguageSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Outline", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Outline_Property")), new DisplayNameAttribute("Outline") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "RightToLeft", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_RightToLeft_Property")), new DisplayNameAttribute("RightToLeft") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Shading", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Shading_Property")), new DisplayNameAttribute("Shading") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Shadow", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Shadow_Property")), new DisplayNameAttribute("Shadow") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "SmallCaps", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_SmallCaps_Property")), new DisplayNameAttribute("SmallCaps") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "SnapToGrid", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_SnapToGrid_Property")), new DisplayNameAttribute("SnapToGrid") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "Spacing", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_Spacing_Property")), new DisplayNameAttribute("Spacing") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "StrikeThrough", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_StrikeThrough_Property")), new DisplayNameAttribute("StrikeThrough") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "SuppressProofing", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_SuppressProofing_Property")), new DisplayNameAttribute("SuppressProofing") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "UnderlineColor", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_UnderlineColor_Property")), new DisplayNameAttribute("UnderlineColor") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "UnderlineType", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_UnderlineType_Property")), new DisplayNameAttribute("UnderlineType") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "UseComplexScriptFormatting", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_UseComplexScriptFormatting_Property")), new DisplayNameAttribute("UseComplexScriptFormatting") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "VerticalAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_VerticalAlignment_Property")), new DisplayNameAttribute("VerticalAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "VerticalOffset", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_VerticalOffset_Property")), new DisplayNameAttribute("VerticalOffset") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterSettings", "WebHidden", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterSettings_WebHidden_Property")), new DisplayNameAttribute("WebHidden") });
                // Six entries. DefaultCharacterSettings and DefaultParagraphSettings are member
                // names here, separate from the CharacterSettings and ParagraphSettings type
                // entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", "Background", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentSettings_Background_Property")), new DisplayNameAttribute("Background") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", "DefaultCharacterSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentSettings_DefaultCharacterSettings_Property")), new DisplayNameAttribute("DefaultCharacterSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", "ThemeFontLanguageSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentSettings_ThemeFontLanguageSettings_Property")), new DisplayNameAttribute("ThemeFontLanguageSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", "DefaultParagraphSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentSettings_DefaultParagraphSettings_Property")), new DisplayNameAttribute("DefaultParagraphSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", "DefaultTabStop", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentSettings_DefaultTabStop_Property")), new DisplayNameAttribute("DefaultTabStop") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentSettings", "ThemeInfo", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentSettings_ThemeInfo_Property")), new DisplayNameAttribute("ThemeInfo") });
                // Five entries: Ascii, ComplexScript, EastAsia, HighAnsi and Hint.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FontSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FontSettings", "Ascii", new Attribute[] { new DescriptionAttribute(SR.GetString("FontSettings_Ascii_Property")), new DisplayNameAttribute("Ascii") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FontSettings", "ComplexScript", new Attribute[] { new DescriptionAttribute(SR.GetString("FontSettings_ComplexScript_Property")), new DisplayNameAttribute("ComplexScript") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FontSettings", "EastAsia", new Attribute[] { new DescriptionAttribute(SR.GetString("FontSettings_EastAsia_Property")), new DisplayNameAttribute("EastAsia") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FontSettings", "HighAnsi", new Attribute[] { new DescriptionAttribute(SR.GetString("FontSettings_HighAnsi_Property")), new DisplayNameAttribute("HighAnsi") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FontSettings", "Hint", new Attribute[] { new DescriptionAttribute(SR.GetString("FontSettings_Hint_Property")), new DisplayNameAttribute("Hint") });
                // Three entries. ComplexScript and EastAsia use LanguageSettings_ keys, separate
                // from the same names on FontSettings.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.LanguageSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.LanguageSettings", "ComplexScript", new Attribute[] { new DescriptionAttribute(SR.GetString("LanguageSettings_ComplexScript_Property")), new DisplayNameAttribute("ComplexScript") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.LanguageSettings", "EastAsia", new Attribute[] { new DescriptionAttribute(SR.GetString("LanguageSettings_EastAsia_Property")), new DisplayNameAttribute("EastAsia") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.LanguageSettings", "Language", new Attribute[] { new DescriptionAttribute(SR.GetString("LanguageSettings_Language_Property")), new DisplayNameAttribute("Language") });
                // Three entries, Between, Left and Right.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphBorderSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphBorderSettings", "Between", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphBorderSettings_Between_Property")), new DisplayNameAttribute("Between") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphBorderSettings", "Left", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphBorderSettings_Left_Property")), new DisplayNameAttribute("Left") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphBorderSettings", "Right", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphBorderSettings_Right_Property")), new DisplayNameAttribute("Right") });
                // Three entries, End, FirstLine and Start.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphIndentationSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphIndentationSettings", "End", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphIndentationSettings_End_Property")), new DisplayNameAttribute("End") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphIndentationSettings", "FirstLine", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphIndentationSettings_FirstLine_Property")), new DisplayNameAttribute("FirstLine") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphIndentationSettings", "Start", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphIndentationSettings_Start_Property")), new DisplayNameAttribute("Start") });
                // Twenty-six entries under ParagraphSettings_ keys, the second-largest block, from
                // AdjustRightIndent to WordWrap.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "AdjustRightIndent", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_AdjustRightIndent_Property")), new DisplayNameAttribute("AdjustRightIndent") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "Borders", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_Borders_Property")), new DisplayNameAttribute("Borders") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "ContextualSpacing", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_ContextualSpacing_Property")), new DisplayNameAttribute("ContextualSpacing") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "Frame", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_Frame_Property")), new DisplayNameAttribute("Frame") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "KeepLinesOnOnePage", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_KeepLinesOnOnePage_Property")), new DisplayNameAttribute("KeepLinesOnOnePage") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "KeepWithNext", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_KeepWithNext_Property")), new DisplayNameAttribute("KeepWithNext") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "HasTabStops", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_HasTabStops_Property")), new DisplayNameAttribute("HasTabStops") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "Indentation", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_Indentation_Property")), new DisplayNameAttribute("Indentation") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "ListId", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_ListId_Property")), new DisplayNameAttribute("ListId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "ListLevel", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_ListLevel_Property")), new DisplayNameAttribute("ListLevel") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "MirrorIndents", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_MirrorIndents_Property")), new DisplayNameAttribute("MirrorIndents") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "OverflowPunctuation", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_OverflowPunctuation_Property")), new DisplayNameAttribute("OverflowPunctuation") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "ParagraphAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_ParagraphAlignment_Property")), new DisplayNameAttribute("ParagraphAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "RightToLeft", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_RightToLeft_Property")), new DisplayNameAttribute("RightToLeft") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "Shading", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_Shading_Property")), new DisplayNameAttribute("Shading") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "SnapToGrid", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_SnapToGrid_Property")), new DisplayNameAttribute("SnapToGrid") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "Spacing", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_Spacing_Property")), new DisplayNameAttribute("Spacing") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "StartOnNextPage", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_StartOnNextPage_Property")), new DisplayNameAttribute("StartOnNextPage") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "SuppressAutoHyphens", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_SuppressAutoHyphens_Property")), new DisplayNameAttribute("SuppressAutoHyphens") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "SuppressLineNumbers", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_SuppressLineNumbers_Property")), new DisplayNameAttribute("SuppressLineNumbers") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "SuppressOverlap", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_SuppressOverlap_Property")), new DisplayNameAttribute("SuppressOverlap") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "TabStops", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_TabStops_Property")), new DisplayNameAttribute("TabStops") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "TextAlignment", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_TextAlignment_Property")), new DisplayNameAttribute("TextAlignment") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "TopLinePunctuation", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_TopLinePunctuation_Property")), new DisplayNameAttribute("TopLinePunctuation") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "WidowControl", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_WidowControl_Property")), new DisplayNameAttribute("WidowControl") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSettings", "WordWrap", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSettings_WordWrap_Property")), new DisplayNameAttribute("WordWrap") });
                // Three entries, AfterParagraph, BeforeParagraph and LineSpacing.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSpacingSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSpacingSettings", "AfterParagraph", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSpacingSettings_AfterParagraph_Property")), new DisplayNameAttribute("AfterParagraph") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSpacingSettings", "BeforeParagraph", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSpacingSettings_BeforeParagraph_Property")), new DisplayNameAttribute("BeforeParagraph") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphSpacingSettings", "LineSpacing", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphSpacingSettings_LineSpacing_Property")), new DisplayNameAttribute("LineSpacing") });
                // Five entries, one per settings group (character, cell, paragraph, row and
                // table).
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaSettings", "CharacterSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableAreaSettings_CharacterSettings_Property")), new DisplayNameAttribute("CharacterSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaSettings", "CellSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableAreaSettings_CellSettings_Property")), new DisplayNameAttribute("CellSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaSettings", "ParagraphSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableAreaSettings_ParagraphSettings_Property")), new DisplayNameAttribute("ParagraphSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaSettings", "RowSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableAreaSettings_RowSettings_Property")), new DisplayNameAttribute("RowSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaSettings", "TableSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableAreaSettings_TableSettings_Property")), new DisplayNameAttribute("TableSettings") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableAreaTableSettings", attribute);
                // Toolbox attribute only. TableBorderSettingsBase, a different name, gets member
                // entries next.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableBorderSettings", attribute);
                // Four entries, End, InsideHorizontal, InsideVertical and Start.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableBorderSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableBorderSettingsBase", "End", new Attribute[] { new DescriptionAttribute(SR.GetString("TableBorderSettingsBase_End_Property")), new DisplayNameAttribute("End") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableBorderSettingsBase", "InsideHorizontal", new Attribute[] { new DescriptionAttribute(SR.GetString("TableBorderSettingsBase_InsideHorizontal_Property")), new DisplayNameAttribute("InsideHorizontal") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableBorderSettingsBase", "InsideVertical", new Attribute[] { new DescriptionAttribute(SR.GetString("TableBorderSettingsBase_InsideVertical_Property")), new DisplayNameAttribute("InsideVertical") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableBorderSettingsBase", "Start", new Attribute[] { new DescriptionAttribute(SR.GetString("TableBorderSettingsBase_Start_Property")), new DisplayNameAttribute("Start") });
                // Two entries, one per diagonal direction.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellBorderSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellBorderSettings", "BottomRightToTopLeft", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellBorderSettings_BottomRightToTopLeft_Property")), new DisplayNameAttribute("BottomRightToTopLeft") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellBorderSettings", "BottomLeftToTopRight", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellBorderSettings_BottomLeftToTopRight_Property")), new DisplayNameAttribute("BottomLeftToTopRight") });
                // Four entries, Bottom, End, Start and Top.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellMargins", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellMargins", "Bottom", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellMargins_Bottom_Property")), new DisplayNameAttribute("Bottom") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellMargins", "End", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellMargins_End_Property")), new DisplayNameAttribute("End") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellMargins", "Start", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellMargins_Start_Property")), new DisplayNameAttribute("Start") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellMargins", "Top", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellMargins_Top_Property")), new DisplayNameAttribute("Top") });
                // Eight entries, from AssociatedHeaderCellIds to BorderResolutionFlags.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "AssociatedHeaderCellIds", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_AssociatedHeaderCellIds_Property")), new DisplayNameAttribute("AssociatedHeaderCellIds") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "ColumnSpan", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_ColumnSpan_Property")), new DisplayNameAttribute("ColumnSpan") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "FitText", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_FitText_Property")), new DisplayNameAttribute("FitText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "FlowDirection", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_FlowDirection_Property")), new DisplayNameAttribute("FlowDirection") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "HideMark", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_HideMark_Property")), new DisplayNameAttribute("HideMark") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "PreferredWidth", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_PreferredWidth_Property")), new DisplayNameAttribute("PreferredWidth") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "VerticalMerge", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_VerticalMerge_Property")), new DisplayNameAttribute("VerticalMerge") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableCellSettings", "BorderResolutionFlags", new Attribute[] { new DescriptionAttribute(SR.GetString("TableCellSettings_BorderResolutionFlags_Property")), new DisplayNameAttribute("BorderResolutionFlags") });
                // Six entries: Height, Hidden, and two width/count pairs for the leading and
                // trailing empty areas.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", "Height", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettings_Height_Property")), new DisplayNameAttribute("Height") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", "Hidden", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettings_Hidden_Property")), new DisplayNameAttribute("Hidden") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", "LeadingEmptyAreaPreferredWidth", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettings_LeadingEmptyAreaPreferredWidth_Property")), new DisplayNameAttribute("LeadingEmptyAreaPreferredWidth") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", "LeadingEmptyCellCount", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettings_LeadingEmptyCellCount_Property")), new DisplayNameAttribute("LeadingEmptyCellCount") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", "TrailingEmptyAreaPreferredWidth", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettings_TrailingEmptyAreaPreferredWidth_Property")), new DisplayNameAttribute("TrailingEmptyAreaPreferredWidth") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableRowSettings", "TrailingEmptyCellCount", new Attribute[] { new DescriptionAttribute(SR.GetString("TableRowSettings_TrailingEmptyCellCount_Property")), new DisplayNameAttribute("TrailingEmptyCellCount") });
                // Three entries, FloatingSettings, FlowDirection and PreferredWidth. The last two
                // are also registered on TableCellSettings under that type's keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettings", "FloatingSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableSettings_FloatingSettings_Property")), new DisplayNameAttribute("FloatingSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettings", "FlowDirection", new Attribute[] { new DescriptionAttribute(SR.GetString("TableSettings_FlowDirection_Property")), new DisplayNameAttribute("FlowDirection") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableSettings", "PreferredWidth", new Attribute[] { new DescriptionAttribute(SR.GetString("TableSettings_PreferredWidth_Property")), new DisplayNameAttribute("PreferredWidth") });
                // Eight entries. Height, Width and Wrap here use TextFrameSettings_ keys, separate
                // from the same names elsewhere.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "AnchorLock", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_AnchorLock_Property")), new DisplayNameAttribute("AnchorLock") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "DropCap", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_DropCap_Property")), new DisplayNameAttribute("DropCap") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "DropCapLines", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_DropCapLines_Property")), new DisplayNameAttribute("DropCapLines") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "Height", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_Height_Property")), new DisplayNameAttribute("Height") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "HorizontalPadding", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_HorizontalPadding_Property")), new DisplayNameAttribute("HorizontalPadding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "VerticalPadding", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_VerticalPadding_Property")), new DisplayNameAttribute("VerticalPadding") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "Width", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_Width_Property")), new DisplayNameAttribute("Width") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TextFrameSettings", "Wrap", new Attribute[] { new DescriptionAttribute(SR.GetString("TextFrameSettings_Wrap_Property")), new DisplayNameAttribute("Wrap") });
                // One entry, CharacterSettings, under CharacterStyle_CharacterSettings_Property.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterStyle", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.CharacterStyle", "CharacterSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("CharacterStyle_CharacterSettings_Property")), new DisplayNameAttribute("CharacterSettings") });
                // Thirteen entries under RichTextStyleBase_ keys, from Aliases to UnhideWhenUsed.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "Aliases", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_Aliases_Property")), new DisplayNameAttribute("Aliases") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "AutoRedefine", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_AutoRedefine_Property")), new DisplayNameAttribute("AutoRedefine") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "BasedOn", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_BasedOn_Property")), new DisplayNameAttribute("BasedOn") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "DisplayMode", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_DisplayMode_Property")), new DisplayNameAttribute("DisplayMode") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "Id", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_Id_Property")), new DisplayNameAttribute("Id") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "IsCustom", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_IsCustom_Property")), new DisplayNameAttribute("IsCustom") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "IsDefault", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_IsDefault_Property")), new DisplayNameAttribute("IsDefault") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "IsLocked", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_IsLocked_Property")), new DisplayNameAttribute("IsLocked") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "IsPrimary", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_IsPrimary_Property")), new DisplayNameAttribute("IsPrimary") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "LinkedStyle", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_LinkedStyle_Property")), new DisplayNameAttribute("LinkedStyle") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "Name", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_Name_Property")), new DisplayNameAttribute("Name") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "SortPriority", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_SortPriority_Property")), new DisplayNameAttribute("SortPriority") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextStyleBase", "UnhideWhenUsed", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextStyleBase_UnhideWhenUsed_Property")), new DisplayNameAttribute("UnhideWhenUsed") });
                // Two entries, IsFirstLevelBullet and Template.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListStyle", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListStyle", "IsFirstLevelBullet", new Attribute[] { new DescriptionAttribute(SR.GetString("ListStyle_IsFirstLevelBullet_Property")), new DisplayNameAttribute("IsFirstLevelBullet") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ListStyle", "Template", new Attribute[] { new DescriptionAttribute(SR.GetString("ListStyle_Template_Property")), new DisplayNameAttribute("Template") });
                // Three entries, CharacterSettings, NextParagraphStyleId and ParagraphSettings.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphStyle", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphStyle", "CharacterSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphStyle_CharacterSettings_Property")), new DisplayNameAttribute("CharacterSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphStyle", "NextParagraphStyleId", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphStyle_NextParagraphStyleId_Property")), new DisplayNameAttribute("NextParagraphStyleId") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ParagraphStyle", "ParagraphSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("ParagraphStyle_ParagraphSettings_Property")), new DisplayNameAttribute("ParagraphSettings") });
                // Three entries, AreaSpecificSettings, ColumnsInBand and RowsInBand.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableStyle", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableStyle", "AreaSpecificSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("TableStyle_AreaSpecificSettings_Property")), new DisplayNameAttribute("AreaSpecificSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableStyle", "ColumnsInBand", new Attribute[] { new DescriptionAttribute(SR.GetString("TableStyle_ColumnsInBand_Property")), new DisplayNameAttribute("ColumnsInBand") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.TableStyle", "RowsInBand", new Attribute[] { new DescriptionAttribute(SR.GetString("TableStyle_RowsInBand_Property")), new DisplayNameAttribute("RowsInBand") });
                // Ten entries under RichTextDocument_ keys, from DefaultAvailableStyles to
                // UnsupportedContentMessage.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "DefaultAvailableStyles", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_DefaultAvailableStyles_Property")), new DisplayNameAttribute("DefaultAvailableStyles") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "AggregateOffsetCount", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_AggregateOffsetCount_Property")), new DisplayNameAttribute("AggregateOffsetCount") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "AvailableStyles", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_AvailableStyles_Property")), new DisplayNameAttribute("AvailableStyles") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "CurrentVersion", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_CurrentVersion_Property")), new DisplayNameAttribute("CurrentVersion") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "IsReadOnly", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "RootNode", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_RootNode_Property")), new DisplayNameAttribute("RootNode") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "UndoManager", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_UndoManager_Property")), new DisplayNameAttribute("UndoManager") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "UnsupportedContentHandlingMode", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_UnsupportedContentHandlingMode_Property")), new DisplayNameAttribute("UnsupportedContentHandlingMode") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "UnsupportedContentHighlightSettings", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_UnsupportedContentHighlightSettings_Property")), new DisplayNameAttribute("UnsupportedContentHighlightSettings") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextDocument", "UnsupportedContentMessage", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextDocument_UnsupportedContentMessage_Property")), new DisplayNameAttribute("UnsupportedContentMessage") });
                // The only type in this table registered directly under the Documents namespace
                // rather than RichText or RichText.Serialization.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.Resources", attribute);
                // One entry, Customizer, whose key is Resources_Customizer_Property, built from
                // the simple type name as for every other type.
                builder.AddCustomAttributes("Infragistics.Documents.Resources", "Customizer", new Attribute[] { new DescriptionAttribute(SR.GetString("Resources_Customizer_Property")), new DisplayNameAttribute("Customizer") });
                // Four entries, StretchSize, RotationAngle and the two flip flags.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImageTransform", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImageTransform", "StretchSize", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextImageTransform_StretchSize_Property")), new DisplayNameAttribute("StretchSize") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImageTransform", "RotationAngle", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextImageTransform_RotationAngle_Property")), new DisplayNameAttribute("RotationAngle") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImageTransform", "FlipHorizontally", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextImageTransform_FlipHorizontally_Property")), new DisplayNameAttribute("FlipHorizontally") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextImageTransform", "FlipVertically", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextImageTransform_FlipVertically_Property")), new DisplayNameAttribute("FlipVertically") });
                // One entry, Instance, a member name also used by PlainTextSerializationProvider
                // under that type's own key.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.ImageSerializationProvider", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.ImageSerializationProvider", "Instance", new Attribute[] { new DescriptionAttribute(SR.GetString("ImageSerializationProvider_Instance_Property")), new DisplayNameAttribute("Instance") });
                // Two entries, CaseSensitive and Operator.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindCriteria", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindCriteria", "CaseSensitive", new Attribute[] { new DescriptionAttribute(SR.GetString("FindCriteria_CaseSensitive_Property")), new DisplayNameAttribute("CaseSensitive") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindCriteria", "Operator", new Attribute[] { new DescriptionAttribute(SR.GetString("FindCriteria_Operator_Property")), new DisplayNameAttribute("Operator") });
                // Three entries, HasMatch, MatchCount and Matches.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindResult", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindResult", "HasMatch", new Attribute[] { new DescriptionAttribute(SR.GetString("FindResult_HasMatch_Property")), new DisplayNameAttribute("HasMatch") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindResult", "MatchCount", new Attribute[] { new DescriptionAttribute(SR.GetString("FindResult_MatchCount_Property")), new DisplayNameAttribute("MatchCount") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindResult", "Matches", new Attribute[] { new DescriptionAttribute(SR.GetString("FindResult_Matches_Property")), new DisplayNameAttribute("Matches") });
                // One entry, Replacements.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ReplaceResult", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ReplaceResult", "Replacements", new Attribute[] { new DescriptionAttribute(SR.GetString("ReplaceResult_Replacements_Property")), new DisplayNameAttribute("Replacements") });
                // Three entries, Match, ReplacementText and ReplacementContent.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Replacement", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Replacement", "Match", new Attribute[] { new DescriptionAttribute(SR.GetString("Replacement_Match_Property")), new DisplayNameAttribute("Match") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Replacement", "ReplacementText", new Attribute[] { new DescriptionAttribute(SR.GetString("Replacement_ReplacementText_Property")), new DisplayNameAttribute("ReplacementText") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Replacement", "ReplacementContent", new Attribute[] { new DescriptionAttribute(SR.GetString("Replacement_ReplacementContent_Property")), new DisplayNameAttribute("ReplacementContent") });
                // Two entries, Span and Text.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindMatch", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindMatch", "Span", new Attribute[] { new DescriptionAttribute(SR.GetString("FindMatch_Span_Property")), new DisplayNameAttribute("Span") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.FindMatch", "Text", new Attribute[] { new DescriptionAttribute(SR.GetString("FindMatch_Text_Property")), new DisplayNameAttribute("Text") });
                // Toolbox attribute only, with no property entries.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.ColorInfoConverter", attribute);
                // Twelve entries under DocumentProperties_ keys, ending with LastModifiedBy,
                // Created and LastModified.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Author", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Author_Property")), new DisplayNameAttribute("Author") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Category", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Category_Property")), new DisplayNameAttribute("Category") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Comments", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Comments_Property")), new DisplayNameAttribute("Comments") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Company", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Company_Property")), new DisplayNameAttribute("Company") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Keywords", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Keywords_Property")), new DisplayNameAttribute("Keywords") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Manager", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Manager_Property")), new DisplayNameAttribute("Manager") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Status", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Status_Property")), new DisplayNameAttribute("Status") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Subject", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Subject_Property")), new DisplayNameAttribute("Subject") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Title", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Title_Property")), new DisplayNameAttribute("Title") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "LastModifiedBy", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_LastModifiedBy_Property")), new DisplayNameAttribute("LastModifiedBy") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "Created", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_Created_Property")), new DisplayNameAttribute("Created") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.DocumentProperties", "LastModified", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentProperties_LastModified_Property")), new DisplayNameAttribute("LastModified") });
                // One entry, IsShared.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextSettingsBase", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.RichTextSettingsBase", "IsShared", new Attribute[] { new DescriptionAttribute(SR.GetString("RichTextSettingsBase_IsShared_Property")), new DisplayNameAttribute("IsShared") });
                // The last type block: three entries, Description, Exception and RethrowException,
                // under DocumentLoadErrorEventArgs_ keys.
                attribute = ConstructToolboxBrowsableAttribute(isHostedInVS, vsSupportsToolboxBrowsableBehavior, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.DocumentLoadErrorEventArgs", attribute);
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.DocumentLoadErrorEventArgs", "Description", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentLoadErrorEventArgs_Description_Property")), new DisplayNameAttribute("Description") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.DocumentLoadErrorEventArgs", "Exception", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentLoadErrorEventArgs_Exception_Property")), new DisplayNameAttribute("Exception") });
                builder.AddCustomAttributes("Infragistics.Documents.RichText.Serialization.DocumentLoadErrorEventArgs", "RethrowException", new Attribute[] { new DescriptionAttribute(SR.GetString("DocumentLoadErrorEventArgs_RethrowException_Property")), new DisplayNameAttribute("RethrowException") });
                // Runs after every generated entry and before CreateTable, so anything the hook
                // adds becomes part of the table returned here.
                AddCustomAttributes(builder);
                // Turns the accumulated registrations into the table handed back to the host. A
                // new builder and table are made on every call, so later reads never see a
                // previous result.
                return builder.CreateTable();
            }
        }
        #endregion //Metadata
    }
}
