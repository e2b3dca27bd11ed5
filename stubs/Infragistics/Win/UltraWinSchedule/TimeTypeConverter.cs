// Stand-in for the vendor control library (not its code): converts a DateTime shown as a time of day (the culture's short time) to and from text.
using System;
using System.ComponentModel;
using System.Globalization;

namespace Infragistics.Win.UltraWinSchedule
{
	public class TimeTypeConverter : DateTimeConverter
	{
		public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType)
		{
			if (destinationType == typeof(string) && value is DateTime)
				return ((DateTime)value).ToString("t", culture ?? CultureInfo.CurrentCulture);
			return base.ConvertTo(context, culture, value, destinationType);
		}

		public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value)
		{
			string text = value as string;
			if (text != null)
				return DateTime.MinValue.Add(DateTime.Parse(text, culture ?? CultureInfo.CurrentCulture).TimeOfDay);
			return base.ConvertFrom(context, culture, value);
		}
	}
}
