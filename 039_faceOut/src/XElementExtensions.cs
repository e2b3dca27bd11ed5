using System.Globalization;
using System.Xml.Linq;

namespace faceOut
{
    internal static class XElementExtensions
    {
        /// <summary>The element's text as a number, written with '.' as in the data files whatever the culture.</summary>
        public static double GetDoubleValue(this XElement element)
        {
            return double.Parse(element.Value, NumberStyles.Float, CultureInfo.InvariantCulture);
        }
    }
}
