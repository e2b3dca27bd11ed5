/*
 * Supplies a property description looked up by key in the project's resource strings, used on the
 * GlyphSettings properties.
 */
using System.Text;
using System.ComponentModel;
using System.Resources;

namespace Infragistics.Win.Samples
{
    public class LocalDescriptionAttribute : DescriptionAttribute
    {
        public LocalDescriptionAttribute(string key)
            : base(Localize(key))
        {
        }

        private static string Localize(string key)
        {
            return Infragistics.Win.Samples.Properties.Resources.ResourceManager.GetString(key);
        }
        
    }
}
