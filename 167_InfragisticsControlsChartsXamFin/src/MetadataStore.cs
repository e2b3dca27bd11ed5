/*
 * Supplies design-time metadata for a financial chart control and its helper types to a designer
 * host that asks for an AttributeTable through IProvideAttributeTable. Each read of AttributeTable
 * works out whether the host process is devenv.exe and starts a new AttributeTableBuilder. It then
 * gives every listed type a toolbox-visibility attribute, and every listed property a localized
 * description, a literal display name and, for chart properties, a shared category, before
 * returning the finished table. ConstructToolboxBrowsableAttribute chooses the toolbox attribute.
 * Depending on the host and on whether the static ToolboxBrowsableBehaviorType was found, it
 * builds one from a reflected enum value or uses the plain Yes or No instance. Types and members
 * are named by full-name strings, and the resource keys embed those same names, so a rename
 * touches several strings at once.
 */
using System;
using System.Linq;
using Microsoft.Windows.Design.Metadata;

namespace Infragistics.Controls.Charts.XamFinancialChartDesign
{
    /// <summary>
    /// Holds no instance state. The only shared state is the static byte values and the enum type
    /// found by reflection when the class is initialized, so every read of AttributeTable rebuilds
    /// all the metadata from nothing.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        /// <summary>
        /// Raw underlying values that are handed to Enum.ToObject, not enum members. Enum.ToObject
        /// does not check that a value is defined in the target enum. If that enum numbered its
        /// members differently, these bytes would quietly produce other or undefined members. Value
        /// 0 is used in a devenv.exe host that has the behavior enum when the caller does not ask
        /// to hide the type.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0;
        /// <summary>
        /// Value 1 is chosen only when the caller asks to hide the type and also allows it to be
        /// added to the toolbox by hand.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 1;
        /// <summary>
        /// Value 2 is chosen when the caller asks to hide the type without allowing a manual add.
        /// In a devenv.exe host with the behavior enum, each helper type registered in the getter
        /// lands here, because each passes hideFromToolbox true and couldBeAddedToToolboxManually
        /// false.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = 2;

        /// <summary>
        /// Runs once, when the class is initialized. It scans the exported types of the assembly
        /// that defines ToolboxBrowsableAttribute for the first type whose simple name is exactly
        /// ToolboxBrowsableBehavior, in any namespace. FirstOrDefault yields null when there is no
        /// such type. The getter turns that null into supportsToolboxBrowsableBehavior false, which
        /// keeps the enum branch of ConstructToolboxBrowsableAttribute, and its Enum.ToObject
        /// calls, from ever running with a null type.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType = typeof(Microsoft.Windows.Design.ToolboxBrowsableAttribute).Assembly.GetExportedTypes().Where(type => type.Name == "ToolboxBrowsableBehavior").FirstOrDefault();

        /// <summary>
        /// Maps the host and the caller's wishes to one ToolboxBrowsableAttribute. If the host is
        /// devenv.exe and the behavior enum exists, the hide and manual flags pick enum value 0, 1
        /// or 2. If the host is devenv.exe but the enum is missing, only hideFromToolbox counts and
        /// yields No or Yes. In any other host only shouldAddIfNotVS counts. For example, the chart
        /// passes hide false and manual false, which gives value 0, then Yes, then whatever its
        /// resource decides. A helper type passes hide true and manual false, which gives value 2,
        /// then No, then its resource.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            Attribute attr = null;
            object attrParam = null;

            // Both conditions are needed for the enum path. supportsToolboxBrowsableBehavior alone
            // is not enough, because outside devenv.exe the last branch uses only
            // shouldAddIfNotVS, whether or not the enum exists.
            if (supportsToolboxBrowsableBehavior && isVS)
            {
                // The combined test has to come before the plain hideFromToolbox test. Otherwise a
                // hidden type that may be added by hand would fall into the Disabled case and lose
                // its manual-add option.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // Enum.ToObject boxes the byte as a value of the reflected enum type. The
                    // result is typed as that enum, which the constructor lookup on the next step
                    // depends on.
                    attrParam = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if(hideFromToolbox)
                {
                    // Reached when hideFromToolbox is true and couldBeAddedToToolboxManually is
                    // false.
                    attrParam = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // When hideFromToolbox is false, couldBeAddedToToolboxManually is ignored, so
                    // a visible type gets value 0 whatever the manual flag says.
                    attrParam = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                if (attrParam != null)
                {
                    // Activator.CreateInstance selects a ToolboxBrowsableAttribute constructor
                    // from the runtime type of the enum argument. This works only if the attribute
                    // class has a constructor taking the reflected enum. If it has none, a
                    // MissingMethodException is thrown from inside the AttributeTable getter.
                    attr = (Attribute)Activator.CreateInstance(typeof(Microsoft.Windows.Design.ToolboxBrowsableAttribute), new object[] { attrParam });
                }
            }
            else if (isVS)
            {
                // Reached in devenv.exe when the behavior enum was not found. Here the manual flag
                // has no effect: a hidden type becomes ToolboxBrowsableAttribute.No and any other
                // becomes Yes.
                attr = hideFromToolbox ? Microsoft.Windows.Design.ToolboxBrowsableAttribute.No : Microsoft.Windows.Design.ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Reached in every host other than devenv.exe. hideFromToolbox and
                // couldBeAddedToToolboxManually are ignored, so even the helper types that are
                // hidden in devenv.exe become Yes here when their ShouldAddIfNotVisualStudio
                // resource is non-empty.
                attr = shouldAddIfNotVS ? Microsoft.Windows.Design.ToolboxBrowsableAttribute.Yes : Microsoft.Windows.Design.ToolboxBrowsableAttribute.No;
            }

            // In every branch above, attr is assigned before this point, and the getter places the
            // returned value straight into an attribute array.
            return attr;

        }

        #region IProvideAttributeTable Members

        /// <summary>
        /// The designer reads this property to get the metadata. The getter has side effects and
        /// does all the work each time it runs: it inspects the process, calls
        /// Utility.SendWebRequest and reads every resource string again. Nothing is cached between
        /// reads.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                // A new builder on every read means that two tables returned by separate reads
                // share no builder state.
                var builder = new AttributeTableBuilder();
                				// The host is identified only by the file name of the current
                				// process's main module.
				// String.Equals with no comparison argument is ordinal and case-sensitive. A main
				// module named "DEVENV.EXE", or any other host, therefore takes the non-IDE
				// branch, where only the ShouldAddIfNotVisualStudio resources decide visibility.
				bool isVS;
				// The using block disposes the Process object as soon as the module name has been
				// read. Only the resulting boolean is kept for the rest of the getter.
				using (var currentProcess = System.Diagnostics.Process.GetCurrentProcess())
					isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
				// True only when the static lookup found the behavior enum. This flag is what
				// keeps ConstructToolboxBrowsableAttribute away from Enum.ToObject when that type
				// is null.
				var supportsToolboxBrowsableBehavior = MetadataStore.ToolboxBrowsableBehaviorType != null;

                // The chart type is resolved at compile time here only so that its assembly can be
                // found. Every later type lookup and every helper type name refers to that same
                // assembly.
                var controlType = typeof(XamFinancialChart);
                var controlAssembly = controlType.Assembly;

                // The null set here is always overwritten before the value is used.
                Attribute controlToolboxAttribute = null;
                // Runs on every read of AttributeTable, before anything is added to the builder,
                // and passes the chart's assembly and the text Read attributes to
                // Utility.SendWebRequest. An exception thrown from this call would leave the
                // getter before any metadata is built.
                Utility.SendWebRequest(new RequestData(controlAssembly, "Read attributes"));
            // Assembly.GetType with a full-name string returns null when the assembly has no type
            // of that name. The value stored here replaces the compile-time type and is what
            // Utility.AddTelemetryAttributes receives a few steps later.
            controlType = controlAssembly.GetType("Infragistics.Controls.Charts.XamFinancialChart");

			// The chart is the only type registered with hideFromToolbox false. In devenv.exe with
			// the behavior enum it gets value 0. In devenv.exe without the enum it gets Yes. In
			// any other host it gets Yes only when the
			// XamFinancialChart_ShouldAddIfNotVisualStudio resource is neither null nor empty; the
			// text itself is never read, only whether it exists.
			controlToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(global::SR.GetString("XamFinancialChart_ShouldAddIfNotVisualStudio")));
            // This overload, with no member name, attaches the attributes to the type itself. The
            // type is named by its full-name string, so the string must match the chart's
            // namespace and class name exactly.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", new System.Attribute[]{controlToolboxAttribute});
			// Called after the chart's toolbox attribute has been added. Unlike the other calls,
			// it takes the Type object resolved from the assembly rather than a name string.
			Utility.AddTelemetryAttributes(builder, controlType);
            // Sets the pattern every chart property follows. The member name string must match a
            // chart property. The description comes from resource key
            // XamFinancialChart_<Property>_Property. The display name repeats the member name as a
            // literal, so it is not localized. The category is built from resource
            // XamFinancialChart_Properties. Renaming a chart property means changing the member
            // string, the display name literal and the resource key together.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "AlignsGridLinesToPixels", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_AlignsGridLinesToPixels_Property")),
				new System.ComponentModel.DisplayNameAttribute("AlignsGridLinesToPixels"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // Every chart property entry uses the same category resource and the same type-name
            // argument to CreateCategory. Changing that one resource text therefore moves all
            // chart properties into the new category together. The lookup and the CreateCategory
            // call are repeated for each property rather than done once.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Brushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Brushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("Brushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // ExcludedProperties and IncludedProperties are separate members, each with its own
            // description key. Removing one of them from the chart means removing only its own
            // entry here.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ExcludedProperties", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ExcludedProperties_Property")),
				new System.ComponentModel.DisplayNameAttribute("ExcludedProperties"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IncludedProperties", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IncludedProperties_Property")),
				new System.ComponentModel.DisplayNameAttribute("IncludedProperties"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // IsHorizontalZoomEnabled and IsVerticalZoomEnabled are registered one after the other
            // with matching key shapes. A further axis-specific flag would follow the same
            // XamFinancialChart_<Name>_Property form.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IsHorizontalZoomEnabled", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IsHorizontalZoomEnabled_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsHorizontalZoomEnabled"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IsVerticalZoomEnabled", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IsVerticalZoomEnabled_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsVerticalZoomEnabled"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ItemsSource", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ItemsSource_Property")),
				new System.ComponentModel.DisplayNameAttribute("ItemsSource"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // This Legend entry belongs to the chart type. The separate Legend entry further down
            // is keyed by the FinancialChartVisualData type name and reads its own
            // FinancialChartVisualData_Legend_Property resource, so the two never clash.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Legend", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Legend_Property")),
				new System.ComponentModel.DisplayNameAttribute("Legend"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // MarkerBrushes, MarkerMaxCount, MarkerOutlines and MarkerTypes each attach the same
            // three attributes with their own description keys. Adding a marker property means
            // adding a matching resource key, or its description lookup has nothing to find.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "MarkerBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_MarkerBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("MarkerBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "MarkerMaxCount", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_MarkerMaxCount_Property")),
				new System.ComponentModel.DisplayNameAttribute("MarkerMaxCount"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "MarkerOutlines", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_MarkerOutlines_Property")),
				new System.ComponentModel.DisplayNameAttribute("MarkerOutlines"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "MarkerTypes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_MarkerTypes_Property")),
				new System.ComponentModel.DisplayNameAttribute("MarkerTypes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Outlines", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Outlines_Property")),
				new System.ComponentModel.DisplayNameAttribute("Outlines"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // Each description is read through global::SR. The global:: prefix makes the compiler
            // resolve SR from the global namespace instead of any SR type inside
            // Infragistics.Controls.Charts.XamFinancialChartDesign.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Resolution", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Resolution_Property")),
				new System.ComponentModel.DisplayNameAttribute("Resolution"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The Subtitle entries through SubtitleMargin mirror the later Title entries property
            // by property: Alignment, FontFamily, FontSize, FontStretch, FontStyle, FontWeight,
            // Foreground and Margin. A property added to one group usually has a twin to register
            // in the other.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Subtitle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Subtitle_Property")),
				new System.ComponentModel.DisplayNameAttribute("Subtitle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontFamily", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleFontFamily_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleFontFamily"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontSize", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleFontSize_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleFontSize"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontStretch", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleFontStretch_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleFontStretch"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleFontStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleFontStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleFontWeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleFontWeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleFontWeight"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleForeground", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleForeground_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleForeground"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "SubtitleMargin", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_SubtitleMargin_Property")),
				new System.ComponentModel.DisplayNameAttribute("SubtitleMargin"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Thickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Thickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("Thickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // Start of the Title group that mirrors the Subtitle group above. The two groups
            // differ only in the Title or Subtitle prefix inside the member names, display names
            // and resource keys.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Title", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Title_Property")),
				new System.ComponentModel.DisplayNameAttribute("Title"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleFontFamily", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleFontFamily_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleFontFamily"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleFontSize", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleFontSize_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleFontSize"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleFontStretch", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleFontStretch_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleFontStretch"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleFontStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleFontStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleFontStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleFontWeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleFontWeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleFontWeight"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleForeground", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleForeground_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleForeground"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TitleMargin", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TitleMargin_Property")),
				new System.ComponentModel.DisplayNameAttribute("TitleMargin"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // ToolTips and ToolTipStyle are two members. ToolTipType, the third tooltip-related
            // member, is registered further down after the crosshair entries, so a search for all
            // tooltip metadata has to look in both places.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ToolTips", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ToolTips_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolTips"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ToolTipStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ToolTipStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolTipStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The four transition entries pair a duration with an easing function, for the general
            // transition and for the In transition. Each one gets a separate resource key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TransitionDuration", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TransitionDuration_Property")),
				new System.ComponentModel.DisplayNameAttribute("TransitionDuration"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TransitionEasingFunction", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TransitionEasingFunction_Property")),
				new System.ComponentModel.DisplayNameAttribute("TransitionEasingFunction"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TransitionInDuration", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TransitionInDuration_Property")),
				new System.ComponentModel.DisplayNameAttribute("TransitionInDuration"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TransitionInEasingFunction", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TransitionInEasingFunction_Property")),
				new System.ComponentModel.DisplayNameAttribute("TransitionInEasingFunction"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TrendLineBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TrendLineBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("TrendLineBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TrendLineThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TrendLineThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("TrendLineThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "TrendLineType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_TrendLineType_Property")),
				new System.ComponentModel.DisplayNameAttribute("TrendLineType"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "UnknownValuePlotting", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_UnknownValuePlotting_Property")),
				new System.ComponentModel.DisplayNameAttribute("UnknownValuePlotting"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "Viewport", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_Viewport_Property")),
				new System.ComponentModel.DisplayNameAttribute("Viewport"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "WindowRect", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_WindowRect_Property")),
				new System.ComponentModel.DisplayNameAttribute("WindowRect"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // From here the chart entries keep exactly the same three-attribute shape. Only the
            // member name, the display name literal and the resource key change from one call to
            // the next.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "DataChart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_DataChart_Property")),
				new System.ComponentModel.DisplayNameAttribute("DataChart"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "AnimateSeriesWhenAxisRangeChanges", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_AnimateSeriesWhenAxisRangeChanges_Property")),
				new System.ComponentModel.DisplayNameAttribute("AnimateSeriesWhenAxisRangeChanges"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The callout entries cover the member paths, the items source, the visibility flag
            // and the style-updating switch. CalloutStyleUpdatingEventEnabled has Callout in the
            // singular, unlike its neighbours, and that exact spelling must match in the member
            // string, the display name and the resource key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutsContentMemberPath", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutsContentMemberPath_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutsContentMemberPath"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutsItemsSource", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutsItemsSource_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutsItemsSource"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutsLabelMemberPath", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutsLabelMemberPath_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutsLabelMemberPath"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutStyleUpdatingEventEnabled", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutStyleUpdatingEventEnabled_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutStyleUpdatingEventEnabled"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutsVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutsVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutsVisible"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutsXMemberPath", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutsXMemberPath_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutsXMemberPath"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CalloutsYMemberPath", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CalloutsYMemberPath_Property")),
				new System.ComponentModel.DisplayNameAttribute("CalloutsYMemberPath"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The crosshair entries use key prefix XamFinancialChart_Crosshairs. The description
            // resource names must keep that plural form to match these lookups.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CrosshairsAnnotationEnabled", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CrosshairsAnnotationEnabled_Property")),
				new System.ComponentModel.DisplayNameAttribute("CrosshairsAnnotationEnabled"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CrosshairsDisplayMode", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CrosshairsDisplayMode_Property")),
				new System.ComponentModel.DisplayNameAttribute("CrosshairsDisplayMode"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CrosshairsSnapToData", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CrosshairsSnapToData_Property")),
				new System.ComponentModel.DisplayNameAttribute("CrosshairsSnapToData"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "FinalValueAnnotationsVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_FinalValueAnnotationsVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("FinalValueAnnotationsVisible"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IsSeriesHighlightingEnabled", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IsSeriesHighlightingEnabled_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsSeriesHighlightingEnabled"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ToolTipType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ToolTipType_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolTipType"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // Start of the X-axis group, which runs through XAxisTitleOpacity. The Y-axis group
            // that follows repeats the same list of properties in the same order with YAxis in
            // place of XAxis, so the two blocks can be edited side by side.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisExtent", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisExtent_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisExtent"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisInverted", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisInverted_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisInverted"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabel", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabel_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabel"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelAngle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelAngle_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelAngle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The label font entries for each axis come as FontFamily, FontSize, FontStretch,
            // FontStyle and FontWeight, the same order the Title and Subtitle groups use.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontFamily", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFontFamily_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFontFamily"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontSize", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFontSize_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFontSize"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontStretch", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFontStretch_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFontStretch"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFontStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFontStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFontWeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFontWeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFontWeight"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelForeground", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelForeground_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelForeground"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelHorizontalAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelHorizontalAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelHorizontalAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelMargin", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelMargin_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelMargin"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelOpacity", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelOpacity_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelOpacity"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelPadding", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelPadding_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelPadding"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelTextDecorations", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelTextDecorations_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelTextDecorations"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelTextWrapping", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelTextWrapping_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelTextWrapping"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelVerticalAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelVerticalAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelVerticalAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelVisibility", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelVisibility_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelVisibility"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The Major and Minor stroke entries each have a matching Thickness entry, and each
            // uses its own resource key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMajorStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMajorStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMajorStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMajorStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMajorStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMajorStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMinorStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMinorStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMinorStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMinorStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMinorStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMinorStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisStrip", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisStrip_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisStrip"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTickLength", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTickLength_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTickLength"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTickStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTickStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTickStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTickStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTickStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTickStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The axis title entries repeat the font, foreground, margin and opacity set used by
            // the axis labels, with Title in place of Label in every name and key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitle_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleAngle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleAngle_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleAngle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontFamily", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleFontFamily_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleFontFamily"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontSize", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleFontSize_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleFontSize"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontStretch", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleFontStretch_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleFontStretch"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleFontStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleFontStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleFontWeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleFontWeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleFontWeight"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleForeground", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleForeground_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleForeground"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleMargin", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleMargin_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleMargin"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisTitleOpacity", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisTitleOpacity_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisTitleOpacity"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // Start of the Y-axis group, matching the X-axis group above. It ends at
            // YAxisTitleOpacity.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisExtent", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisExtent_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisExtent"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisInverted", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisInverted_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisInverted"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabel", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabel_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabel"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelAngle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelAngle_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelAngle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontFamily", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFontFamily_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFontFamily"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontSize", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFontSize_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFontSize"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontStretch", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFontStretch_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFontStretch"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFontStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFontStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFontWeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFontWeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFontWeight"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelForeground", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelForeground_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelForeground"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelHorizontalAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelHorizontalAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelHorizontalAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelMargin", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelMargin_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelMargin"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelOpacity", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelOpacity_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelOpacity"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelPadding", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelPadding_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelPadding"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelTextDecorations", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelTextDecorations_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelTextDecorations"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelTextWrapping", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelTextWrapping_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelTextWrapping"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelVerticalAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelVerticalAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelVerticalAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelVisibility", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelVisibility_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelVisibility"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMajorStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMajorStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMajorStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMajorStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMajorStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMajorStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinorStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMinorStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMinorStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinorStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMinorStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMinorStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisStrip", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisStrip_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisStrip"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTickLength", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTickLength_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTickLength"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTickStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTickStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTickStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTickStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTickStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTickStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitle_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleAlignment", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleAlignment_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleAlignment"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleAngle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleAngle_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleAngle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontFamily", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleFontFamily_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleFontFamily"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontSize", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleFontSize_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleFontSize"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontStretch", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleFontStretch_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleFontStretch"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontStyle", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleFontStyle_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleFontStyle"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleFontWeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleFontWeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleFontWeight"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleForeground", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleForeground_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleForeground"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleMargin", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleMargin_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleMargin"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisTitleOpacity", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisTitleOpacity_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisTitleOpacity"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // YAxisLabelLocation has no X-axis counterpart in this table. The entries after it
            // return to pairs: label format and format specifiers for each axis.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelLocation", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelLocation_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelLocation"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // XAxisLabelFormat and XAxisLabelFormatSpecifiers are followed by the Y-axis versions
            // of the same two properties, each with its own key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFormat", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFormat_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFormat"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisLabelFormatSpecifiers", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisLabelFormatSpecifiers_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisLabelFormatSpecifiers"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFormat", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFormat_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFormat"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLabelFormatSpecifiers", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLabelFormatSpecifiers_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLabelFormatSpecifiers"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The remaining Y-axis entries, from YAxisAbbreviateLargeNumbers through
            // YAxisMinorInterval, are registered only for the Y axis. Only XAxisBreaks,
            // XAxisMaximumValue and XAxisMinimumValue appear for the X axis, near the end.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisAbbreviateLargeNumbers", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisAbbreviateLargeNumbers_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisAbbreviateLargeNumbers"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // Entries whose names start with Actual are registered exactly like the settable ones.
            // Nothing here makes a property read-only in the designer.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisActualMaximum", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisActualMaximum_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisActualMaximum"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisActualMinimum", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisActualMinimum_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisActualMinimum"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisInterval", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisInterval_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisInterval"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // YAxisIsLogarithmic and YAxisLogarithmBase are separate members with separate
            // descriptions. Each is a separate call, so either can be removed on its own.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisIsLogarithmic", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisIsLogarithmic_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisIsLogarithmic"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisLogarithmBase", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisLogarithmBase_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisLogarithmBase"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMaximumValue", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMaximumValue_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMaximumValue"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinimumValue", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMinimumValue_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMinimumValue"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMinorInterval", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMinorInterval_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMinorInterval"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // NegativeBrushes and NegativeOutlines follow the Brushes and Outlines pattern used
            // earlier, each with its own resource key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "NegativeBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_NegativeBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("NegativeBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "NegativeOutlines", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_NegativeOutlines_Property")),
				new System.ComponentModel.DisplayNameAttribute("NegativeOutlines"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // CustomIndicatorNames is described on the chart. The CustomIndicatorNameCollection
            // type, registered later, gets only a toolbox attribute and no member descriptions.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "CustomIndicatorNames", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_CustomIndicatorNames_Property")),
				new System.ComponentModel.DisplayNameAttribute("CustomIndicatorNames"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The chart's ChartType entry reads XamFinancialChart_ChartType_Property.
            // FinancialChartToolbar's ChartType, registered later, reads
            // FinancialChartToolbar_ChartType_Property, so the two can carry different text.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ChartType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ChartType_Property")),
				new System.ComponentModel.DisplayNameAttribute("ChartType"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorNegativeBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorNegativeBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorNegativeBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // IndicatorTypes is also described on FinancialChartToolbar further down, under that
            // type's own resource key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorTypes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorTypes_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorTypes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IsToolbarVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IsToolbarVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsToolbarVisible"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IsWindowSyncedToVisibleRange", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IsWindowSyncedToVisibleRange_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsWindowSyncedToVisibleRange"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The overlay entries, OverlayBrushes, OverlayOutlines, OverlayThickness and
            // OverlayTypes, use the same brushes, outlines, thickness and types naming as the
            // indicator and volume groups.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "OverlayBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_OverlayBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("OverlayBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "OverlayOutlines", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_OverlayOutlines_Property")),
				new System.ComponentModel.DisplayNameAttribute("OverlayOutlines"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "OverlayThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_OverlayThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("OverlayThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "OverlayTypes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_OverlayTypes_Property")),
				new System.ComponentModel.DisplayNameAttribute("OverlayTypes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // VolumeType here is the chart's property. FinancialChartToolbar also gets a
            // VolumeType entry with its own key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "VolumeBrushes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_VolumeBrushes_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeBrushes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "VolumeOutlines", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_VolumeOutlines_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeOutlines"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "VolumeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_VolumeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "VolumeType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_VolumeType_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeType"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // XAxisMode and YAxisMode are adjacent, while ZoomSliderType follows as its own entry.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMode", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMode_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMode"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "YAxisMode", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_YAxisMode_Property")),
				new System.ComponentModel.DisplayNameAttribute("YAxisMode"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ZoomSliderType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ZoomSliderType_Property")),
				new System.ComponentModel.DisplayNameAttribute("ZoomSliderType"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // ActualRangeSelectorOptions and the later RangeSelectorOptions are separate members
            // and need separate resource keys.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ActualRangeSelectorOptions", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ActualRangeSelectorOptions_Property")),
				new System.ComponentModel.DisplayNameAttribute("ActualRangeSelectorOptions"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorDisplayTypes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorDisplayTypes_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorDisplayTypes"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The indicator period entries, Long, Short, Signal and Smoothing periods plus the
            // multiplier and the plain period, are all individual chart properties with individual
            // descriptions.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorLongPeriod", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorLongPeriod_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorLongPeriod"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorMultiplier", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorMultiplier_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorMultiplier"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorPeriod", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorPeriod_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorPeriod"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorShortPeriod", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorShortPeriod_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorShortPeriod"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorSignalPeriod", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorSignalPeriod_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorSignalPeriod"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IndicatorSmoothingPeriod", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IndicatorSmoothingPeriod_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorSmoothingPeriod"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "RangeSelectorOptions", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_RangeSelectorOptions_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeSelectorOptions"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // FinancialChartLegend and IsLegendVisible are distinct from the Legend entry near the
            // top. All three sit in the same shared chart category.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "FinancialChartLegend", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_FinancialChartLegend_Property")),
				new System.ComponentModel.DisplayNameAttribute("FinancialChartLegend"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "IsLegendVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_IsLegendVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsLegendVisible"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The zoom slider X-axis stroke entries form a pair: a brush-like stroke and its
            // thickness.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ZoomSliderXAxisMajorStroke", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ZoomSliderXAxisMajorStroke_Property")),
				new System.ComponentModel.DisplayNameAttribute("ZoomSliderXAxisMajorStroke"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "ZoomSliderXAxisMajorStrokeThickness", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_ZoomSliderXAxisMajorStrokeThickness_Property")),
				new System.ComponentModel.DisplayNameAttribute("ZoomSliderXAxisMajorStrokeThickness"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // XAxisBreaks, XAxisMaximumValue and XAxisMinimumValue are the last chart property
            // entries. Everything after them registers other types from the same assembly.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisBreaks", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisBreaks_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisBreaks"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMaximumValue", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMaximumValue_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMaximumValue"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            // The chart's section ends with this entry. No later call adds attributes to
            // XamFinancialChart.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.XamFinancialChart", "XAxisMinimumValue", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("XamFinancialChart_XAxisMinimumValue_Property")),
				new System.ComponentModel.DisplayNameAttribute("XAxisMinimumValue"),
				DesignMetadataHelper.CreateCategory(global::SR.GetString("XamFinancialChart_Properties"), "Infragistics.Controls.Charts.XamFinancialChart")});
            
                var finenumpickerType = controlAssembly.GetType("Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData");

                Attribute finenumpickerToolboxAttribute = null;

			// Helper types are registered with hideFromToolbox true and
			// couldBeAddedToToolboxManually false. In devenv.exe this gives enum value 2, or
			// ToolboxBrowsableAttribute.No when the enum is missing. In any other host the
			// FinancialChartEnumPickerVisualData_ShouldAddIfNotVisualStudio resource alone decides
			// between Yes and No.
			finenumpickerToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartEnumPickerVisualData_ShouldAddIfNotVisualStudio")));
            // Registered by full-name string, like the chart. The resolved Type in the local
            // variable above is not passed to the builder.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", new System.Attribute[]{finenumpickerToolboxAttribute});
            // Helper-type members get only a description and a display name. No CreateCategory
            // attribute is attached, so these properties are not put in the chart's shared
            // category. Description keys take the form <HelperType>_<Property>_Property.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Items", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_Items_Property")),
				new System.ComponentModel.DisplayNameAttribute("Items")});
            // The key and the display name both use the singular SelectedItem. The collection
            // picker below uses SelectedItems instead.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "SelectedItem", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_SelectedItem_Property")),
				new System.ComponentModel.DisplayNameAttribute("SelectedItem")});
            // Left, Top, Width and Height are registered for several visual-data types. Each is
            // separated by its type-name argument and its type-prefixed resource key, so these
            // four entries describe only the enum picker's own members.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Left", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_Left_Property")),
				new System.ComponentModel.DisplayNameAttribute("Left")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Top", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_Top_Property")),
				new System.ComponentModel.DisplayNameAttribute("Top")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Width", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_Width_Property")),
				new System.ComponentModel.DisplayNameAttribute("Width")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "Height", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_Height_Property")),
				new System.ComponentModel.DisplayNameAttribute("Height")});
            // The last member entry for the enum picker. The collection picker block starts right
            // after.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumPickerVisualData", "IsVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumPickerVisualData_IsVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsVisible")});
            
                var finchartEnumCollectionPickerVisualDataType = controlAssembly.GetType("Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData");

                Attribute finchartEnumCollectionPickerVisualDataToolboxAttribute = null;

			// Same arguments as the enum picker, so its toolbox visibility is decided the same
			// way. Only the ShouldAddIfNotVisualStudio resource key checked outside devenv.exe
			// differs.
			finchartEnumCollectionPickerVisualDataToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_ShouldAddIfNotVisualStudio")));
            // The type-level toolbox attribute is registered before the member entries, in the
            // same order used for every type in this getter.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", new System.Attribute[]{finchartEnumCollectionPickerVisualDataToolboxAttribute});
            // Collection picker members reuse the two-attribute helper pattern, keyed by
            // FinancialChartEnumCollectionPickerVisualData_<Property>_Property.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "Items", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_Items_Property")),
				new System.ComponentModel.DisplayNameAttribute("Items")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "SelectedItems", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_SelectedItems_Property")),
				new System.ComponentModel.DisplayNameAttribute("SelectedItems")});
            // The Picker prefix marks position and size entries separate from the plain Width and
            // Height entries further down. All of them are distinct members and need their own
            // resource keys.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("PickerLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("PickerTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerWidth", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerWidth_Property")),
				new System.ComponentModel.DisplayNameAttribute("PickerWidth")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "PickerHeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_PickerHeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("PickerHeight")});
            // The Button position and size entries come in the same Left, Top, Width, Height order
            // as the Picker entries.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonWidth", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonWidth_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonWidth")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "ButtonHeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_ButtonHeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonHeight")});
            // Width, Height and IsVisible appear again here under the collection picker's type
            // name. The builder keeps them apart from the enum picker's members of the same names.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "Width", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_Width_Property")),
				new System.ComponentModel.DisplayNameAttribute("Width")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "Height", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_Height_Property")),
				new System.ComponentModel.DisplayNameAttribute("Height")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "IsVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_IsVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsVisible")});
            // IsPickerVisible is separate from IsVisible just above, and each has its own
            // description resource.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartEnumCollectionPickerVisualData", "IsPickerVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartEnumCollectionPickerVisualData_IsPickerVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsPickerVisible")});
            
                var finchartrangesVisualData = controlAssembly.GetType("Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData");

                Attribute finchartrangesVisualDataToolboxAttribute = null;

			// The range selector visual data uses the same hidden, no-manual-add arguments as the
			// other helper types. Outside devenv.exe its own ShouldAddIfNotVisualStudio resource
			// decides.
			finchartrangesVisualDataToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartRangeSelectorVisualData_ShouldAddIfNotVisualStudio")));
            // Type-level registration for FinancialChartRangeSelectorVisualData, before its member
            // entries.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", new System.Attribute[]{finchartrangesVisualDataToolboxAttribute});
            // Range selector visual-data members follow the two-attribute helper pattern, with
            // keys prefixed FinancialChartRangeSelectorVisualData.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "From", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_From_Property")),
				new System.ComponentModel.DisplayNameAttribute("From")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "To", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_To_Property")),
				new System.ComponentModel.DisplayNameAttribute("To")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonsVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonsVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonsVisible")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "IsVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_IsVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsVisible")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_FromLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("FromLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_FromTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("FromTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ToLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ToTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToTop")});
            // ButtonLabels, ButtonsChecked and the plural Button position and size entries are
            // collection-named members. They are described once each, not once per button.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonLabels", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonLabels_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonLabels")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonsChecked", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonsChecked_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonsChecked")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonLefts", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonLefts_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonLefts")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonTops", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonTops_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonTops")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonWidths", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonWidths_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonWidths")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ButtonHeights", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ButtonHeights_Property")),
				new System.ComponentModel.DisplayNameAttribute("ButtonHeights")});
            // Left, Top, Width and Height for the range selector visual data. The FromWidth,
            // FromHeight, ToWidth and ToHeight entries that follow are separate members.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Left", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_Left_Property")),
				new System.ComponentModel.DisplayNameAttribute("Left")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Top", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_Top_Property")),
				new System.ComponentModel.DisplayNameAttribute("Top")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Width", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_Width_Property")),
				new System.ComponentModel.DisplayNameAttribute("Width")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "Height", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_Height_Property")),
				new System.ComponentModel.DisplayNameAttribute("Height")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromWidth", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_FromWidth_Property")),
				new System.ComponentModel.DisplayNameAttribute("FromWidth")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromHeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_FromHeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("FromHeight")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToWidth", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ToWidth_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToWidth")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToHeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ToHeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToHeight")});
            // FromVisible and ToVisible are the last members registered for this type.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "FromVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_FromVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("FromVisible")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartRangeSelectorVisualData", "ToVisible", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelectorVisualData_ToVisible_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToVisible")});
            
                var finchartToolbarVisualDataType = controlAssembly.GetType("Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData");

                Attribute finchartToolbarVisualDataToolboxAttribute = null;

			// Toolbar visual data is hidden in devenv.exe like the other helper types. Its
			// non-devenv visibility reads
			// FinancialChartToolbarVisualData_ShouldAddIfNotVisualStudio.
			finchartToolbarVisualDataToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartToolbarVisualData_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData", new System.Attribute[]{finchartToolbarVisualDataToolboxAttribute});
            // ChartTypePicker and RangeSelector are the only two members described for the toolbar
            // visual data.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData", "ChartTypePicker", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbarVisualData_ChartTypePicker_Property")),
				new System.ComponentModel.DisplayNameAttribute("ChartTypePicker")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartToolbarVisualData", "RangeSelector", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbarVisualData_RangeSelector_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeSelector")});
            
                var finchartVisualDataType = controlAssembly.GetType("Infragistics.Controls.Charts.VisualData.FinancialChartVisualData");

                Attribute finchartVisualDataToolboxAttribute = null;

			// The top-level visual-data type gets the same hidden toolbox treatment as its parts.
			finchartVisualDataToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartVisualData_ShouldAddIfNotVisualStudio")));
            // Type-level registration for FinancialChartVisualData by its full-name string.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", new System.Attribute[]{finchartVisualDataToolboxAttribute});
            // The part entries MainChart, VolumeChart, IndicatorCharts, Toolbar and ZoomChart come
            // first. The position and size entries for those parts and the legend follow.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "MainChart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_MainChart_Property")),
				new System.ComponentModel.DisplayNameAttribute("MainChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "VolumeChart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_VolumeChart_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeChart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "IndicatorCharts", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_IndicatorCharts_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorCharts")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "Toolbar", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_Toolbar_Property")),
				new System.ComponentModel.DisplayNameAttribute("Toolbar")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ZoomChart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ZoomChart_Property")),
				new System.ComponentModel.DisplayNameAttribute("ZoomChart")});
            // Each part's Left and Top entries are separate members with separate keys.
            // IndicatorChartLefts and IndicatorChartTops are the plural forms for the indicator
            // charts.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "MainChartLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_MainChartLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("MainChartLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "MainChartTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_MainChartTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("MainChartTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "VolumeChartLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_VolumeChartLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeChartLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "VolumeChartTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_VolumeChartTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeChartTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "IndicatorChartLefts", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_IndicatorChartLefts_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorChartLefts")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "IndicatorChartTops", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_IndicatorChartTops_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorChartTops")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ZoomChartLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ZoomChartLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("ZoomChartLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ZoomChartTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ZoomChartTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("ZoomChartTop")});
            // The toolbar and the legend each get Left, Top, Width and Height entries. The other
            // parts get only Left and Top here.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ToolbarLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolbarLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ToolbarTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolbarTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarWidth", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ToolbarWidth_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolbarWidth")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "ToolbarHeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_ToolbarHeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("ToolbarHeight")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendLeft", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_LegendLeft_Property")),
				new System.ComponentModel.DisplayNameAttribute("LegendLeft")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendTop", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_LegendTop_Property")),
				new System.ComponentModel.DisplayNameAttribute("LegendTop")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendWidth", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_LegendWidth_Property")),
				new System.ComponentModel.DisplayNameAttribute("LegendWidth")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "LegendHeight", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_LegendHeight_Property")),
				new System.ComponentModel.DisplayNameAttribute("LegendHeight")});
            // This Legend member belongs to FinancialChartVisualData and is described by
            // FinancialChartVisualData_Legend_Property, apart from the chart's Legend.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.VisualData.FinancialChartVisualData", "Legend", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartVisualData_Legend_Property")),
				new System.ComponentModel.DisplayNameAttribute("Legend")});
            
                var indDispTypeCollectionType = controlAssembly.GetType("Infragistics.Controls.Charts.IndicatorDisplayTypeCollection");

                Attribute indDispTypeCollectionToolboxAttribute = null;

			// The indicator display type collection receives only the type-level toolbox
			// attribute. No member descriptions are registered for it.
			indDispTypeCollectionToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("IndicatorDisplayTypeCollection_ShouldAddIfNotVisualStudio")));
            // Registered by full-name string like every other type in this getter.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.IndicatorDisplayTypeCollection", new System.Attribute[]{indDispTypeCollectionToolboxAttribute});
            
                var indDispTypeType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartCustomIndicatorHandler");

                Attribute indDispTypeToolboxAttribute = null;

			// Registered with the same hidden arguments as the other helper types, and without any
			// member entries.
			indDispTypeToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartCustomIndicatorHandler_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartCustomIndicatorHandler", new System.Attribute[]{indDispTypeToolboxAttribute});
            
                var cusIndArgsType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs");

                Attribute cusIndArgsToolboxAttribute = null;

			// The custom indicator arguments type is hidden the same way. Unlike the handler just
			// above, it also gets member descriptions.
			cusIndArgsToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartCustomIndicatorArgs_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", new System.Attribute[]{cusIndArgsToolboxAttribute});
            // Index, IndicatorInfo and Series are described with keys prefixed
            // FinancialChartCustomIndicatorArgs. They get no category attribute.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", "Index", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartCustomIndicatorArgs_Index_Property")),
				new System.ComponentModel.DisplayNameAttribute("Index")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", "IndicatorInfo", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartCustomIndicatorArgs_IndicatorInfo_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorInfo")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartCustomIndicatorArgs", "Series", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartCustomIndicatorArgs_Series_Property")),
				new System.ComponentModel.DisplayNameAttribute("Series")});
            
                var finRangesCollectionType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartRangeSelectorOptionCollection");

                Attribute finRangesCollectionToolboxAttribute = null;

			// The range selector option collection gets a toolbox attribute only.
			finRangesCollectionToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartRangeSelectorOptionCollection_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelectorOptionCollection", new System.Attribute[]{finRangesCollectionToolboxAttribute});
            
                var finoverlayTypeCollectionType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialOverlayTypeCollection");

                Attribute finoverlayTypeCollectionToolboxAttribute = null;

			// The overlay type collection gets a toolbox attribute only. Its non-devenv visibility
			// reads FinancialOverlayTypeCollection_ShouldAddIfNotVisualStudio.
			finoverlayTypeCollectionToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialOverlayTypeCollection_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialOverlayTypeCollection", new System.Attribute[]{finoverlayTypeCollectionToolboxAttribute});
            
                var finindicatorTypeCollectionType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialIndicatorTypeCollection");

                Attribute finindicatorTypeCollectionToolboxAttribute = null;

			// The indicator type collection gets a toolbox attribute only, chosen the same way.
			finindicatorTypeCollectionToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialIndicatorTypeCollection_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialIndicatorTypeCollection", new System.Attribute[]{finindicatorTypeCollectionToolboxAttribute});
            
                var finchartToolbarType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartToolbar");

                Attribute finchartToolbarToolboxAttribute = null;

			// The toolbar control is hidden in devenv.exe like the helper types, even though it
			// carries many member descriptions below.
			finchartToolbarToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartToolbar_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", new System.Attribute[]{finchartToolbarToolboxAttribute});
            // IndicatorTypes and OverlayTypes on the toolbar use FinancialChartToolbar-prefixed
            // keys, separate from the chart's entries of the same names.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "IndicatorTypes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_IndicatorTypes_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorTypes")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "OverlayTypes", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_OverlayTypes_Property")),
				new System.ComponentModel.DisplayNameAttribute("OverlayTypes")});
            // RangeStart, RangeEnd, SelectionStart and SelectionEnd are also registered on
            // FinancialChartRangeSelector below, each type with its own resource keys.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "RangeStart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_RangeStart_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeStart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "RangeEnd", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_RangeEnd_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeEnd")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "SelectionStart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_SelectionStart_Property")),
				new System.ComponentModel.DisplayNameAttribute("SelectionStart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "SelectionEnd", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_SelectionEnd_Property")),
				new System.ComponentModel.DisplayNameAttribute("SelectionEnd")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "RangeSelectorOptions", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_RangeSelectorOptions_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeSelectorOptions")});
            // The two command entries, IndicatorMenuItemCommand and ChartTypeMenuItemCommand,
            // describe the toolbar's properties. The command types themselves are registered at
            // the end with toolbox attributes only.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "IndicatorMenuItemCommand", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_IndicatorMenuItemCommand_Property")),
				new System.ComponentModel.DisplayNameAttribute("IndicatorMenuItemCommand")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "ChartTypeMenuItemCommand", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_ChartTypeMenuItemCommand_Property")),
				new System.ComponentModel.DisplayNameAttribute("ChartTypeMenuItemCommand")});
            // TrendLineType, VolumeType and ChartType on the toolbar match chart property names
            // but read toolbar-specific descriptions.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "TrendLineType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_TrendLineType_Property")),
				new System.ComponentModel.DisplayNameAttribute("TrendLineType")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "VolumeType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_VolumeType_Property")),
				new System.ComponentModel.DisplayNameAttribute("VolumeType")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartToolbar", "ChartType", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartToolbar_ChartType_Property")),
				new System.ComponentModel.DisplayNameAttribute("ChartType")});
            
                var finchartRangesType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartRangeSelector");

                Attribute finchartRangesToolboxAttribute = null;

			// The range selector control gets the hidden helper arguments. Outside devenv.exe its
			// own resource key decides visibility.
			finchartRangesToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartRangeSelector_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelector", new System.Attribute[]{finchartRangesToolboxAttribute});
            // The range and selection bounds are described for the range selector under
            // FinancialChartRangeSelector-prefixed keys.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelector", "RangeStart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelector_RangeStart_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeStart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelector", "RangeEnd", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelector_RangeEnd_Property")),
				new System.ComponentModel.DisplayNameAttribute("RangeEnd")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelector", "SelectionStart", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelector_SelectionStart_Property")),
				new System.ComponentModel.DisplayNameAttribute("SelectionStart")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelector", "SelectionEnd", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelector_SelectionEnd_Property")),
				new System.ComponentModel.DisplayNameAttribute("SelectionEnd")});
            // Options is the only collection-style member described for the range selector. It is
            // named differently from the toolbar's RangeSelectorOptions, and each has its own key.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartRangeSelector", "Options", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartRangeSelector_Options_Property")),
				new System.ComponentModel.DisplayNameAttribute("Options")});
            
                var cusIndNameCollectionType = controlAssembly.GetType("Infragistics.Controls.Charts.CustomIndicatorNameCollection");

                Attribute cusIndNameCollectionToolboxAttribute = null;

			// The custom indicator name collection gets only a toolbox attribute.
			cusIndNameCollectionToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("CustomIndicatorNameCollection_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.CustomIndicatorNameCollection", new System.Attribute[]{cusIndNameCollectionToolboxAttribute});
            
                var finchartIndicatorMenuItemType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem");

                Attribute finchartIndicatorMenuItemToolboxAttribute = null;

			// The indicator menu item is hidden the same way as the other helper types. It is the
			// last type that also gets member descriptions.
			finchartIndicatorMenuItemToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartIndicatorMenuItem_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", new System.Attribute[]{finchartIndicatorMenuItemToolboxAttribute});
            // Content, Indentation, Label, Type and IsChecked are described with
            // FinancialChartIndicatorMenuItem-prefixed keys and no category.
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Content", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartIndicatorMenuItem_Content_Property")),
				new System.ComponentModel.DisplayNameAttribute("Content")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Indentation", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartIndicatorMenuItem_Indentation_Property")),
				new System.ComponentModel.DisplayNameAttribute("Indentation")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Label", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartIndicatorMenuItem_Label_Property")),
				new System.ComponentModel.DisplayNameAttribute("Label")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "Type", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartIndicatorMenuItem_Type_Property")),
				new System.ComponentModel.DisplayNameAttribute("Type")});
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItem", "IsChecked", new System.Attribute[] {
				new System.ComponentModel.DescriptionAttribute(global::SR.GetString("FinancialChartIndicatorMenuItem_IsChecked_Property")),
				new System.ComponentModel.DisplayNameAttribute("IsChecked")});
            
                var chartIndicatorMenuItemsType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItems");

                Attribute chartIndicatorMenuItemsToolboxAttribute = null;

			// The menu item collection type gets only a toolbox attribute.
			chartIndicatorMenuItemsToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartIndicatorMenuItems_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItems", new System.Attribute[]{chartIndicatorMenuItemsToolboxAttribute});
            
                var finchartTypeMenuItemCommandType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartTypeMenuItemCommand");

                Attribute finchartTypeMenuItemCommandToolboxAttribute = null;

			// The chart-type menu command gets only a toolbox attribute.
			finchartTypeMenuItemCommandToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartTypeMenuItemCommand_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartTypeMenuItemCommand", new System.Attribute[]{finchartTypeMenuItemCommandToolboxAttribute});
            
                var finchartIndMenuItemCommandType = controlAssembly.GetType("Infragistics.Controls.Charts.FinancialChartIndicatorMenuItemCommand");

                Attribute finchartIndMenuItemCommandToolboxAttribute = null;

			// The last type registration. The indicator menu command gets only a toolbox
			// attribute, chosen from the same hidden arguments.
			finchartIndMenuItemCommandToolboxAttribute = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(global::SR.GetString("FinancialChartIndicatorMenuItemCommand_ShouldAddIfNotVisualStudio")));
            DesignMetadataHelper.AddCustomAttributes(builder, "Infragistics.Controls.Charts.FinancialChartIndicatorMenuItemCommand", new System.Attribute[]{finchartIndMenuItemCommandToolboxAttribute});
                // CreateTable is called only after every type and member entry has been added.
                // Every read of the property returns a table built from scratch.
                return builder.CreateTable();
            }
        }

        #endregion
    }
}
