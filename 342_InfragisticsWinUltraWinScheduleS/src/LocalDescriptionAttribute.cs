using Infragistics.Win.UltraWinSchedule.Samples.Properties;
using System.ComponentModel;

namespace Infragistics.Win.UltraWinSchedule.Samples
{
    /// <summary>
    /// Description attribute whose text is the resource string stored under the given key.
    /// </summary>
    public class LocalDescriptionAttribute : DescriptionAttribute
    {
        /// <summary>
        /// Pulls the string using the specified key from resources.
        /// </summary>
        /// <param name="key">The key.</param>
        public LocalDescriptionAttribute(string key) 
            : base(LocalDescriptionAttribute.Localize(key))
        {
        }


        private static string Localize(string key)
        {
            // A key that is absent from the resources yields null.
            return Resources.ResourceManager.GetString(key);
        }
    }
}
