/*
 * Builds the design-time attribute table for the timeline control types, which a designer host
 * reads through the IProvideAttributeTable.AttributeTable getter. Each read of that getter first
 * checks whether the current process's main module is devenv.exe. It also notes whether the
 * ToolboxBrowsableBehavior enum was found by reflection. It then registers toolbox visibility,
 * toolbox categories, descriptions, display names, type converters and property-grid categories
 * for each type and property, naming each one by its full string name.
 * ConstructToolboxBrowsableAttribute turns the host facts and per-type flags into one toolbox
 * attribute, and AddCustomAttributes adds the new-item type lists last, just before the builder
 * produces the table.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Linq;
using System.Text;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;

using System.Windows;
using System.Windows.Media;

using System.Windows.Media.Animation;


namespace Infragistics.Controls.Timelines.XamTimelineDesign
{
    /// <summary>
    /// Serves as the attribute table provider. It keeps no instance state, so every AttributeTable
    /// read starts from a fresh AttributeTableBuilder. The only state shared between reads is the
    /// three static enum values and the reflected ToolboxBrowsableBehaviorType.
    /// </summary>
    internal class MetadataStore : IProvideAttributeTable
    {
        #region Private fields
        /// <summary>
        /// Underlying value passed to Enum.ToObject when a type should appear in the toolbox by
        /// default. It is used only when hideFromToolbox is false and the behavior enum exists; in
        /// AttributeTable that happens only for XamTimeline.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_AddedByDefault = 0x00;
        /// <summary>
        /// Underlying value chosen when a type is hidden but couldBeAddedToToolboxManually is true.
        /// No call in AttributeTable passes that combination, so this value is reached only if a
        /// registration that passes true for both flags is added.
        /// </summary>
        private static byte _toolBoxBrowsableBehavior_CanBeAdded = 0x01;
        /// <summary>
        /// Underlying value chosen for a hidden type that may not be added manually. Every hidden
        /// registration below gets it when the behavior enum is present. All three values must
        /// match the enum's members, because Enum.ToObject does not check that a value is defined.
        /// </summary>
        private static byte _toolBoxBrowsableBehaviur_Disabled = 0x2;
        #endregion //Private fields

        /// <summary>
        /// Evaluated once, when the class is first used. It scans the public types of the assembly
        /// that defines ToolboxBrowsableAttribute for one whose simple name is exactly
        /// ToolboxBrowsableBehavior. FirstOrDefault yields null when no such type exists, and that
        /// null makes ConstructToolboxBrowsableAttribute fall back to the plain Yes/No attributes.
        /// Matching ignores the namespace, so the first exported type with that name is taken.
        /// </summary>
        internal static Type ToolboxBrowsableBehaviorType =
            typeof(ToolboxBrowsableAttribute).Assembly.GetExportedTypes().FirstOrDefault(type =>
                                                                                          type.Name ==
                                                                                          "ToolboxBrowsableBehavior");
        /// <summary>
        /// Chooses the toolbox attribute for one type from the host facts and three per-type flags.
        /// In devenv.exe with the enum, it wraps an enum value in a new ToolboxBrowsableAttribute.
        /// In devenv.exe without the enum, it returns No or Yes according to hideFromToolbox. In
        /// any other host only shouldAddIfNotVS counts. Example: isVS true, enum present, hide
        /// true, manual false gives the 0x2 attribute. Example: isVS false, shouldAddIfNotVS true
        /// gives Yes, even for a type hidden in devenv.exe.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS, bool supportsToolboxBrowsableBehavior, bool hideFromToolbox, bool couldBeAddedToToolboxManually, bool shouldAddIfNotVS)
        {
            Attribute attr = null;
            // Holds the boxed enum value, and only the first branch sets it. The other two
            // branches use the shared static Yes and No instances and never read this variable.
            object toolboxBrowsableValue = null;


            // Both conditions are needed. Outside devenv.exe the enum form is not used even when
            // the enum type was found. Inside devenv.exe the enum form needs the reflected type to
            // be non-null, because Enum.ToObject requires an actual enum Type.
            if (supportsToolboxBrowsableBehavior && isVS)
            {


                // Order matters here. The combined test must come before the plain hideFromToolbox
                // test, or a hidden type that may be added manually would fall into the disabled
                // case. Traced: hide true and manual true gives 0x01; hide true and manual false
                // gives 0x2; hide false gives 0x00 whatever manual is.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                    toolboxBrowsableValue = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehavior_CanBeAdded);
                else if (hideFromToolbox)
                    toolboxBrowsableValue = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_Disabled);
                else
                    toolboxBrowsableValue = Enum.ToObject(ToolboxBrowsableBehaviorType, _toolBoxBrowsableBehaviur_AddedByDefault);

                // The attribute is created through Activator.CreateInstance because the enum is
                // available here only as a reflected Type, so no constructor call can name it at
                // compile time. ToolboxBrowsableAttribute must therefore have a public constructor
                // that accepts that enum.
                if (toolboxBrowsableValue != null)
                    attr = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute), toolboxBrowsableValue);              
            }
            else if (isVS)
            {
                // This is devenv.exe without the behavior enum, where only the two-state attribute
                // exists. couldBeAddedToToolboxManually plays no part, and a hidden type simply
                // gets No.
                attr = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // This is any other host. The result depends only on shouldAddIfNotVS, which
                // AttributeTable derives from whether a category string is non-empty. A type with
                // a non-empty category therefore shows in such a host's toolbox even though it is
                // hidden in devenv.exe.
                attr = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }
            
            // The result is either one of the shared static Yes/No instances or a newly created
            // attribute. AttributeTable passes it straight to the builder.
            return attr;
        }

        #region IProvideAttributeTable Members

        /// <summary>
        /// The table is rebuilt on every read. The process check, every attribute instance and
        /// every SR.GetString call run again, and a new table is returned. Types and properties are
        /// named by string, so renaming or moving one in the control code requires changing the
        /// matching string here; the compiler does not check these names.
        /// </summary>
        public AttributeTable AttributeTable
        {
            get
            {
                bool isVS;
                // The Process object is disposed right after the read, because only the main
                // module's file name is needed from it.
                using (Process currentProcess = Process.GetCurrentProcess())
                    isVS = currentProcess.MainModule.ModuleName.Equals("devenv.exe");
                // This reads the static field set when the class was first used, so the value is
                // the same for every read within one process.
                bool supportsToolboxBrowsableBehavior = MetadataStore.ToolboxBrowsableBehaviorType != null;


                // One builder collects every registration below. Nothing becomes visible until
                // CreateTable at the end, so all registrations, including those made in
                // AddCustomAttributes, must happen before that call.
                AttributeTableBuilder builder = new AttributeTableBuilder();

                // The same variable is reused for every type. Each block reassigns it right before
                // its own AddCustomAttributes call, so moving a registration above its assignment
                // would attach the previous type's attribute instead.
                Attribute toolboxBrowsable = null;

                // This is the pattern for supporting controls that carry a toolbox category:
                // hideFromToolbox is true and couldBeAddedToToolboxManually is false.
                // shouldAddIfNotVS is true only when SR.GetString returns non-empty text for the
                // category key. Traced: in devenv.exe with the enum the type gets the 0x2 value;
                // in devenv.exe without it, No; elsewhere Yes if that text is non-empty, otherwise
                // No.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                // Registers the toolbox attribute together with a ToolboxCategoryAttribute built
                // from the same key's text. The category shown and the visibility outside
                // devenv.exe both depend on that one string.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisThumb",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );


                // This is the pattern for types with no toolbox category. string.IsNullOrEmpty of
                // the empty literal is true, so the last argument is false, and outside devenv.exe
                // the type always gets ToolboxBrowsableAttribute.No. In devenv.exe it gets the 0x2
                // value or No, exactly as a categorized hidden type does.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                // Only the toolbox attribute is registered for this type; it gets no
                // ToolboxCategoryAttribute, unlike the categorized blocks.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.StripeGroup",
                    toolboxBrowsable);

                // This overload targets a property: the second string names a member of the type.
                // The description is the text SR.GetString returns for a key built as
                // TypeName_PropertyName_Property, and the display name is the literal property
                // name. Each property registration below follows this scheme.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.StripeGroup", "UnitOffset",
                                            new DescriptionAttribute( SR.GetString("StripeGroup_UnitOffset_Property")),
                                            new DisplayNameAttribute("UnitOffset")
                    );


                // EventDetails follows the categorized pattern. SR.GetString is called once for
                // the visibility flag and again for the category, so both calls must return the
                // same text for the visibility and the category to agree.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventDetails",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );


                // EventControl uses the uncategorized pattern, yet it carries more property
                // registrations than most types below.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl",
                    toolboxBrowsable);

                // Time, Duration, Title and Details on EventControl also get
                // TypeConverterAttribute with StringConverter. The property grid therefore treats
                // their values as plain text rather than using whatever converter the property's
                // own type would supply.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "Time",
                                            new DescriptionAttribute( SR.GetString("EventControl_Time_Property")),
                                            new DisplayNameAttribute("Time"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                // Duration gets the same three attributes as Time. The description key differs
                // only in its property part.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "Duration",
                                            new DescriptionAttribute( SR.GetString("EventControl_Duration_Property")),
                                            new DisplayNameAttribute("Duration"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                // Title's text converter matches the one registered for Title on EventEntry,
                // XamTimeline, TimelineSeries and TimelineLegend further down.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "Title",
                                            new DescriptionAttribute( SR.GetString("EventControl_Title_Property")),
                                            new DisplayNameAttribute("Title"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "Details",
                                            new DescriptionAttribute( SR.GetString("EventControl_Details_Property")),
                                            new DisplayNameAttribute("Details"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                // From Fill onward, the EventControl properties get only a description and a
                // display name, so their editors are whatever their own types provide.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "Fill",
                                            new DescriptionAttribute( SR.GetString("EventControl_Fill_Property")),
                                            new DisplayNameAttribute("Fill")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "Stroke",
                                            new DescriptionAttribute( SR.GetString("EventControl_Stroke_Property")),
                                            new DisplayNameAttribute("Stroke")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "HollowFill",
                                            new DescriptionAttribute( SR.GetString("EventControl_HollowFill_Property")),
                                            new DisplayNameAttribute("HollowFill")
                    );
                // FormattedText, PointStringFormat and SpanStringFormat are registered without a
                // converter, unlike the text-like properties above.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "FormattedText",
                                            new DescriptionAttribute( SR.GetString("EventControl_FormattedText_Property")),
                                            new DisplayNameAttribute("FormattedText")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "PointStringFormat",
                                            new DescriptionAttribute( SR.GetString("EventControl_PointStringFormat_Property")),
                                            new DisplayNameAttribute("PointStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "SpanStringFormat",
                                            new DescriptionAttribute( SR.GetString("EventControl_SpanStringFormat_Property")),
                                            new DisplayNameAttribute("SpanStringFormat")
                    );
                // EventEntry is registered here as a property of EventControl, and again further
                // down as a type in its own right with its own properties.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventControl", "EventEntry",
                                            new DescriptionAttribute( SR.GetString("EventControl_EventEntry_Property")),
                                            new DisplayNameAttribute("EventEntry")
                    );


                // Title joins the categorized, hidden group, so its visibility in a non-devenv.exe
                // host follows the supporting-controls category text.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Title",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );


                // NumericTimeSeries is uncategorized and hidden. Its three properties mirror those
                // registered for DateTimeSeries further down, with their own keys.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeSeries",
                    toolboxBrowsable);

                // Entries, MinTime and MaxTime get descriptions only. Each key starts with
                // NumericTimeSeries, so these descriptions stay separate from the DateTimeSeries
                // ones.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeSeries", "Entries",
                                            new DescriptionAttribute( SR.GetString("NumericTimeSeries_Entries_Property")),
                                            new DisplayNameAttribute("Entries")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeSeries", "MinTime",
                                            new DescriptionAttribute( SR.GetString("NumericTimeSeries_MinTime_Property")),
                                            new DisplayNameAttribute("MinTime")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeSeries", "MaxTime",
                                            new DescriptionAttribute( SR.GetString("NumericTimeSeries_MaxTime_Property")),
                                            new DisplayNameAttribute("MaxTime")
                    );


                // RangeAxis is uncategorized and hidden. Its properties cover tick marks, labels,
                // panes and ActualUnit.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis",
                    toolboxBrowsable);

                // Tick-mark, label and pane settings each come as a Show flag paired with a Style
                // property. Both halves of each pair are registered separately, and each needs its
                // own key for SR.GetString to supply a description.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "ShowMajorTickMarks",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_ShowMajorTickMarks_Property")),
                                            new DisplayNameAttribute("ShowMajorTickMarks")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "MajorTickMarkStyle",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_MajorTickMarkStyle_Property")),
                                            new DisplayNameAttribute("MajorTickMarkStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "ShowMinorTickMarks",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_ShowMinorTickMarks_Property")),
                                            new DisplayNameAttribute("ShowMinorTickMarks")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "MinorTickMarkStyle",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_MinorTickMarkStyle_Property")),
                                            new DisplayNameAttribute("MinorTickMarkStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "AxisPaneStyle",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_AxisPaneStyle_Property")),
                                            new DisplayNameAttribute("AxisPaneStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "ShowLabels",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_ShowLabels_Property")),
                                            new DisplayNameAttribute("ShowLabels")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "LabelStyle",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_LabelStyle_Property")),
                                            new DisplayNameAttribute("LabelStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "PaneStyle",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_PaneStyle_Property")),
                                            new DisplayNameAttribute("PaneStyle")
                    );
                // ActualUnit is registered on RangeAxis, PreviewAxis and TimelineAxis, each with a
                // key prefixed by its own type name.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.RangeAxis", "ActualUnit",
                                            new DescriptionAttribute( SR.GetString("RangeAxis_ActualUnit_Property")),
                                            new DisplayNameAttribute("ActualUnit")
                    );


                // TickMarksPanel gets only the toolbox attribute and no property registrations.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TickMarksPanel",
                    toolboxBrowsable);


                // EventTitle is categorized and hidden, with a single described property.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitle",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                // LineStyle gets only a description and a display name.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitle", "LineStyle",
                                            new DescriptionAttribute( SR.GetString("EventTitle_LineStyle_Property")),
                                            new DisplayNameAttribute("LineStyle")
                    );


                // MessageControl gets only the hidden toolbox attribute, with no category and no
                // properties.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.MessageControl",
                    toolboxBrowsable);


                // GridLinesPanel follows the same bare pattern as MessageControl.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.GridLinesPanel",
                    toolboxBrowsable);


                // Event-argument types go through the same toolbox helper as controls, so
                // DateTimeChangedEventArgs also gets No outside devenv.exe.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeChangedEventArgs",
                    toolboxBrowsable);

                // NewTime is described here. NumericTimeChangedEventArgs registers a property of
                // the same name under its own key further down.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeChangedEventArgs", "NewTime",
                                            new DescriptionAttribute( SR.GetString("DateTimeChangedEventArgs_NewTime_Property")),
                                            new DisplayNameAttribute("NewTime")
                    );


                // LabelsPanel gets the bare hidden registration.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.LabelsPanel",
                    toolboxBrowsable);


                // Mark is categorized and hidden. Its Unit property is described under a key
                // prefixed with Mark.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Mark",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Mark", "Unit",
                                            new DescriptionAttribute( SR.GetString("Mark_Unit_Property")),
                                            new DisplayNameAttribute("Unit")
                    );


                // EventSpan is categorized and hidden, with no property registrations.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventSpan",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );


                // Stripe is categorized and hidden. Its Unit key is Stripe_Unit_Property, kept
                // distinct from Mark's.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Stripe",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Stripe", "Unit",
                                            new DescriptionAttribute( SR.GetString("Stripe_Unit_Property")),
                                            new DisplayNameAttribute("Unit")
                    );


                // DateTimeEntry is uncategorized and hidden, with Time, Duration and EndTime
                // described.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeEntry",
                    toolboxBrowsable);

                // Unlike on EventControl, Time here gets no StringConverter and keeps its type's
                // default editing.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeEntry", "Time",
                                            new DescriptionAttribute( SR.GetString("DateTimeEntry_Time_Property")),
                                            new DisplayNameAttribute("Time")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeEntry", "Duration",
                                            new DescriptionAttribute( SR.GetString("DateTimeEntry_Duration_Property")),
                                            new DisplayNameAttribute("Duration")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeEntry", "EndTime",
                                            new DescriptionAttribute( SR.GetString("DateTimeEntry_EndTime_Property")),
                                            new DisplayNameAttribute("EndTime")
                    );


                // EventEntry is uncategorized and hidden. It has the longest property list among
                // the entry types.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry",
                    toolboxBrowsable);

                // Title, Details and ToolTip on EventEntry are given StringConverter, so each is
                // edited as text in the property grid.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "Title",
                                            new DescriptionAttribute( SR.GetString("EventEntry_Title_Property")),
                                            new DisplayNameAttribute("Title"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "Details",
                                            new DescriptionAttribute( SR.GetString("EventEntry_Details_Property")),
                                            new DisplayNameAttribute("Details"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "ToolTip",
                                            new DescriptionAttribute( SR.GetString("EventEntry_ToolTip_Property")),
                                            new DisplayNameAttribute("ToolTip"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                // The style properties that follow, from TitleStyle to SpanStyle, get descriptions
                // only.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "TitleStyle",
                                            new DescriptionAttribute( SR.GetString("EventEntry_TitleStyle_Property")),
                                            new DisplayNameAttribute("TitleStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "DetailsStyle",
                                            new DescriptionAttribute( SR.GetString("EventEntry_DetailsStyle_Property")),
                                            new DisplayNameAttribute("DetailsStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "PointStyle",
                                            new DescriptionAttribute( SR.GetString("EventEntry_PointStyle_Property")),
                                            new DisplayNameAttribute("PointStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "SpanStyle",
                                            new DescriptionAttribute( SR.GetString("EventEntry_SpanStyle_Property")),
                                            new DisplayNameAttribute("SpanStyle")
                    );
                // Series and Control get descriptions only, with no converter.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "Series",
                                            new DescriptionAttribute( SR.GetString("EventEntry_Series_Property")),
                                            new DisplayNameAttribute("Series")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventEntry", "Control",
                                            new DescriptionAttribute( SR.GetString("EventEntry_Control_Property")),
                                            new DisplayNameAttribute("Control")
                    );


                // PreviewAxis is categorized and hidden, and only its ActualUnit is described.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.PreviewAxis",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.PreviewAxis", "ActualUnit",
                                            new DescriptionAttribute( SR.GetString("PreviewAxis_ActualUnit_Property")),
                                            new DisplayNameAttribute("ActualUnit")
                    );


                // NumericTimeAxis is categorized and hidden. Its range properties parallel those
                // of DateTimeAxis further down.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                // SelectedTime and the Maximum/Minimum pair are registered first. The Actual and
                // Visible variants follow, each with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "SelectedTime",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_SelectedTime_Property")),
                                            new DisplayNameAttribute("SelectedTime")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "Maximum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_Maximum_Property")),
                                            new DisplayNameAttribute("Maximum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "Minimum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_Minimum_Property")),
                                            new DisplayNameAttribute("Minimum")
                    );
                // ActualMinimum and ActualMaximum get their own descriptions, distinct from the
                // Minimum and Maximum ones.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "ActualMinimum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_ActualMinimum_Property")),
                                            new DisplayNameAttribute("ActualMinimum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "ActualMaximum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_ActualMaximum_Property")),
                                            new DisplayNameAttribute("ActualMaximum")
                    );
                // VisibleMinimum and VisibleMaximum complete the set of range properties for this
                // axis.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "VisibleMinimum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_VisibleMinimum_Property")),
                                            new DisplayNameAttribute("VisibleMinimum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeAxis", "VisibleMaximum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxis_VisibleMaximum_Property")),
                                            new DisplayNameAttribute("VisibleMaximum")
                    );


                // DraggingTool gets only the hidden toolbox attribute.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DraggingTool",
                    toolboxBrowsable);


                // Scene is categorized and hidden. Its one described property is SceneGridStyle.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Scene",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.Scene", "SceneGridStyle",
                                            new DescriptionAttribute( SR.GetString("Scene_SceneGridStyle_Property")),
                                            new DisplayNameAttribute("SceneGridStyle")
                    );


                // NumericTimeEntry is uncategorized and hidden. It mirrors DateTimeEntry with
                // Time, Duration and EndTime under NumericTimeEntry keys.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeEntry",
                    toolboxBrowsable);

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeEntry", "Time",
                                            new DescriptionAttribute( SR.GetString("NumericTimeEntry_Time_Property")),
                                            new DisplayNameAttribute("Time")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeEntry", "Duration",
                                            new DescriptionAttribute( SR.GetString("NumericTimeEntry_Duration_Property")),
                                            new DisplayNameAttribute("Duration")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeEntry", "EndTime",
                                            new DescriptionAttribute( SR.GetString("NumericTimeEntry_EndTime_Property")),
                                            new DisplayNameAttribute("EndTime")
                    );


                // EventTitlesPanel is uncategorized and hidden, with only Position described.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitlesPanel",
                    toolboxBrowsable);

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitlesPanel", "Position",
                                            new DescriptionAttribute( SR.GetString("EventTitlesPanel_Position_Property")),
                                            new DisplayNameAttribute("Position")
                    );


                // EventTitleLayoutSettings is uncategorized and hidden. It is registered here as a
                // type and also as a property of XamTimeline.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitleLayoutSettings",
                    toolboxBrowsable);

                // HorizontalOffset, VerticalOffset and Enabled are described; none of them gets a
                // converter.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitleLayoutSettings", "HorizontalOffset",
                                            new DescriptionAttribute( SR.GetString("EventTitleLayoutSettings_HorizontalOffset_Property")),
                                            new DisplayNameAttribute("HorizontalOffset")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitleLayoutSettings", "VerticalOffset",
                                            new DescriptionAttribute( SR.GetString("EventTitleLayoutSettings_VerticalOffset_Property")),
                                            new DisplayNameAttribute("VerticalOffset")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventTitleLayoutSettings", "Enabled",
                                            new DescriptionAttribute( SR.GetString("EventTitleLayoutSettings_Enabled_Property")),
                                            new DisplayNameAttribute("Enabled")
                    );


                // AxisEventsPanel gets the bare hidden registration.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisEventsPanel",
                    toolboxBrowsable);


                // DateTimeSeries is uncategorized and hidden, with the same three property names
                // as NumericTimeSeries.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeSeries",
                    toolboxBrowsable);

                // These use DateTimeSeries-prefixed keys, so the two series types can carry
                // different descriptions for the same property names.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeSeries", "Entries",
                                            new DescriptionAttribute( SR.GetString("DateTimeSeries_Entries_Property")),
                                            new DisplayNameAttribute("Entries")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeSeries", "MinTime",
                                            new DescriptionAttribute( SR.GetString("DateTimeSeries_MinTime_Property")),
                                            new DisplayNameAttribute("MinTime")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeSeries", "MaxTime",
                                            new DescriptionAttribute( SR.GetString("DateTimeSeries_MaxTime_Property")),
                                            new DisplayNameAttribute("MaxTime")
                    );


                // StripesPanel gets the bare hidden registration.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.StripesPanel",
                    toolboxBrowsable);


                // NumericTimeChangedEventArgs passes through the same toolbox helper as the
                // controls.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeChangedEventArgs",
                    toolboxBrowsable);

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.NumericTimeChangedEventArgs", "NewTime",
                                            new DescriptionAttribute( SR.GetString("NumericTimeChangedEventArgs_NewTime_Property")),
                                            new DisplayNameAttribute("NewTime")
                    );


                // DateTimeAxis is categorized and hidden. It has the most range-related properties
                // of the two axis types.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "SelectedTime",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_SelectedTime_Property")),
                                            new DisplayNameAttribute("SelectedTime")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "Maximum",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_Maximum_Property")),
                                            new DisplayNameAttribute("Maximum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "Minimum",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_Minimum_Property")),
                                            new DisplayNameAttribute("Minimum")
                    );
                // UnitType and ActualUnitType appear only on DateTimeAxis; NumericTimeAxis
                // registers neither.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "UnitType",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_UnitType_Property")),
                                            new DisplayNameAttribute("UnitType")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "ActualUnitType",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_ActualUnitType_Property")),
                                            new DisplayNameAttribute("ActualUnitType")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "ActualMinimum",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_ActualMinimum_Property")),
                                            new DisplayNameAttribute("ActualMinimum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "ActualMaximum",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_ActualMaximum_Property")),
                                            new DisplayNameAttribute("ActualMaximum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "VisibleMinimum",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_VisibleMinimum_Property")),
                                            new DisplayNameAttribute("VisibleMinimum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.DateTimeAxis", "VisibleMaximum",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxis_VisibleMaximum_Property")),
                                            new DisplayNameAttribute("VisibleMaximum")
                    );


                // This is the only call that passes hideFromToolbox false, and it uses a different
                // category key. Traced: devenv.exe with the enum gives the 0x00 value; devenv.exe
                // without it gives Yes; any other host gives Yes when SR.GetString returns
                // non-empty text for XamWebTimelineAssetLibrary, otherwise No.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, false, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineAssetLibrary")));
                // The category text comes from the XamWebTimelineAssetLibrary key, which is
                // separate from the supporting-controls key used by every hidden, categorized
                // type.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineAssetLibrary")) );

                // XamTimeline properties also get the attribute that
                // DesignMetadataHelper.CreateCategory builds from the XamTimeline_Properties text
                // and the owning type's full name. Every property registered for this type passes
                // that same pair.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "Axis",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_Axis_Property")),
                                            new DisplayNameAttribute("Axis"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // PreviewAxis here is a property of XamTimeline, distinct from the PreviewAxis
                // type registered above.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "PreviewAxis",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_PreviewAxis_Property")),
                                            new DisplayNameAttribute("PreviewAxis"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // Series gets a description, a display name and a category here.
                // AddCustomAttributes later adds NewItemTypesAttribute for the same property.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "Series",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_Series_Property")),
                                            new DisplayNameAttribute("Series"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // Title is the first XamTimeline property to combine StringConverter with the
                // category attribute; LegendTitle further down does the same.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "Title",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_Title_Property")),
                                            new DisplayNameAttribute("Title"),
                    new TypeConverterAttribute(typeof(StringConverter)),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // The style properties from TitleStyle onward share the XamTimeline_Properties
                // category and get no converter.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "TitleStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_TitleStyle_Property")),
                                            new DisplayNameAttribute("TitleStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "LegendStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_LegendStyle_Property")),
                                            new DisplayNameAttribute("LegendStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // LegendTitle, like Title, is edited as plain text through StringConverter.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "LegendTitle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_LegendTitle_Property")),
                                            new DisplayNameAttribute("LegendTitle"),
                    new TypeConverterAttribute(typeof(StringConverter)),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "ZoombarStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_ZoombarStyle_Property")),
                                            new DisplayNameAttribute("ZoombarStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "SceneStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_SceneStyle_Property")),
                                            new DisplayNameAttribute("SceneStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "MessageControlStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_MessageControlStyle_Property")),
                                            new DisplayNameAttribute("MessageControlStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // The Top and Bottom style variants for titles, spans and details are each
                // registered separately, each with its own key.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventTitleTopStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventTitleTopStyle_Property")),
                                            new DisplayNameAttribute("EventTitleTopStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventTitleBottomStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventTitleBottomStyle_Property")),
                                            new DisplayNameAttribute("EventTitleBottomStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventSpanTopStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventSpanTopStyle_Property")),
                                            new DisplayNameAttribute("EventSpanTopStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventSpanBottomStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventSpanBottomStyle_Property")),
                                            new DisplayNameAttribute("EventSpanBottomStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventDetailsBottomStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventDetailsBottomStyle_Property")),
                                            new DisplayNameAttribute("EventDetailsBottomStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventDetailsTopStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventDetailsTopStyle_Property")),
                                            new DisplayNameAttribute("EventDetailsTopStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventPointStyle",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventPointStyle_Property")),
                                            new DisplayNameAttribute("EventPointStyle"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // EventTitleLayoutSettings as a property gets the XamTimeline category; its own
                // properties were described in the type's block above.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "EventTitleLayoutSettings",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_EventTitleLayoutSettings_Property")),
                                            new DisplayNameAttribute("EventTitleLayoutSettings"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );
                // Zoombar is the last XamTimeline property registered in this getter. Series and
                // Axis get further attributes in AddCustomAttributes.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "Zoombar",
                                            new DescriptionAttribute( SR.GetString("XamTimeline_Zoombar_Property")),
                                            new DisplayNameAttribute("Zoombar"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimeline_Properties"), "Infragistics.Controls.Timelines.XamTimeline") );


                // EventPoint is categorized and hidden, with no property registrations.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.EventPoint",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );


                // SpanStringFormatConverter goes through the same uncategorized toolbox pattern as
                // the controls, so it also gets No outside devenv.exe.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.SpanStringFormatConverter",
                    toolboxBrowsable);


                // LegendItem is categorized and hidden, with Fill and Stroke described.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.LegendItem",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.LegendItem", "Fill",
                                            new DescriptionAttribute( SR.GetString("LegendItem_Fill_Property")),
                                            new DisplayNameAttribute("Fill")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.LegendItem", "Stroke",
                                            new DescriptionAttribute( SR.GetString("LegendItem_Stroke_Property")),
                                            new DisplayNameAttribute("Stroke")
                    );


                // AxisLabel is categorized and hidden. It has one format property for each time
                // unit.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                // FormattedText and StringFormat come first, followed by the unit-specific format
                // strings from years down to milliseconds.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "FormattedText",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_FormattedText_Property")),
                                            new DisplayNameAttribute("FormattedText")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "StringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_StringFormat_Property")),
                                            new DisplayNameAttribute("StringFormat")
                    );
                // Each unit format property has its own key, so every unit's description can be
                // changed on its own.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "YearsUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_YearsUnitStringFormat_Property")),
                                            new DisplayNameAttribute("YearsUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "MonthsUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_MonthsUnitStringFormat_Property")),
                                            new DisplayNameAttribute("MonthsUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "WeeksUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_WeeksUnitStringFormat_Property")),
                                            new DisplayNameAttribute("WeeksUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "DaysUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_DaysUnitStringFormat_Property")),
                                            new DisplayNameAttribute("DaysUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "HoursUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_HoursUnitStringFormat_Property")),
                                            new DisplayNameAttribute("HoursUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "MinutesUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_MinutesUnitStringFormat_Property")),
                                            new DisplayNameAttribute("MinutesUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "SecondsUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_SecondsUnitStringFormat_Property")),
                                            new DisplayNameAttribute("SecondsUnitStringFormat")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisLabel", "MillisecondsUnitStringFormat",
                                            new DescriptionAttribute( SR.GetString("AxisLabel_MillisecondsUnitStringFormat_Property")),
                                            new DisplayNameAttribute("MillisecondsUnitStringFormat")
                    );


                // AxisPane is categorized and hidden, with no property registrations.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AxisPane",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );


                // TimelineSeries is uncategorized and hidden. It has the longest property list
                // after XamTimeline and AxisLabel.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries",
                    toolboxBrowsable);

                // Title uses StringConverter. Fill, HollowFill and Stroke after it get
                // descriptions only, as on EventControl.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "Title",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_Title_Property")),
                                            new DisplayNameAttribute("Title"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "Fill",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_Fill_Property")),
                                            new DisplayNameAttribute("Fill")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "HollowFill",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_HollowFill_Property")),
                                            new DisplayNameAttribute("HollowFill")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "Stroke",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_Stroke_Property")),
                                            new DisplayNameAttribute("Stroke")
                    );
                // The Position and per-part style properties that follow get descriptions only.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "Position",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_Position_Property")),
                                            new DisplayNameAttribute("Position")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "EventTitleStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_EventTitleStyle_Property")),
                                            new DisplayNameAttribute("EventTitleStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "EventDetailsStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_EventDetailsStyle_Property")),
                                            new DisplayNameAttribute("EventDetailsStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "EventPointStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_EventPointStyle_Property")),
                                            new DisplayNameAttribute("EventPointStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "EventSpanStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_EventSpanStyle_Property")),
                                            new DisplayNameAttribute("EventSpanStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "LegendItemStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_LegendItemStyle_Property")),
                                            new DisplayNameAttribute("LegendItemStyle")
                    );
                // DataMapping gets a description only, while DataSource below is edited as text
                // through StringConverter.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "DataMapping",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_DataMapping_Property")),
                                            new DisplayNameAttribute("DataMapping")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeries", "DataSource",
                                            new DescriptionAttribute( SR.GetString("TimelineSeries_DataSource_Property")),
                                            new DisplayNameAttribute("DataSource"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );


                // TimelineLegend is categorized and hidden. Its Title is edited as text, and its
                // two style properties get descriptions only.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineLegend",
                    toolboxBrowsable,
                    new ToolboxCategoryAttribute( SR.GetString("XamWebTimelineSupportingControlsAssetLibrary")) );

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineLegend", "Title",
                                            new DescriptionAttribute( SR.GetString("TimelineLegend_Title_Property")),
                                            new DisplayNameAttribute("Title"),
                    new TypeConverterAttribute(typeof(StringConverter))
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineLegend", "TitleStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineLegend_TitleStyle_Property")),
                                            new DisplayNameAttribute("TitleStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineLegend", "LegendItemStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineLegend_LegendItemStyle_Property")),
                                            new DisplayNameAttribute("LegendItemStyle")
                    );


                // TimelineAxis is uncategorized and hidden. It covers range, scrolling, grid
                // lines, the thumb and stripes.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis",
                    toolboxBrowsable);

                // AutoRange, ScrollScale and ScrollPosition are described first. The unit and
                // grid-line settings follow.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "AutoRange",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_AutoRange_Property")),
                                            new DisplayNameAttribute("AutoRange")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ScrollScale",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ScrollScale_Property")),
                                            new DisplayNameAttribute("ScrollScale")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ScrollPosition",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ScrollPosition_Property")),
                                            new DisplayNameAttribute("ScrollPosition")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "Unit",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_Unit_Property")),
                                            new DisplayNameAttribute("Unit")
                    );
                // Grid-line settings follow the same Show flag plus Style pattern as the RangeAxis
                // tick marks.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ShowMajorGridLines",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ShowMajorGridLines_Property")),
                                            new DisplayNameAttribute("ShowMajorGridLines")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "MajorGridLineStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_MajorGridLineStyle_Property")),
                                            new DisplayNameAttribute("MajorGridLineStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ShowMinorGridLines",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ShowMinorGridLines_Property")),
                                            new DisplayNameAttribute("ShowMinorGridLines")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "MinorGridLineStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_MinorGridLineStyle_Property")),
                                            new DisplayNameAttribute("MinorGridLineStyle")
                    );
                // ShowThumb and ThumbStyle are described; Stripes and ActualUnit close this type's
                // list.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ShowThumb",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ShowThumb_Property")),
                                            new DisplayNameAttribute("ShowThumb")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ThumbStyle",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ThumbStyle_Property")),
                                            new DisplayNameAttribute("ThumbStyle")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "Stripes",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_Stripes_Property")),
                                            new DisplayNameAttribute("Stripes")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineAxis", "ActualUnit",
                                            new DescriptionAttribute( SR.GetString("TimelineAxis_ActualUnit_Property")),
                                            new DisplayNameAttribute("ActualUnit")
                    );


                // TimelineSeriesCollection is uncategorized and hidden, with only Range described.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeriesCollection",
                    toolboxBrowsable);

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.TimelineSeriesCollection", "Range",
                                            new DescriptionAttribute( SR.GetString("TimelineSeriesCollection_Range_Property")),
                                            new DisplayNameAttribute("Range")
                    );


                // Automation peer types also pass through the toolbox helper, so each is hidden in
                // the same way as the uncategorized controls.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.XamTimelineAutomationPeer",
                    toolboxBrowsable);

                // Timeline on this peer is the only property outside XamTimeline that gets a
                // CreateCategory attribute. It uses its own XamTimelineAutomationPeer_Properties
                // text.
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.XamTimelineAutomationPeer", "Timeline",
                                            new DescriptionAttribute( SR.GetString("XamTimelineAutomationPeer_Timeline_Property")),
                                            new DisplayNameAttribute("Timeline"),
                    DesignMetadataHelper.CreateCategory( SR.GetString("XamTimelineAutomationPeer_Properties"), "Infragistics.Controls.Timelines.AutomationPeers.XamTimelineAutomationPeer") );


                // DateTimeAxisAutomationPeer registers Axis, IsReadOnly and Value.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.DateTimeAxisAutomationPeer",
                    toolboxBrowsable);

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.DateTimeAxisAutomationPeer", "Axis",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxisAutomationPeer_Axis_Property")),
                                            new DisplayNameAttribute("Axis")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.DateTimeAxisAutomationPeer", "IsReadOnly",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxisAutomationPeer_IsReadOnly_Property")),
                                            new DisplayNameAttribute("IsReadOnly")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.DateTimeAxisAutomationPeer", "Value",
                                            new DescriptionAttribute( SR.GetString("DateTimeAxisAutomationPeer_Value_Property")),
                                            new DisplayNameAttribute("Value")
                    );


                // NumericTimeAxisAutomationPeer adds LargeChange, SmallChange, Minimum and Maximum
                // to the properties its DateTime counterpart registers.
                toolboxBrowsable = ConstructToolboxBrowsableAttribute(isVS, supportsToolboxBrowsableBehavior, true, false, !string.IsNullOrEmpty(""));
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer",
                    toolboxBrowsable);

                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "Axis",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_Axis_Property")),
                                            new DisplayNameAttribute("Axis")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "IsReadOnly",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_IsReadOnly_Property")),
                                            new DisplayNameAttribute("IsReadOnly")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "LargeChange",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_LargeChange_Property")),
                                            new DisplayNameAttribute("LargeChange")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "Minimum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_Minimum_Property")),
                                            new DisplayNameAttribute("Minimum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "Maximum",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_Maximum_Property")),
                                            new DisplayNameAttribute("Maximum")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "SmallChange",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_SmallChange_Property")),
                                            new DisplayNameAttribute("SmallChange")
                    );
                builder.AddCustomAttributes("Infragistics.Controls.Timelines.AutomationPeers.NumericTimeAxisAutomationPeer", "Value",
                                            new DescriptionAttribute( SR.GetString("NumericTimeAxisAutomationPeer_Value_Property")),
                                            new DisplayNameAttribute("Value")
                    );

                // Must run before CreateTable. It attaches extra attributes to XamTimeline members
                // that were already registered above.
                AddCustomAttributes(builder);

                // Produces the finished table from everything registered during this read. A new
                // builder is made on the next read, so no registration carries over between reads.
                return builder.CreateTable();
            }
        }

        /// <summary>
        /// Adds NewItemTypesAttribute to XamTimeline's Series and Axis properties. The designer
        /// then offers the listed types when a new item is created for either property.
        /// </summary>
        private void AddCustomAttributes(AttributeTableBuilder builder)
        {
            // The new-item choices for Series are NumericTimeSeries and DateTimeSeries, named by
            // full string type name.
            builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "Series",
               new Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.NewItemTypesAttribute(new string[] { "Infragistics.Controls.Timelines.NumericTimeSeries", "Infragistics.Controls.Timelines.DateTimeSeries" }));

            // The new-item choices for Axis are NumericTimeAxis and DateTimeAxis. These match the
            // two axis types described in the getter.
            builder.AddCustomAttributes("Infragistics.Controls.Timelines.XamTimeline", "Axis",
               new Microsoft.VisualStudio.DesignTools.Extensibility.Metadata.NewItemTypesAttribute(new string[] { "Infragistics.Controls.Timelines.NumericTimeAxis", "Infragistics.Controls.Timelines.DateTimeAxis" }));

        }
        #endregion //IProvideAttributeTable Members
    }
}
