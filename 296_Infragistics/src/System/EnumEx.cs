/*
 * Lists the names of an enum type's values, in the order Enum.GetValues returns them.
 */
using System.Collections.Generic;
using System.Linq;

namespace System
{
    public static class EnumEx
    {
        public static List<string> ToStrings<T>()
        {
            Type type = typeof(T);
            // T is not constrained to enums, so a non-enum type is rejected only at run time, with
            // InvalidCastException.
            if (type.IsEnum)
                return Enum.GetValues(type).Cast<object>().Select(value => value.ToString()).ToList();
            
            throw new InvalidCastException("Cannot cast '" + typeof(T) + "' type because it is not an enum");
        }
    }
}
