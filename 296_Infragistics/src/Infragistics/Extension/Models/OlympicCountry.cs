namespace Infragistics.Extension.Models
{
    /// <summary>
    /// A country and its results at each of the games.
    /// </summary>
    public class OlympicCountry
    {
        public OlympicCountry(string name)
        {
            Name = name;
            Medals = new OlympicMedals();
        }

        public string Name { get; private set; }
        public OlympicMedals Medals { get; private set; }
    }
}
