/*
 * Builds car and sales sample data from fixed tables. GenerateCars pairs each of the four Brands
 * with its row of BrandModels, giving 24 cars. GenerateData makes a fresh car list and a fresh
 * Random on every call, then picks a region and a car at random for each month. Records share the
 * static SalesRegion objects, so changing one record's region changes it for every record that
 * drew the same city.
 */
using System;
using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// One month's car sales of one car in one region. GenerateData makes three years of them, one
    /// a month, with random figures.
    /// </summary>
    public class CarsSales
    {
        private static readonly string[] Brands = { "Audi", "Ford", "Peugeot", "Toyota" };

        /// <summary>
        /// This array is parallel to Brands by index: row b holds the models of brand b.
        /// </summary>
        private static readonly string[][] BrandModels =
        {
            new[] { "A3", "A4", "A6", "Q3", "Q5", "TT" },
            new[] { "Fiesta", "Focus", "Mondeo", "Kuga", "Mustang", "Ranger" },
            new[] { "208", "308", "508", "2008", "3008", "5008" },
            new[] { "Yaris", "Corolla", "Camry", "Prius", "RAV4", "Land Cruiser" }
        };

        private static readonly SalesRegion[] Regions =
        {
            new SalesRegion { Country = "USA", City = "New York" },
            new SalesRegion { Country = "USA", City = "Chicago" },
            new SalesRegion { Country = "Germany", City = "Berlin" },
            new SalesRegion { Country = "France", City = "Paris" },
            new SalesRegion { Country = "Japan", City = "Tokyo" },
            new SalesRegion { Country = "UK", City = "London" }
        };

        public DateTime SalesDate { get; set; }
        public int SoldUsedUnits { get; set; }
        public int SoldNewUnits { get; set; }
        public int SoldTotalUnits { get; set; }
        public double Cost { get; set; }
        public double Profit { get; set; }
        public SalesRegion SalesRegion { get; set; }
        public Car Car { get; set; }

        /// <summary>
        /// Six cars of each brand, brand by brand: Audi, Ford, Peugeot, then Toyota.
        /// </summary>
        public static IEnumerable<Car> GenerateCars()
        {
            var cars = new List<Car>();
            for (int b = 0; b < Brands.Length; b++)
            {
                for (int m = 0; m < BrandModels[b].Length; m++)
                {
                    // The year follows the model's position, so each brand's six models run from
                    // 2010 to 2015.
                    cars.Add(new Car { Brand = Brands[b], Model = BrandModels[b][m], Year = 2010 + m });
                }
            }
            return cars;
        }

        /// <summary>
        /// One sale a month for the last three years, oldest first. The total is the used plus the
        /// new units.
        /// </summary>
        public static IEnumerable<CarsSales> GenerateData()
        {
            var random = new Random();
            var cars = new List<Car>(GenerateCars());
            var result = new List<CarsSales>();
            // Starts on 1 January two years back, so the 36 months run through December of the
            // current year.
            var first = new DateTime(DateTime.Today.Year - 2, 1, 1);
            for (int i = 0; i < 36; i++)
            {
                // Next's upper bound is exclusive, so each count is 10 to 99 and the total is 20
                // to 198.
                int used = random.Next(10, 100);
                int brandNew = random.Next(10, 100);
                int total = used + brandNew;
                // The total is multiplied by a unit price of 15000 to 39999 as ints before
                // widening; at most 198 × 39999 ≈ 7.9 million, well within int.
                double cost = total * random.Next(15000, 40000);
                // Profit is 5 to 24 percent of cost; for example, a cost of 2,000,000 and a draw
                // of 10 gives 200,000.
                result.Add(new CarsSales
                {
                    SalesDate = first.AddMonths(i),
                    SoldUsedUnits = used,
                    SoldNewUnits = brandNew,
                    SoldTotalUnits = total,
                    Cost = cost,
                    Profit = Math.Round(cost * random.Next(5, 25) / 100.0),
                    SalesRegion = Regions[random.Next(Regions.Length)],
                    Car = cars[random.Next(cars.Count)]
                });
            }
            return result;
        }
    }
}
