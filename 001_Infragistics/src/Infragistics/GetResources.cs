/*
 * Reads the samples folder from the default value of a registry key under HKEY_CLASSES_ROOT, then
 * finds image and style library files beneath it. The constructor sets the static ResourcePath
 * that every instance shares, so it must run before GetImage or GetIsl is used. If the key is
 * missing, ResourcePath keeps its previous value. Both lookups return null when their folder or a
 * matching file is missing.
 */
using System;
using System.Linq;
using System.Drawing;
using System.IO;
using Microsoft.Win32;


namespace Infragistics
{
    public class GetResources
    {
        private const String ImageFolder = @"\Images";
        private const String IslFolder = @"\StyleLibrary";
        private const String SamplesRegistryKey = @"Infragistics\NetAdvantage\Net\Full\WinForms\CLR4x\Version20.2\SamplesDirectory";

        public static String ResourcePath { get; set; }
        
        public GetResources()
        {
            RegistryKey samplePath = Registry.ClassesRoot.OpenSubKey(SamplesRegistryKey);
            if ( samplePath == null)
                return;
            // "Resources" is appended with no separator, so the registry value must already end
            // with a backslash.
            ResourcePath = (samplePath.GetValue(null) as string) + "Resources";

            samplePath.Close();
        }

        private static String GetImagePath()
        {
            return ResourcePath + ImageFolder;
        }

        private static String GetIslPath()
        {
            return ResourcePath + IslFolder;
        }

        public Image GetImage(String imageName)
        {
            var p = GetImagePath();
            if (!Directory.Exists(p))
                return null;
            // A file matches when its full path contains imageName anywhere; the path that is
            // returned is built from imageName as given.
            var imgPath = Directory.GetFiles(p, "*.png").Any(s => s.Contains(imageName)) ? Path.Combine(p, imageName) : null;
            if (imgPath != null)
                return new Bitmap(imgPath);
            return null;
        }

        public String GetIsl(String islName)
        {
            var p = GetIslPath();
            if (!Directory.Exists(p))
                return null;
            if (!Directory.GetFiles(p, "*.isl").Any(s => s.Contains(islName)))
                return null;
            return Path.Combine(p, islName);
        }
    }
}
