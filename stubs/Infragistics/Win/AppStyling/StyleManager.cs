// Stand-in for the vendor control library (not its code): loads application style libraries.
using System.IO;

namespace Infragistics.Win.AppStyling
{
    public static class StyleManager
    {
        public static void Load(Stream stream)
        {
        }

        public static void Load(string fileName)
        {
        }
    }
}
