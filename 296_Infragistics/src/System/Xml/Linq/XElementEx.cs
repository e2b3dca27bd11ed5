/*
 * Null-tolerant readers for XElement text. Each returns the type's default (0, empty string,
 * DateTime.MinValue or false) when the element is null or its text does not parse.
 */
using System.Xml.Linq;

namespace System.Xml.Linq
{
    public static class XElementEx
    {
        public static decimal GetDecimal(this XElement element)
        {
            decimal result = 0;

            // The TryParse result is ignored: on failure it writes 0 into result, the same value
            // it was set to before.
            if (element != null)
                decimal.TryParse(element.Value, out result);

            return result;
        }

        public static int GetInt(this XElement element)
        {
            int result = 0;

            if (element != null)
                int.TryParse(element.Value, out result);

            return result;
        }

        public static double GetDouble(this XElement element)
        {
            double result = 0;

            // This parses with the current culture, unlike StringEx.GetDouble, so the same text
            // can give different numbers on different machines.
            if (element != null)
                double.TryParse(element.Value, out result);

            return result;
        }

        public static DateTime GetDateTime(this XElement element)
        {
            DateTime result = new DateTime();

            // A failed parse leaves result as DateTime.MinValue, the same as new DateTime().
            if (element != null)
                DateTime.TryParse(element.Value, out result);

            return result;
        }

        public static String GetString(this XElement element)
        {
            String result = String.Empty;

            if (element != null)
                result = element.Value;

            return result;
        }
        
        public static bool GetBool(this XElement element)
        {
            bool result = false;

            // Only the exact text "1" counts as true; "true", " 1" and "0" all give false.
            if (element != null && element.Value == "1")
                result = true;

            return result;
        }
    }
}
