/*
 * Registers design-time metadata for the schedule types, naming each target type by its full name
 * string rather than by a type reference. Reading AttributeTable creates a builder, lets
 * AddCustomAttributes fill it, and returns the finished table. The attributes give settings
 * objects expandable nodes in the property grid, give time zone id properties a dedicated
 * converter, and list the concrete types a designer may create for collections and for factory or
 * connector properties. A separate static helper picks a toolbox visibility attribute from host
 * and item flags.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using Microsoft.VisualStudio.DesignTools.Extensibility;
using Microsoft.VisualStudio.DesignTools.Extensibility.Metadata;
using System.ComponentModel;

namespace Infragistics.Controls.SchedulesDesign
{
	internal partial class MetadataStore : IProvideAttributeTable
	{
		#region Implementation of IProvideAttributeTable

		// The table getter is missing from the first commit; this is the shortest one that returns the table built below.
		public AttributeTable AttributeTable
		{
			// Nothing is cached, so every read builds a fresh builder and a new table.
			get
			{
				AttributeTableBuilder builder = new AttributeTableBuilder();
				// All attributes must be added before CreateTable runs, since the table is created
				// from whatever the builder holds at that point.
				AddCustomAttributes(builder);
				return builder.CreateTable();
			}
		}

		/// <summary>
		/// This method is used to build up attribute information for various classes.
		/// If new attribute requirements need to be added, they should manipulate the AttributeTableBuilder
		/// within this method.
		/// </summary>
		private void AddCustomAttributes(AttributeTableBuilder builder)
		{
            // ExpandableObjectConverter lets the property grid unfold the object into its own
            // sub-properties instead of showing it as one value.
            builder.AddCustomAttributes("Infragistics.Controls.Schedules.DateRecurrence", new Attribute[]
				{
                    new TypeConverterAttribute(typeof(ExpandableObjectConverter))
				});

            // Targets only the Rules property and offers these nine rule types as the choices when
            // a designer adds a new item to the collection.
            builder.AddCustomAttributes("Infragistics.Controls.Schedules.DateRecurrence", "Rules",
                                 new Attribute[]
				{
					new NewItemTypesAttribute(
						"Infragistics.Controls.Schedules.MonthOfYearRecurrenceRule",
						"Infragistics.Controls.Schedules.WeekOfYearRecurrenceRule",
						"Infragistics.Controls.Schedules.DayOfYearRecurrenceRule",
						"Infragistics.Controls.Schedules.DayOfMonthRecurrenceRule",
						"Infragistics.Controls.Schedules.DayOfWeekRecurrenceRule",
						"Infragistics.Controls.Schedules.HourRecurrenceRule",
						"Infragistics.Controls.Schedules.MinuteRecurrenceRule",
						"Infragistics.Controls.Schedules.SecondRecurrenceRule",
						"Infragistics.Controls.Schedules.SubsetRecurrenceRule")
				});

            builder.AddCustomAttributes("Infragistics.Controls.Schedules.ScheduleDaysOfWeek", new Attribute[]
				{
					new TypeConverterAttribute(typeof(ExpandableObjectConverter)) 
				});

			builder.AddCustomAttributes("Infragistics.Controls.Schedules.ScheduleDialogFactoryBase",
				new Attribute[]
				{
					new TypeConverterAttribute(typeof(ExpandableObjectConverter))
				});

            builder.AddCustomAttributes("Infragistics.Controls.Schedules.ScheduleSettings",
                new Attribute[]
				{
					new TypeConverterAttribute(typeof(ExpandableObjectConverter))
				});

            builder.AddCustomAttributes("Infragistics.Controls.Schedules.DaySettings",
                new Attribute[]
				{
					new TypeConverterAttribute(typeof(ExpandableObjectConverter))
				});

			// TimeZoneId properties
			builder.AddCustomAttributes("Infragistics.Controls.Schedules.ScheduleTimeControlBase", "SecondaryTimeZoneId",
				new Attribute[] { new TypeConverterAttribute(typeof(TimeZoneIdConverter)) });

			builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimeZoneInfoProvider", "LocalTimeZoneId",
				new Attribute[] { new TypeConverterAttribute(typeof(TimeZoneIdConverter)) });

			builder.AddCustomAttributes("Infragistics.Controls.Schedules.TimeZoneInfoProvider", "UtcTimeZoneId",
				new Attribute[] { new TypeConverterAttribute(typeof(TimeZoneIdConverter)) });

			// FactoryType makes the designer create new TimeRange items through TimeRangeFactory
			// rather than by constructing the type directly.
			NewItemTypesAttribute nita = new NewItemTypesAttribute("Infragistics.TimeRange");
			nita.FactoryType = typeof(TimeRangeFactory);

			builder.AddCustomAttributes("Infragistics.Controls.Schedules.WorkingHoursCollection",
				new Attribute[] { nita });

			// The callback adds its attributes through the builder it is given for
			// XamScheduleDataManager, instead of through direct calls like the ones above.
			builder.AddCallback("Infragistics.Controls.Schedules.XamScheduleDataManager", callbackBuilder =>
				{
					// DialogFactory is offered the dialog factory base type and DataConnector the
					// data connector base type, each wrapped by CreateNewItemTypes.
					NewItemTypesAttribute dfItem = CreateNewItemTypes("Infragistics.Controls.Schedules.ScheduleDialogFactoryBase");
					if (null != dfItem)
						callbackBuilder.AddCustomAttributes("DialogFactory", dfItem);
					NewItemTypesAttribute dcItem = CreateNewItemTypes("Infragistics.Controls.Schedules.ScheduleDataConnectorBase");
					if (null != dcItem)
						callbackBuilder.AddCustomAttributes("DataConnector", dcItem);
				});
		}

		/// <summary>
		/// The params array passes any number of type names straight to the attribute, so a single
		/// name becomes a one-element list.
		/// </summary>
		private static NewItemTypesAttribute CreateNewItemTypes(params String[] controlTypes)
		{
			return new NewItemTypesAttribute(controlTypes);
		} 

		#endregion  // Implementation of IProvideAttributeTable

        #region Static

        #region Methods

        #region ConstructToolboxBrowsableAttribute

        /// <summary>
        /// This is a utility method used to construct an instance of the
        /// ToolboxBrowsableAttribute.
        /// </summary>
        private static Attribute ConstructToolboxBrowsableAttribute(bool isVS,
        bool supportsToolboxBrowsableBehavior,
        bool hideFromToolbox,
        bool couldBeAddedToToolboxManually,
        bool shouldAddIfNotVS)
        {
            Attribute toolboxBrowsable = null;
            object toolboxBrowsableBehaviorEnumValue = null;

            // The enum-based behavior is used only when the host is Visual Studio and supports it;
            // otherwise the attribute falls back to a plain Yes or No.
            if (supportsToolboxBrowsableBehavior &&
                isVS)
            {
                // For example, hideFromToolbox true with couldBeAddedToToolboxManually false skips
                // this branch and yields the Disabled value, while hideFromToolbox false yields
                // AddedByDefault regardless of the manual flag.
                if (hideFromToolbox && couldBeAddedToToolboxManually)
                {
                    // The current item is available as an item that can
                    // be added to the toolbox or placed directly on
                    // the designsurface.
                    toolboxBrowsableBehaviorEnumValue = Enum.ToObject(ToolboxBrowsableBehaviorType,
                        _toolBoxBrowsableBehavior_CanBeAdded);
                }
                else if (hideFromToolbox)
                {
                    // The current item is disabled and unavailable for
                    // use on the designsurface.
                    toolboxBrowsableBehaviorEnumValue = Enum.ToObject(ToolboxBrowsableBehaviorType,
                        _toolBoxBrowsableBehaviur_Disabled);
                }
                else
                {
                    // The current item is added to the toolbox by default.
                    toolboxBrowsableBehaviorEnumValue = Enum.ToObject(ToolboxBrowsableBehaviorType,
                        _toolBoxBrowsableBehaviur_AddedByDefault);
                }

                // Create the attribute value
                if (toolboxBrowsableBehaviorEnumValue != null)
                {
                    // The attribute is built by reflection, passing the boxed enum value that
                    // Enum.ToObject produced to the constructor.
                    toolboxBrowsable = (Attribute)Activator.CreateInstance(typeof(ToolboxBrowsableAttribute),
                        new object[] { toolboxBrowsableBehaviorEnumValue });
                }
            }
            else if (isVS)
            {
                // In Visual Studio without behavior support, only hideFromToolbox matters: true
                // gives No, false gives Yes.
                toolboxBrowsable = hideFromToolbox ? ToolboxBrowsableAttribute.No : ToolboxBrowsableAttribute.Yes;
            }
            else
            {
                // Outside Visual Studio, hideFromToolbox and the manual flag are ignored, and
                // shouldAddIfNotVS alone decides between Yes and No.
                toolboxBrowsable = shouldAddIfNotVS ? ToolboxBrowsableAttribute.Yes : ToolboxBrowsableAttribute.No;
            }

            return toolboxBrowsable;
        }
        #endregion // ConstructToolboxBrowsableAttribute

        #endregion // Methods
        #endregion // Static
    }
}
