// Stand-in for the vendor samples' style library helper (not its code): hands out the path of the samples' style library file.
using System;
using System.IO;

namespace Infragistics.StyleLibrary
{
    public class GetStyleLibrary
    {
        public string GetIsl()
        {
            return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "StyleLibrary.isl");
        }
    }
}
