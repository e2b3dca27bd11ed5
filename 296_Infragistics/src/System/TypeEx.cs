using System.Collections.Generic;
using System.ComponentModel;
using System.Reflection;
using System.Text;

namespace System
{
    public static class TypeEx
    {
        /// <summary>
        /// Maps the name of each public instance property of type whose type is propertyType to
        /// the name shown for it: its DisplayName attribute, else its name with a space before
        /// each inner capital ("GdpPerCapita" gives "Gdp Per Capita"). The order is that of
        /// Type.GetProperties.
        /// </summary>
        public static Dictionary<string, string> GetAnnotationNames(Type type, Type propertyType)
        {
            if (type == null)
                throw new ArgumentNullException("type");

            var names = new Dictionary<string, string>();
            foreach (PropertyInfo property in type.GetProperties(BindingFlags.Public | BindingFlags.Instance))
            {
                if (property.PropertyType != propertyType || property.GetIndexParameters().Length > 0)
                    continue;

                var displayName = (DisplayNameAttribute)Attribute.GetCustomAttribute(property, typeof(DisplayNameAttribute), true);
                names[property.Name] = displayName != null && !string.IsNullOrEmpty(displayName.DisplayName)
                    ? displayName.DisplayName
                    : SplitWords(property.Name);
            }
            return names;
        }

        private static string SplitWords(string name)
        {
            var text = new StringBuilder(name.Length + 8);
            for (int i = 0; i < name.Length; i++)
            {
                // A capital starts a word when it follows a lower-case letter or digit, or ends a
                // run of capitals ("CO2Emissions" gives "CO2 Emissions").
                if (i > 0 && char.IsUpper(name[i]) &&
                    (!char.IsUpper(name[i - 1]) || (i + 1 < name.Length && char.IsLower(name[i + 1]))))
                    text.Append(' ');
                text.Append(name[i]);
            }
            return text.ToString();
        }
    }
}
