/*
 * Checks the sample weather data: fourteen consecutive days starting today, day numbers 1 to 14,
 * labels that cycle from "Thu" every seven days, one known high temperature, and an average on
 * each day that equals the mean of its high and low.
 */
using System;
using System.Linq;
using Xunit;

namespace Infragistics.Samples.Tests
{
    public class WeatherDataTests
    {
        [Fact]
        public void WeatherData_HoldsFourteenDaysFromToday_LabelledFromTheResources()
        {
            WeatherData data = new WeatherData();

            Assert.Equal(14, data.Count);
            Assert.Equal(DateTime.Today, data[0].Date);
            Assert.Equal(DateTime.Today.AddDays(13), data[13].Date);
            Assert.Equal(Enumerable.Range(1, 14), data.Select(d => d.DayOfMonth));
            // Labels come from the data, not from the real weekday of the dates, so day 7 is "Thu"
            // again.
            Assert.Equal(new[] { "Thu", "Fri", "Sat" }, data.Take(3).Select(d => d.Label));
            Assert.Equal("Thu", data[7].Label);
            Assert.Equal(87, data[5].temperatureHigh);
        }

        [Fact]
        public void Averages_AreTheMeanOfHighAndLow()
        {
            foreach (WeatherDataItem day in new WeatherData())
                Assert.Equal((day.temperatureHigh + day.temperatureLow) / 2, day.averageTemperature);
        }
    }
}
