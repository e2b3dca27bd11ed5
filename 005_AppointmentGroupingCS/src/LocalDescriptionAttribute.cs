/*
 * Turns a resource key into a description string by looking it up in the project's resource
 * manager when the attribute is constructed.
 */
using Appointment_Grouping_CS.Properties;
using System.ComponentModel;

namespace Appointment_Grouping_CS
{
    public class LocalDescriptionAttribute : DescriptionAttribute
    {
        public LocalDescriptionAttribute(string key)
            : base(LocalDescriptionAttribute.Localize(key))
        {
        }

        private static string Localize(string key)
        {
            return Resources.ResourceManager.GetString(key);
        }
    }
}
