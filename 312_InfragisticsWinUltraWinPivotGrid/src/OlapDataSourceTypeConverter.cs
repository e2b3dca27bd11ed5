/*
 * Maps OLAP data source objects to and from other types for design-time and property-grid use.
 * CanConvertTo adds string as a supported target. ConvertTo turns an XMLA, ADOMD or flat data
 * source into its short class name, and turns a matching initial-settings object into a new data
 * source of that kind when the target is OlapDataSource. Any other value or target goes to the
 * base TypeConverter.
 */
using System;
using System.ComponentModel;
using System.Globalization;
using System.Text;
using Infragistics.Shared;
using Infragistics.Olap;
using Xmla = Infragistics.Olap.Xmla;
using Adomd = Infragistics.Olap.Adomd;
using FlatData = Infragistics.Olap.FlatData;


namespace Infragistics.Win.UltraWinPivotGrid
{
    public  sealed class OlapDataSourceTypeConverter : TypeConverter 
    {
        /// <summary>
        /// Reports string as a supported target on top of whatever the base converter allows;
        /// OlapDataSource is not reported here even though ConvertTo handles it.
        /// </summary>
        public override bool CanConvertTo(ITypeDescriptorContext context, Type destinationType)
        {
            if (destinationType == typeof(string))
            {
                return true;
            }

            return base.CanConvertTo(context, destinationType);
        }

        public override object ConvertTo(ITypeDescriptorContext context, CultureInfo culture, object value, Type destinationType)
        {
            // A null target type fails fast with a localized message instead of reaching the type
            // comparisons below.
            if (destinationType == null)
            {
                throw new ArgumentNullException(SR.GetString("LE_V2_Exception_0"));
            }
            if (destinationType == typeof(string))
            {
                // The result is the simple type name, for example "XmlaDataSource", not a
                // connection string or any other state of the instance.
                if (value is Xmla.XmlaDataSource)
                {
                    return typeof(Xmla.XmlaDataSource).Name;
                }
                if (value is Adomd.AdomdDataSource)
                {
                    return typeof(Adomd.AdomdDataSource).Name;
                }
                if (value is FlatData.FlatDataSource)
                {
                    return typeof(FlatData.FlatDataSource).Name;
                }
            }
            else if (destinationType == typeof(OlapDataSource))
            {
                // Each kind of settings object gets a new data source built from it, so every call
                // returns a fresh instance.
                Xmla.XmlaInitialSettings xmlaInitialSettings = value as Xmla.XmlaInitialSettings;
                if (xmlaInitialSettings != null)
                {
                    return new Xmla.XmlaDataSource(xmlaInitialSettings);
                }

                Adomd.AdomdInitialSettings adomdInitialSettings = value as Adomd.AdomdInitialSettings;
                if (adomdInitialSettings != null)
                {
                    return new Adomd.AdomdDataSource(adomdInitialSettings);
                }

                FlatData.FlatDataSourceInitialSettings flatSettings = value as FlatData.FlatDataSourceInitialSettings;
                if (flatSettings != null)
                {
                    return new FlatData.FlatDataSource(flatSettings);
                }
            }
            // Reached when the value matches none of the known kinds for the requested target; the
            // base converter then handles it, which for string typically means calling ToString on
            // the value.
            return base.ConvertTo(context, culture, value, destinationType);
        }
    }
}
