/*
 * String extensions: one checks that a string contains every item of a list under a chosen case
 * rule, and two parse numbers with a fallback default.
 */
using System.Collections.Generic;
using System.Globalization;
using System.Linq;

namespace System
{
    public static class StringEx
    {
        public static bool Contains(this string current, List<string> items, StringCompare comparison = StringCompare.Ordinal)
        {
            
            // for comparison
            if (comparison == StringCompare.LowerCase)
                current = current.ToLower();
            else if (comparison == StringCompare.UpperCase)
                current = current.ToUpper();


            // The result is true only if every item is a substring, so an empty list gives true.
            // E.g. "Red Car" with items "red" and "car" gives true under LowerCase but false under
            // Ordinal.
            foreach (string item in items)
            {
                string compValue;


                // for comparison
                if (comparison == StringCompare.LowerCase)
                    compValue = item.ToLower();
                else if (comparison == StringCompare.UpperCase)
                    compValue = item.ToUpper();
                else
                    compValue = item;

                // Both sides are trimmed, so only leading and trailing spaces are ignored, and an
                // empty or all-space item always matches.
                if (!current.Trim().Contains(compValue.Trim()))
                    return false;
            }

            return true;
        }

        /// <summary>
        /// Returns defaultValue for null or unparsable text. Parsing uses the invariant culture.
        /// </summary>
        public static double GetDouble(this string current, double defaultValue = 0)
        {
            double result;

            // AllowThousands lets "1,234.5" parse as 1234.5, and a comma used as a decimal mark,
            // as in "1,5", is read as 15.
            if (!double.TryParse(current, NumberStyles.Float | NumberStyles.AllowThousands, CultureInfo.InvariantCulture, out result))
                return defaultValue;

            return result;
        }

        public static int GetInteger(this string current, int defaultValue = 0)
        {
            int result;

            // Unlike GetDouble, this uses the current culture and integer style, so "1,000" or
            // "2.5" return defaultValue.
            if (!int.TryParse(current, out result))
                return defaultValue;

            return result;
        }
    }
}
