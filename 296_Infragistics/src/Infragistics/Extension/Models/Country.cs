/*
 * A plain holder for one country's figures: three strings for naming and grouping, plus
 * thirty-nine numbers, each set on its own with no checks. Nothing is derived, so Gdp and
 * GdpPerCapita, or DebtTotal, DebtPerCaptia and DebtPerGdp, are kept exactly as given, and nothing
 * ties them to each other or to Population.
 */
namespace Infragistics.Extension.Models
{
    /// <summary>
    /// One country's figures as read from "world_stats.csv" by WorldDataProvider.
    /// </summary>
    public class Country
    {
        /// <summary>
        /// A name or code that is never assigned stays null, so code that reads it must allow for
        /// that.
        /// </summary>
        public string CountryName { get; set; }
        public string CountryCode { get; set; }
        public string Region { get; set; }
        /// <summary>
        /// A figure that is never assigned stays 0, so it cannot be told apart from a real zero
        /// value.
        /// </summary>
        public double Population { get; set; }
        public double PopulationDensity { get; set; }
        public double PopulationGrowth { get; set; }
        public double PopulationUrban { get; set; }
        public double BirthRate { get; set; }
        public double DeathRate { get; set; }
        public double LifeExpectancy { get; set; }
        public double Migration { get; set; }
        public double LiteracyRate { get; set; }
        public double UnemploymentRate { get; set; }
        public double LandArea { get; set; }
        public double Gdp { get; set; }
        public double GdpPerCapita { get; set; }
        public double GdpGrowth { get; set; }
        public double Trade { get; set; }
        public double DebtTotal { get; set; }
        public double DebtPerCaptia { get; set; }
        /// <summary>
        /// This value is stored as given; it is never recomputed from DebtTotal or Gdp, even if
        /// those are changed later.
        /// </summary>
        public double DebtPerGdp { get; set; }
        public double InternetUsers { get; set; }
        public double InternetRate { get; set; }
        public double ElectricityRate { get; set; }
        public double ElectricityProduction { get; set; }
        public double ElectricityCoal { get; set; }
        public double ElectricityWater { get; set; }
        public double ElectricityGas { get; set; }
        public double ElectricityNuclear { get; set; }
        public double ElectricityOil { get; set; }
        public double ElectricityRenewable { get; set; }
        public double EmissionsCo2 { get; set; }
        public double RoadsDensity { get; set; }
        public double RoadsPassengers { get; set; }
        public double AirPassengers { get; set; }
        public double RailwaysPassengers { get; set; }
        public double MotorVehicles { get; set; }
        public double HospitalBeds { get; set; }
        public double TelephoneLines { get; set; }
        public double MobilePhones { get; set; }
        public double ArmedForcesRate { get; set; }
        public double ArmedForcesTotal { get; set; }
    }
}
