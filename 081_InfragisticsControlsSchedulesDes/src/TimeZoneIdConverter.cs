/*
 * Type converter that offers the IDs of the time zones known to the local system as a pick list
 * for a property.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;

namespace Infragistics.Controls.SchedulesDesign
{
    internal class TimeZoneIdConverter : TypeConverter
    {
        public override bool GetStandardValuesSupported(ITypeDescriptorContext context)
        {
            return true;
        }

        public override TypeConverter.StandardValuesCollection GetStandardValues(ITypeDescriptorContext context)
        {
            if (context != null)
            {
                _ = context.Instance;
            }

            List<string> timeZoneIds = new List<string>();

            // One entry per system time zone, in the order that GetSystemTimeZones returns them.
            foreach (TimeZoneInfo timeZoneInfo in TimeZoneInfo.GetSystemTimeZones())
            {
                timeZoneIds.Add(timeZoneInfo.Id);
            }

            return new TypeConverter.StandardValuesCollection(timeZoneIds);
        }

        public override bool GetStandardValuesExclusive(ITypeDescriptorContext context)
        {

            // False lets the property also accept an ID typed by hand that is not in the list.
            return false;
        }
    }
}
