using System.Collections.Generic;

namespace Infragistics.Extension.Models
{
    /// <summary>
    /// Summer games from 1996 to 2016 (Olympics: year and host city, oldest first) and the medals
    /// of six countries at each of them (Countries, keyed by "USA", "Russia", "UK", "China",
    /// "Germany" and "France"). Each country's Medals holds one result per games, in the order of
    /// Olympics.
    /// </summary>
    public class OlympicsData
    {
        private static readonly int[] Years = { 1996, 2000, 2004, 2008, 2012, 2016 };
        private static readonly string[] Hosts = { "Atlanta", "Sydney", "Athens", "Beijing", "London", "Rio de Janeiro" };

        // Gold, silver and bronze per games, in the order of Years.
        private static readonly Dictionary<string, int[,]> Results = new Dictionary<string, int[,]>
        {
            { "USA", new[,] { { 44, 32, 25 }, { 37, 24, 32 }, { 36, 39, 26 }, { 36, 38, 36 }, { 46, 29, 29 }, { 46, 37, 38 } } },
            { "Russia", new[,] { { 26, 21, 16 }, { 32, 28, 29 }, { 28, 26, 36 }, { 23, 21, 29 }, { 24, 26, 32 }, { 19, 18, 19 } } },
            { "UK", new[,] { { 1, 8, 6 }, { 11, 10, 7 }, { 9, 9, 12 }, { 19, 13, 15 }, { 29, 17, 19 }, { 27, 23, 17 } } },
            { "China", new[,] { { 16, 22, 12 }, { 28, 16, 14 }, { 32, 17, 14 }, { 48, 22, 30 }, { 38, 27, 23 }, { 26, 18, 26 } } },
            { "Germany", new[,] { { 20, 18, 27 }, { 13, 17, 26 }, { 13, 16, 20 }, { 16, 10, 15 }, { 11, 19, 14 }, { 17, 10, 15 } } },
            { "France", new[,] { { 15, 7, 15 }, { 13, 14, 11 }, { 11, 9, 13 }, { 7, 16, 17 }, { 11, 11, 12 }, { 10, 18, 14 } } }
        };

        /// <summary>
        /// With loadData false both collections stay empty.
        /// </summary>
        public OlympicsData(bool loadData)
        {
            Olympics = new Dictionary<int, string>();
            Countries = new Dictionary<string, OlympicCountry>();
            if (!loadData)
                return;

            for (int i = 0; i < Years.Length; i++)
                Olympics.Add(Years[i], Hosts[i]);

            foreach (var entry in Results)
            {
                var country = new OlympicCountry(entry.Key);
                for (int i = 0; i < Years.Length; i++)
                {
                    country.Medals.Add(new OlympicResult
                    {
                        CountryName = entry.Key,
                        Year = Years[i],
                        Gold = entry.Value[i, 0],
                        Silver = entry.Value[i, 1],
                        Bronze = entry.Value[i, 2]
                    });
                }
                Countries.Add(entry.Key, country);
            }
        }

        public Dictionary<int, string> Olympics { get; private set; }
        public Dictionary<string, OlympicCountry> Countries { get; private set; }
    }
}
