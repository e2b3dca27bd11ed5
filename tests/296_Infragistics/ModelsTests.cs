/*
 * Checks the sample data models: stock series generated from year ranges, a step interval or a
 * point count; bubble and polar points regenerated from their settings; Olympic medal results; car
 * sales; and the energy top three. Each test builds a model, reads its items and checks the rules
 * between neighbouring items or against the ranges it was given.
 */
using System;
using System.Linq;
using Infragistics.Extension.Models;
using Xunit;

namespace Infragistics.Extension.Tests
{
    public class ModelsTests
    {
        [Fact]
        public void DataStock_YearsAndInterval_StepsDatesAndKeepsPriceRules()
        {
            // PriceStart 1000 with PriceVariance 500 bounds every close to 500..1500, as checked
            // below.
            var settings = new DataStockSettings(2010, 2011, TimeSpan.FromDays(30)) { PriceStart = 1000, PriceVariance = 500 };
            var data = DataStockSample.Generate(settings);

            Assert.Equal(25, data.Count); // 1 Jan 2010 + 24 steps of 30 days stays within 2011
            Assert.Equal(new DateTime(2010, 1, 1), data[0].Date);
            Assert.Equal(1000, data[0].Open);
            for (int i = 0; i < data.Count; i++)
            {
                var p = data[i];
                // High and low must bracket both open and close, and prices never go below zero.
                Assert.True(p.High >= Math.Max(p.Open, p.Close) && p.Low <= Math.Min(p.Open, p.Close) && p.Low >= 0);
                Assert.InRange(p.Close, 500, 1500);
                if (i > 0)
                {
                    Assert.Equal(TimeSpan.FromDays(30), p.Date - data[i - 1].Date);
                    // Each bar opens at the previous bar's close, so the series has no gaps.
                    Assert.Equal(data[i - 1].Close, p.Open);
                }
            }
        }

        [Fact]
        public void DataStock_Count_EndsToday_AndYearsAlone_GiveMonthEnds()
        {
            // Given only a count, the daily series ends today: 100 points run from today minus 99
            // days to today.
            var daily = DataStockSample.Generate(new DataStockSettings(100));
            Assert.Equal(100, daily.Count);
            Assert.Equal(DateTime.Today, daily.Last().Date);
            Assert.Equal(DateTime.Today.AddDays(-99), daily[0].Date);

            // Given only years, one point falls on each month's last day, so two years give 24
            // points.
            var monthly = DataStockSample.Generate(1900, 1901);
            Assert.Equal(24, monthly.Count);
            Assert.Equal(new DateTime(1900, 1, 31), monthly[0].Date);
            // 1900 is divisible by 100 but not by 400, so it is not a leap year and February ends
            // on the 28th.
            Assert.Equal(new DateTime(1900, 2, 28), monthly[1].Date);
            Assert.Equal(new DateTime(1901, 12, 31), monthly.Last().Date);
        }

        [Fact]
        public void BubbleSample_SettingsChange_DrawsPointsAnewWithinRanges()
        {
            var sample = new BubbleDataRandomSample();
            // Only the settings are changed and nothing is regenerated explicitly; the test
            // expects the sample to redraw its points on each change.
            sample.Settings.DataPoints = 7;
            sample.Settings.XMin = 20;
            sample.Settings.XMax = 180;

            Assert.Equal(7, sample.Count);
            Assert.All(sample, b => Assert.InRange(b.X, 20, 180));
        }

        [Fact]
        public void PolarModel_Settings_StepAngleAndRadiusWithinLimits()
        {
            var model = new PolarDataModel
            {
                Settings = new PolarDataSettings { DataPoints = 10, AngleStart = 420, AngleMin = 420, AngleMax = 450, AngleInterval = 0, RadiusStart = 0, RadiusMin = 0, RadiusMax = 50, RadiusInterval = 10 }
            };

            Assert.Equal(10, model.Count);
            // An AngleInterval of 0 keeps every point at the starting angle of 420.
            Assert.All(model, p => Assert.Equal(420, p.Angle));
            // The radius climbs by 10 from 0 and, once it reaches RadiusMax 50, stays there for
            // the remaining five points.
            Assert.Equal(new double[] { 0, 10, 20, 30, 40, 50, 50, 50, 50, 50 }, model.Select(p => p.Radius));
        }

        [Fact]
        public void OlympicsData_EachCountryHasOneResultPerGames()
        {
            var data = new OlympicsData(true);

            foreach (var country in data.Countries)
            {
                // Each country's medals follow the Games' years in the same order as the Olympics
                // keys, one result per Games.
                Assert.Equal(data.Olympics.Keys, country.Value.Medals.Select(m => m.Year));
                Assert.All(country.Value.Medals, m => Assert.Equal(country.Key, m.CountryName));
            }
            // Constructed with false, the data holds no countries.
            Assert.Empty(new OlympicsData(false).Countries);
        }

        [Fact]
        public void CarsSales_CarsComeBrandByBrand_AndTotalsAddUp()
        {
            var brands = CarsSales.GenerateCars().Select(c => c.Brand).ToList();
            Assert.Equal(24, brands.Count);
            // 24 cars in four brands of six, so every sixth car starts a new brand.
            Assert.Equal(new[] { "Audi", "Ford", "Peugeot", "Toyota" }, brands.Where((b, i) => i % 6 == 0));
            // i / 6 * 6 is the index of the first car in i's block; for example, i = 13 gives 12.
            // Each car must therefore share the brand of its block's first car.
            Assert.All(brands.Select((b, i) => b == brands[i / 6 * 6]), Assert.True);

            var sales = CarsSales.GenerateData().ToList();
            Assert.True(sales.Count >= 12);
            // Every sale's total equals its used plus new units.
            Assert.All(sales, s => Assert.Equal(s.SoldUsedUnits + s.SoldNewUnits, s.SoldTotalUnits));
        }

        [Fact]
        public void EnergyTop3_IsLargestTotalsFirst()
        {
            var top = new EnergyProductionDataSample().EnergyTop3Countries.Select(c => c.Country);
            // The top three are ordered by largest total first.
            Assert.Equal(new[] { "China", "USA", "India" }, top);
        }
    }
}
