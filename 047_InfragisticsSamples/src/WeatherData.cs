/*
 * Builds a fixed fourteen-day series of sample weather readings as an observable collection, so
 * anything watching it is told of later adds and removes. The constructor creates every item
 * itself. Dates are anchored to the day the collection is constructed, and the day labels come
 * from the localized resource strings.
 */
using System;
using System.Collections.ObjectModel;
using Infragistics.Samples.My.Resources;

namespace Infragistics.Samples
{
    /// <summary>
    /// Because this derives from ObservableCollection, CollectionChanged fires on each Add, Remove
    /// or Clear. The items added in the constructor go in before any handler can be attached.
    /// </summary>
    public class WeatherData : ObservableCollection<WeatherDataItem>
    {
        public WeatherData()
        {
            // Each averageTemperature is stored rather than computed and equals (high + low) / 2,
            // for example (59 + 46) / 2 = 52.5. Editing either bound means updating the average by
            // hand.
            Add(new WeatherDataItem() { DayOfMonth = 1, Label = Resources.LabelThursday, Date = DateTime.Today, temperatureHigh = 59, temperatureLow = 46, averageTemperature = 52.5 });
            // DayOfMonth counts 1 to 14, always one more than the AddDays offset, rather than the
            // calendar day of Date. The weekday labels repeat every seven rows, starting again at
            // row 8.
            Add(new WeatherDataItem() { DayOfMonth = 2, Label = Resources.LabelFriday, Date = DateTime.Today.AddDays(1), temperatureHigh = 74, temperatureLow = 43, averageTemperature = 58.5 });
            Add(new WeatherDataItem() { DayOfMonth = 3, Label = Resources.LabelSaturday, Date = DateTime.Today.AddDays(2), temperatureHigh = 68, temperatureLow = 46, averageTemperature = 57.0 });
            Add(new WeatherDataItem() { DayOfMonth = 4, Label = Resources.LabelSunday, Date = DateTime.Today.AddDays(3), temperatureHigh = 78, temperatureLow = 57, averageTemperature = 67.5 });
            Add(new WeatherDataItem() { DayOfMonth = 5, Label = Resources.LabelMonday, Date = DateTime.Today.AddDays(4), temperatureHigh = 83, temperatureLow = 64, averageTemperature = 73.5 });
            Add(new WeatherDataItem() { DayOfMonth = 6, Label = Resources.LabelTuesday, Date = DateTime.Today.AddDays(5), temperatureHigh = 87, temperatureLow = 67, averageTemperature = 77.0 });
            Add(new WeatherDataItem() { DayOfMonth = 7, Label = Resources.LabelWednesday, Date = DateTime.Today.AddDays(6), temperatureHigh = 86, temperatureLow = 66, averageTemperature = 76.0 });
            Add(new WeatherDataItem() { DayOfMonth = 8, Label = Resources.LabelThursday, Date = DateTime.Today.AddDays(7), temperatureHigh = 87, temperatureLow = 65, averageTemperature = 76.0 });
            Add(new WeatherDataItem() { DayOfMonth = 9, Label = Resources.LabelFriday, Date = DateTime.Today.AddDays(8), temperatureHigh = 85, temperatureLow = 59, averageTemperature = 72.0 });
            Add(new WeatherDataItem() { DayOfMonth = 10, Label = Resources.LabelSaturday, Date = DateTime.Today.AddDays(9), temperatureHigh = 76, temperatureLow = 54, averageTemperature = 65.0 });
            Add(new WeatherDataItem() { DayOfMonth = 11, Label = Resources.LabelSunday, Date = DateTime.Today.AddDays(10), temperatureHigh = 75, temperatureLow = 63, averageTemperature = 69.0 });
            Add(new WeatherDataItem() { DayOfMonth = 12, Label = Resources.LabelMonday, Date = DateTime.Today.AddDays(11), temperatureHigh = 83, temperatureLow = 63, averageTemperature = 73.0 });
            Add(new WeatherDataItem() { DayOfMonth = 13, Label = Resources.LabelTuesday, Date = DateTime.Today.AddDays(12), temperatureHigh = 79, temperatureLow = 54, averageTemperature = 66.5 });
            Add(new WeatherDataItem() { DayOfMonth = 14, Label = Resources.LabelWednesday, Date = DateTime.Today.AddDays(13), temperatureHigh = 82, temperatureLow = 66, averageTemperature = 74.0 });
            
        }
    }
}
