// Stand-in for the vendor samples' style library helper (not its code): hands out the path of the samples' Metro style library file.
using System;
using System.IO;

namespace Infragistics.StyleLibrary
{
    public class GetStyleLibraryMetro
    {
        public string GetIsl()
        {
            return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StyleLibraryMetro.isl");
        }
    }
}
