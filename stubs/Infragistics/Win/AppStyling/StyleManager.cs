// Stand-in for the vendor control library (not its code): loads application style libraries.
using System.IO;

namespace Infragistics.Win.AppStyling
{
    public static class StyleManager
    {
        public static void Load(Stream stream)
        {
        }

        /// <summary>Drops the loaded style library (the stand-in applies none).</summary>
        public static void Reset()
        {
        }

        public static void Load(string fileName)
        {
        }

        /// <summary>Loads a library under a name (the stand-in applies no styles).</summary>
        public static void Load(Stream stream, bool applyStyles, string styleLibraryName)
        {
        }
    }
}
