/*
 * Builds a list of country records from the world_stats.csv text lines. Row 0 is skipped, each
 * later row whose IsCountry column equals "yes" becomes one Country, and its cells are looked up
 * by column name. Every numeric cell goes through GetDouble with the caller's defaultValue, so one
 * default applies to the whole load.
 */
using System;
using Infragistics.Extension.Models;

namespace Infragistics.Extension
{
    public class WorldDataProvider : DataProvider
    {

        /// <summary>
        /// defaultValue is handed unchanged to every GetDouble call below, so the caller picks one
        /// default for all numeric columns at once.
        /// </summary>
        public CountryDataList GetCountriesData(double defaultValue = 0)
        {
            // The list is created before any reading, so the method returns an empty list rather
            // than null when no rows qualify.
            CountryDataList data = new CountryDataList();
            var lines = this.GetCsvFileStrings("world_stats.csv");

            // With one line or none there are no rows after the header row. The method then
            // returns the empty list without building a CsvData.
            if (lines.Count > 1)
            {
                var freader = new CsvData(lines);

                // The loop starts at 1 because row 0 is not treated as data. For example, with 5
                // lines, rows 1 to 4 are examined.
                for (int i = 1; i < lines.Count; i++)
                {
                    // This is an exact, case-sensitive string comparison, so any other value, such
                    // as "Yes" or an empty cell, drops the row.
                    if (freader[i, "IsCountry"] == "yes")
                    {
                        var c = new Country();
                        // Text columns are copied as they are; only the columns from Population
                        // onward go through GetDouble.
                        c.CountryName = freader[i, "Country Name"];
                        c.CountryCode = freader[i, "Country Code"];
                        c.Region = freader[i, "Region"];
                        c.Population = freader[i, "Population Total"].GetDouble(defaultValue);

                        c.PopulationDensity = freader[i, "Population Density"].GetDouble(defaultValue);
                        c.PopulationGrowth = freader[i, "Population Growth"].GetDouble(defaultValue);
                        c.PopulationUrban = freader[i, "Population Urban"].GetDouble(defaultValue);
                        c.BirthRate = freader[i, "Birth Rate"].GetDouble(defaultValue);
                        c.DeathRate = freader[i, "Death Rate"].GetDouble(defaultValue);
                        c.LifeExpectancy = freader[i, "Life Expectancy"].GetDouble(defaultValue);
                        c.Migration = freader[i, "Migration"].GetDouble(defaultValue);
                        c.LiteracyRate = freader[i, "Literacy Rate"].GetDouble(defaultValue);
                        c.UnemploymentRate = freader[i, "Unemployment"].GetDouble(defaultValue);
                        c.LandArea = freader[i, "Land Area"].GetDouble(defaultValue);
                        c.Gdp = freader[i, "Gdp"].GetDouble(defaultValue);
                        c.GdpPerCapita = freader[i, "Gdp Per Capita"].GetDouble(defaultValue);
                        c.GdpGrowth = freader[i, "Gdp Growth"].GetDouble(defaultValue);
                        c.Trade = freader[i, "Trade"].GetDouble(defaultValue);
                        c.DebtTotal = freader[i, "Debt Total"].GetDouble(defaultValue);
                        // The column name and the property name are both spelled "Captia" and are
                        // matched literally, so renaming either breaks the link.
                        c.DebtPerCaptia = freader[i, "Debt Per Captia"].GetDouble(defaultValue);
                        c.DebtPerGdp = freader[i, "Debt Per Gdp"].GetDouble(defaultValue);
                        c.InternetUsers = freader[i, "Internet Users"].GetDouble(defaultValue);
                        c.InternetRate = freader[i, "Internet Rate"].GetDouble(defaultValue);

                        c.ElectricityRate = freader[i, "Electricity Rate"].GetDouble(defaultValue);
                        c.ElectricityProduction = freader[i, "Electricity Production"].GetDouble(defaultValue);
                        c.ElectricityCoal = freader[i, "Electricity Coal"].GetDouble(defaultValue);
                        c.ElectricityWater = freader[i, "Electricity Water"].GetDouble(defaultValue);
                        c.ElectricityGas = freader[i, "Electricity Gas"].GetDouble(defaultValue);
                        c.ElectricityNuclear = freader[i, "Electricity Nuclear"].GetDouble(defaultValue);
                        c.ElectricityOil = freader[i, "Electricity Oil"].GetDouble(defaultValue);
                        c.ElectricityRenewable = freader[i, "Electricity Renewable"].GetDouble(defaultValue);
                        // This property is read from the column named "Emissions", not from a
                        // column named after the property.
                        c.EmissionsCo2 = freader[i, "Emissions"].GetDouble(defaultValue);

                        c.RoadsDensity = freader[i, "Roads Density"].GetDouble(defaultValue);
                        c.RoadsPassengers = freader[i, "Roads Passengers"].GetDouble(defaultValue);
                        c.AirPassengers = freader[i, "Air Passengers"].GetDouble(defaultValue);
                        c.RailwaysPassengers = freader[i, "Railways Passengers"].GetDouble(defaultValue);
                        c.MotorVehicles = freader[i, "Motor Vehicles"].GetDouble(defaultValue);
                        c.HospitalBeds = freader[i, "Hospital Beds"].GetDouble(defaultValue);
                        c.TelephoneLines = freader[i, "Telephone Lines"].GetDouble(defaultValue);
                        c.MobilePhones = freader[i, "Mobile Phones"].GetDouble(defaultValue);
                        c.ArmedForcesRate = freader[i, "Armed Forces Rate"].GetDouble(defaultValue);
                        c.ArmedForcesTotal = freader[i, "Armed Forces Total"].GetDouble(defaultValue);

                        // The row is added only after every field has been assigned, so each entry
                        // in the list is fully populated.
                        data.Add(c);
                    }
                }

            }
            // Rows keep the file's order, minus any rows that were filtered out.
            return data;
        }

    }
}
