/*
 * Holds one day's weather reading as a mutable set of properties, each backed by a private field
 * with no validation or change notification.
 */
using System;

namespace Infragistics.Samples
{
    public class WeatherDataItem
    {
        /// <summary>
        /// The public parameterless constructor lets callers fill items with object initializers,
        /// as the sample collection does.
        /// </summary>
        public WeatherDataItem() { }

        private DateTime m_Date;
        public DateTime Date
        {
            get { return m_Date; }
            set { m_Date = value; }
        }

        private double m_temperatureHigh;
        public double temperatureHigh
        {
            get { return m_temperatureHigh; }
            set { m_temperatureHigh = value; }
        }

        private double m_temperatureLow;
        public double temperatureLow
        {
            get { return m_temperatureLow; }
            set { m_temperatureLow = value; }
        }

        /// <summary>
        /// This value is not derived from the high and low values, so callers must keep it
        /// consistent themselves.
        /// </summary>
        private double m_averageTemperature;
        public double averageTemperature
        {
            get { return m_averageTemperature; }
            set { m_averageTemperature = value; }
        }

        private string m_Label;
        public string Label
        {
            get { return m_Label; }
            set { m_Label = value; }
        }

        private int m_DayOfMonth;
        public int DayOfMonth
        {
            get { return m_DayOfMonth; }
            set { m_DayOfMonth = value; }
        }
    }
}
