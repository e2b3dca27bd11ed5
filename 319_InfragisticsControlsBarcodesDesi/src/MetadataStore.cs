/*
 * Supplies design-time metadata for the barcode control library, covering toolbox visibility,
 * toolbox grouping and property-grid text. The metadata is delivered through the AttributeTable
 * getter, which the design host reads via IProvideAttributeTable. The getter first works out two
 * facts: whether the host process is devenv.exe, and whether the extensibility assembly exports a
 * ToolboxBrowsableBehavior enum. It then visits each type by its full-name string. For each type
 * it asks ConstructToolboxBrowsableAttribute for a visibility attribute and attaches it, along
 * with a description, a display name and usually a category for each listed property. Nothing is
 * cached, so every read of the property repeats the process check and rebuilds the whole table.
 */
using System;
using System.Windows.Controls;
using System.Windows;
using System.Windows.Media;
using System.Windows.Ink;
using System.Windows.Media.Animation;
using System.Windows.Media.Effects;
using System.Windows.Media.Media3D;
using System.Windows.Shell;
using System.Windows.Media.TextFormatting;
 
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
 
namespace Infragistics.Controls.BarcodesDesign
{
    /// <summary>
    /// Implements IProvideAttributeTable, the interface the design host queries for an
    /// AttributeTable. All the type and member names this table covers are held as strings, so a
    /// misspelled type or property name compiles without error. Such a name only shows up when the
    /// host applies the table.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Looked up once, when the class is first initialised, by scanning the exported types of
        /// the assembly that defines ToolboxBrowsableAttribute. The match is on the simple type
        /// name only, and the first match wins. The field stays null when that assembly exports no
        /// type with this name. The getter reads that null as "the three-state behavior constructor
        /// is unavailable" and falls back to the plain Yes/No attributes.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type => type.Name == "ToolboxBrowsableBehavior");
 
        //Attribute's construction is hardcoded because using reflection to retrieve attributes values is ugly and wouldn't be any better.
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;    // ToolboxBrowsableBehavior.AddedByDefault,
        /// <summary>
        /// Enum.ToObject turns these raw bytes into members of the reflected enum without checking
        /// that the value is defined. Each byte must therefore equal the underlying value of the
        /// member named in its trailing comment. If one drifts, the attribute silently carries a
        /// different or undefined behavior instead of failing.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;        // ToolboxBrowsableBehavior.CanBeAdded,
        /// <summary>
        /// Selected when a type is hidden and may not be added manually. In the getter this is the
        /// result for every hidden type, because every call passes false for manual addition.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = 2;          // ToolboxBrowsableBehavior.Disabled;
 
        /// <summary>
        /// Maps the host and the wanted visibility to one attribute instance, with three outcomes.
        /// Inside devenv.exe with the reflected enum available, the result is a freshly built
        /// ToolboxBrowsableAttribute carrying a behavior value. Inside devenv.exe without the enum,
        /// the result is the shared Yes or No instance chosen by hideFromToolbox. Outside
        /// devenv.exe, hideFromToolbox is ignored entirely and only shouldAddIfNotVS decides.
        /// Example: isVS=true, supports=true, hide=true, manual=false gives Disabled. The same
        /// arguments with isVS=false and shouldAddIfNotVS=true give Yes.
        /// </summary>
        private static System.Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            System.Attribute attr = null;
            Object behavior = null;
            // Both conditions are needed for the three-state path. The constructor call further
            // down passes the enum value as an object, and that value can only be produced when
            // the reflected type was found.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // Manual addition is only considered for hidden types. With hide=false the manual
                // flag is ignored, and the else branch always selects AddedByDefault.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    // Reached when hide=true and manual=false, which yields the Disabled member.
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    //shouldAddByDefaultToToolbox (no specific need to set this by hand)
                    behavior = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }
 
                // Activator.CreateInstance picks the ToolboxBrowsableAttribute constructor that
                // accepts the boxed enum value. This overload is not called directly in source
                // because its parameter type is only known through reflection.
                if (behavior != null)
                    attr = (System.Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), new object[] { behavior });
            }
            else if (isVS)
            {
                // Reached inside devenv.exe when the reflected enum is missing. Only the two-state
                // static instances are available here, so the CanBeAdded and Disabled distinction
                // collapses into No. For example, hide=true gives No whatever the manual flag
                // says.
                attr = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Outside devenv.exe, toolbox visibility follows only shouldAddIfNotVS. In the
                // getter that flag comes from whether the type's toolbox-category resource string
                // is non-empty. A visible control therefore drops out of a non-devenv toolbox if
                // its category string resolves to empty.
                attr = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }
            // Can be one of the static Yes/No singletons. The same instance may therefore be
            // attached to several types in the table, and callers must not mutate it.
            return attr;
        }
 
        /// <summary>
        /// Builds a complete AttributeTable from scratch on every get. Callers that read it
        /// repeatedly pay for a process query and some eighty resource lookups each time.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                System.Attribute attr = null;
                bool isVS;
                // The Process object is disposed right after reading its main module name, so no
                // process handle outlives the check. string.Equals(string) compares ordinally and
                // case-sensitively, so only the exact lowercase "devenv.exe" counts as the
                // devenv.exe host.
                using (System.Diagnostics.Process currentProcess = System.Diagnostics.Process.GetCurrentProcess())
                    isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // Computed once per table build and passed to every
                // ConstructToolboxBrowsableAttribute call. As a result, all types in one table
                // take the same kind of attribute: the reflected-enum kind or the plain Yes/No
                // kind.
                bool supportsTBB = ToolboxBrowsableBehaviorType != null;
                // Collects type-level and member-level attributes. Nothing is applied until
                // CreateTable at the end of the getter.
                var builder = new AttributeTableBuilder();
                // Visible control pattern: hide=false and manual=false. Inside devenv.exe this
                // gives AddedByDefault, or Yes without the enum. Outside devenv.exe it gives Yes
                // only when the "BarcodesAssetLibrary" resource string is non-empty. The same
                // pattern recurs for each toolbox-visible barcode control further down.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                // The type-level call attaches the visibility attribute and a
                // ToolboxCategoryAttribute together. The category text is the same resource string
                // that decided visibility outside devenv.exe, so a visible control and its toolbox
                // group stay tied to one resource entry.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                // Member-level attributes follow a fixed key scheme. The description resource key
                // is "<TypeName>_<PropertyName>_Property". The display name is the literal
                // property name. The category comes from DesignMetadataHelper.CreateCategory,
                // built from the "<TypeName>_Properties" resource and the type's full name.
                // Renaming a property means updating the member string, the display name and the
                // resource key together.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "ShouldGenerateChecksum", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_ShouldGenerateChecksum_Property")), new DisplayNameAttribute("ShouldGenerateChecksum"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "ShowText", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_ShowText_Property")), new DisplayNameAttribute("ShowText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "XDimension", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                // IsValid, Data, ErrorMessageText and Stretch are declared again here for this
                // control, even though the same four names are also declared on XamBarcode. Each
                // control's category and description therefore come from its own "<TypeName>_…"
                // resources.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "IsValid", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "Data", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode", "Stretch", new DescriptionAttribute(SR.GetString("XamInterleaved2Of5Barcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamInterleaved2Of5Barcode_Properties"), "Infragistics.Controls.Barcodes.XamInterleaved2Of5Barcode"));
                // Hidden type pattern: hide=true and manual=false. Inside devenv.exe this gives
                // Disabled, or No without the enum. Outside devenv.exe, the shouldAddIfNotVS
                // argument alone decides the result. No ToolboxCategoryAttribute is added for
                // hidden types of this kind.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                // Only the visibility attribute is attached at type level. The property attributes
                // that follow still give this type's members descriptions and categories in the
                // property grid.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGridBarcode", attr);
                // XamGridBarcode lists only the three layout-related properties, BarsFillMode,
                // WidthToHeightRatio and XDimension. Data, IsValid and similar properties are
                // described on the other types instead.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGridBarcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamGridBarcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGridBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGridBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGridBarcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamGridBarcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGridBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGridBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGridBarcode", "XDimension", new DescriptionAttribute(SR.GetString("XamGridBarcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGridBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGridBarcode"));
                // Hidden like XamGridBarcode. The attribute is rebuilt rather than reused, so in
                // the reflected-enum path each hidden type receives its own attribute instance.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamBarcode", attr);
                // XamBarcode carries the four common properties under its own
                // "XamBarcode_Properties" category.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcode_Properties"), "Infragistics.Controls.Barcodes.XamBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamBarcode", "Data", new DescriptionAttribute(SR.GetString("XamBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcode_Properties"), "Infragistics.Controls.Barcodes.XamBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcode_Properties"), "Infragistics.Controls.Barcodes.XamBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcode_Properties"), "Infragistics.Controls.Barcodes.XamBarcode"));
                // Visible control with the same arguments as XamInterleaved2Of5Barcode. It
                // therefore gets the same visibility outcome and the same toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                // CodeType is specific to this control and is listed first among its properties.
                // Its description comes from "XamGs1DataBarBarcode_CodeType_Property".
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "CodeType", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_CodeType_Property")), new DisplayNameAttribute("CodeType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "ShowText", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_ShowText_Property")), new DisplayNameAttribute("ShowText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "XDimension", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "Data", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamGs1DataBarBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamGs1DataBarBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamGs1DataBarBarcode_Properties"), "Infragistics.Controls.Barcodes.XamGs1DataBarBarcode"));
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                // XamPdf417Barcode exposes the largest set of layout and encoding properties here,
                // namely Rows, Columns, ErrorCorrectionLevel, AspectRatio,
                // UseMinimumErrorCorrectionLevel and EncodingMode. These appear ahead of the
                // shared rendering properties, and each uses the same key scheme.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "Rows", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_Rows_Property")), new DisplayNameAttribute("Rows"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "Columns", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_Columns_Property")), new DisplayNameAttribute("Columns"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "ErrorCorrectionLevel", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_ErrorCorrectionLevel_Property")), new DisplayNameAttribute("ErrorCorrectionLevel"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "AspectRatio", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_AspectRatio_Property")), new DisplayNameAttribute("AspectRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "UseMinimumErrorCorrectionLevel", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_UseMinimumErrorCorrectionLevel_Property")), new DisplayNameAttribute("UseMinimumErrorCorrectionLevel"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "EncodingMode", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_EncodingMode_Property")), new DisplayNameAttribute("EncodingMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "XDimension", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "IsValid", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "Data", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamPdf417Barcode", "Stretch", new DescriptionAttribute(SR.GetString("XamPdf417Barcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamPdf417Barcode_Properties"), "Infragistics.Controls.Barcodes.XamPdf417Barcode"));
                // Hidden type with no member attributes at all. Only its toolbox visibility is
                // set.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Gf256", attr);
                // Hidden type. Its single described member follows on the next calls.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.GfArithmetics", attr);
                // Gets no category argument, unlike the control properties. The designer shows it
                // with a description and display name but without a DesignMetadataHelper category.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.GfArithmetics", "GfInstance", new DescriptionAttribute(SR.GetString("GfArithmetics_GfInstance_Property")), new DisplayNameAttribute("GfInstance"));
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "ShowText", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_ShowText_Property")), new DisplayNameAttribute("ShowText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "XDimension", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "Data", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamRoyalMailBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamRoyalMailBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamRoyalMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamRoyalMailBarcode"));
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                // The QR-specific properties run from ErrorCorrectionLevel through
                // EciHeaderDisplayMode and come before the shared rendering properties. Each reads
                // its description from "XamQRCodeBarcode_<Name>_Property".
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "ErrorCorrectionLevel", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_ErrorCorrectionLevel_Property")), new DisplayNameAttribute("ErrorCorrectionLevel"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "SizeVersion", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_SizeVersion_Property")), new DisplayNameAttribute("SizeVersion"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "EncodingMode", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_EncodingMode_Property")), new DisplayNameAttribute("EncodingMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "EciNumber", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_EciNumber_Property")), new DisplayNameAttribute("EciNumber"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "Fnc1Mode", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_Fnc1Mode_Property")), new DisplayNameAttribute("Fnc1Mode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "ApplicationIndicator", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_ApplicationIndicator_Property")), new DisplayNameAttribute("ApplicationIndicator"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "EciHeaderDisplayMode", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_EciHeaderDisplayMode_Property")), new DisplayNameAttribute("EciHeaderDisplayMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "XDimension", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "Data", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamQRCodeBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamQRCodeBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamQRCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamQRCodeBarcode"));
                // The automation peer type is hidden from the toolbox. Its Barcode, IsReadOnly and
                // Value members still get categorized descriptions from the
                // "XamBarcodeAutomationPeer_…" resources.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer", attr);
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer", "Barcode", new DescriptionAttribute(SR.GetString("XamBarcodeAutomationPeer_Barcode_Property")), new DisplayNameAttribute("Barcode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcodeAutomationPeer_Properties"), "Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer", "IsReadOnly", new DescriptionAttribute(SR.GetString("XamBarcodeAutomationPeer_IsReadOnly_Property")), new DisplayNameAttribute("IsReadOnly"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcodeAutomationPeer_Properties"), "Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer", "Value", new DescriptionAttribute(SR.GetString("XamBarcodeAutomationPeer_Value_Property")), new DisplayNameAttribute("Value"), DesignMetadataHelper.CreateCategory(SR.GetString("XamBarcodeAutomationPeer_Properties"), "Infragistics.Controls.Barcodes.AutomationPeers.XamBarcodeAutomationPeer"));
                // Hidden type with visibility only and no member attributes.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.ResourceHelper", attr);
                // Hidden type. Its Row, Column, RowSpan and ColSpan members get descriptions and
                // display names but no category.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Module", attr);
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Module", "Row", new DescriptionAttribute(SR.GetString("Module_Row_Property")), new DisplayNameAttribute("Row"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Module", "Column", new DescriptionAttribute(SR.GetString("Module_Column_Property")), new DisplayNameAttribute("Column"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Module", "RowSpan", new DescriptionAttribute(SR.GetString("Module_RowSpan_Property")), new DisplayNameAttribute("RowSpan"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Module", "ColSpan", new DescriptionAttribute(SR.GetString("Module_ColSpan_Property")), new DisplayNameAttribute("ColSpan"));
                // Combines hide=true with a non-VS visibility flag taken from
                // "BarcodesSupportingControlsAssetLibrary". Inside devenv.exe the grid is hidden,
                // as Disabled or No. Outside devenv.exe it shows when that resource string is
                // non-empty.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(SR.GetString("BarcodesSupportingControlsAssetLibrary")));
                // Although hidden inside devenv.exe, the grid still gets a
                // ToolboxCategoryAttribute for the supporting-controls group. That group is the
                // one used when the grid is shown by the non-VS branch.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.BarcodeGrid", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesSupportingControlsAssetLibrary")));
                // The column and row definition properties are described without a category
                // argument, as for the other non-control types.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.BarcodeGrid", "ColumnsDefinition", new DescriptionAttribute(SR.GetString("BarcodeGrid_ColumnsDefinition_Property")), new DisplayNameAttribute("ColumnsDefinition"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.BarcodeGrid", "RowsDefinition", new DescriptionAttribute(SR.GetString("BarcodeGrid_RowsDefinition_Property")), new DisplayNameAttribute("RowsDefinition"));
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                // The MaxiCode-specific members Mode, PostalCode, ServiceClass and Country come
                // first. XamMaxiCodeBarcode lists no BarsFillMode, WidthToHeightRatio or
                // XDimension entries, so only the four common properties follow.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "Mode", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_Mode_Property")), new DisplayNameAttribute("Mode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "PostalCode", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_PostalCode_Property")), new DisplayNameAttribute("PostalCode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "ServiceClass", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_ServiceClass_Property")), new DisplayNameAttribute("ServiceClass"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "Country", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_Country_Property")), new DisplayNameAttribute("Country"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "Data", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamMaxiCodeBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamMaxiCodeBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamMaxiCodeBarcode_Properties"), "Infragistics.Controls.Barcodes.XamMaxiCodeBarcode"));
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "CodeType", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_CodeType_Property")), new DisplayNameAttribute("CodeType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "ShowText", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_ShowText_Property")), new DisplayNameAttribute("ShowText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "XDimension", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "Data", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamEanUpcBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamEanUpcBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamEanUpcBarcode_Properties"), "Infragistics.Controls.Barcodes.XamEanUpcBarcode"));
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                // Extended and ShouldGenerateChecksum are listed only for this control and
                // XamInterleaved2Of5Barcode (checksum), each under its own type's resource keys.
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "Extended", new DescriptionAttribute(SR.GetString("XamCode39Barcode_Extended_Property")), new DisplayNameAttribute("Extended"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "ShouldGenerateChecksum", new DescriptionAttribute(SR.GetString("XamCode39Barcode_ShouldGenerateChecksum_Property")), new DisplayNameAttribute("ShouldGenerateChecksum"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "ShowText", new DescriptionAttribute(SR.GetString("XamCode39Barcode_ShowText_Property")), new DisplayNameAttribute("ShowText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamCode39Barcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamCode39Barcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "XDimension", new DescriptionAttribute(SR.GetString("XamCode39Barcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "IsValid", new DescriptionAttribute(SR.GetString("XamCode39Barcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "Data", new DescriptionAttribute(SR.GetString("XamCode39Barcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamCode39Barcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode39Barcode", "Stretch", new DescriptionAttribute(SR.GetString("XamCode39Barcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode39Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode39Barcode"));
                // Hidden event-args type. Its NewData member is described without a category.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.DataChangedEventArgs", attr);
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.DataChangedEventArgs", "NewData", new DescriptionAttribute(SR.GetString("DataChangedEventArgs_NewData_Property")), new DisplayNameAttribute("NewData"));
                // Hidden type with visibility only.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Code39Encoder", attr);
                // Visible control in the main barcode toolbox group.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "CodeType", new DescriptionAttribute(SR.GetString("XamCode128Barcode_CodeType_Property")), new DisplayNameAttribute("CodeType"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "ShowText", new DescriptionAttribute(SR.GetString("XamCode128Barcode_ShowText_Property")), new DisplayNameAttribute("ShowText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamCode128Barcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamCode128Barcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "XDimension", new DescriptionAttribute(SR.GetString("XamCode128Barcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "IsValid", new DescriptionAttribute(SR.GetString("XamCode128Barcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "Data", new DescriptionAttribute(SR.GetString("XamCode128Barcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamCode128Barcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamCode128Barcode", "Stretch", new DescriptionAttribute(SR.GetString("XamCode128Barcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamCode128Barcode_Properties"), "Infragistics.Controls.Barcodes.XamCode128Barcode"));
                // Same arrangement as BarcodeGrid. The panel is hidden inside devenv.exe but
                // categorized under the supporting-controls group. Outside devenv.exe it is shown
                // only when that group's resource string is non-empty.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(SR.GetString("BarcodesSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.MaxiCodeModulesPanel", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesSupportingControlsAssetLibrary")));
                // Visible control in the main barcode toolbox group. It lists no type-specific
                // properties ahead of the shared rendering and data properties.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, false, false, !String.IsNullOrEmpty(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", attr, new ToolboxCategoryAttribute(SR.GetString("BarcodesAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "BarsFillMode", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_BarsFillMode_Property")), new DisplayNameAttribute("BarsFillMode"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "WidthToHeightRatio", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_WidthToHeightRatio_Property")), new DisplayNameAttribute("WidthToHeightRatio"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "XDimension", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_XDimension_Property")), new DisplayNameAttribute("XDimension"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "IsValid", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_IsValid_Property")), new DisplayNameAttribute("IsValid"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "Data", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_Data_Property")), new DisplayNameAttribute("Data"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "ErrorMessageText", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_ErrorMessageText_Property")), new DisplayNameAttribute("ErrorMessageText"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.XamIntelligentMailBarcode", "Stretch", new DescriptionAttribute(SR.GetString("XamIntelligentMailBarcode_Stretch_Property")), new DisplayNameAttribute("Stretch"), DesignMetadataHelper.CreateCategory(SR.GetString("XamIntelligentMailBarcode_Properties"), "Infragistics.Controls.Barcodes.XamIntelligentMailBarcode"));
                // Hidden type with visibility only.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Gs1Helper", attr);
                // Hidden type with visibility only. It is the last entry before the table is
                // produced.
                attr = ConstructToolboxBrowsableAttribute(isVS, supportsTBB, true, false, !String.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Barcodes.Gf64", attr);
                // Freezes everything registered on the builder into the table returned to the
                // host. Any type or member added after this call would not be part of the returned
                // table.
                return builder.CreateTable();
            }
        }
    }
}
