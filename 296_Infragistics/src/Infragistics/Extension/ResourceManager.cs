/*
 * Finds image and .isl theme resources embedded in an assembly by their manifest resource names
 * and returns them as Bitmaps or streams. Image lookups always use the executing assembly, while
 * the theme methods accept another assembly and fall back to the executing one when given null.
 * Both single-item lookups return the first name containing the given text, or null. ResourcePath
 * and ThemesPath are computed once from the working directory at type initialization.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Drawing;
using Image = System.Drawing.Image;

namespace Infragistics.Extension
{
    public static class ResourceManager
    {
        public static string ResourcePath { get; private set; }
        public static string ThemesPath { get; private set; }

        private const string ImageFolder = "\\Images";
        private const string ThemesFolder = "\\Themes";

        static ResourceManager()
        {
            ResourcePath = Directory.GetCurrentDirectory();
            // With working directory R, ThemesPath becomes R\Themes.
            ThemesPath = ResourcePath + ThemesFolder;
        }

        public static List<string> GetImageNames()
        {
            var result = new List<string>();
            var names = Assembly.GetExecutingAssembly().GetManifestResourceNames();
            foreach(var name in names)
            {
                // EndsWith here is case-sensitive, so a name ending in .PNG is not listed.
                if (name.EndsWith(".ico") || name.EndsWith(".png") || name.EndsWith(".jpg"))
                {
                    result.Add(name);
                }
            }
            return result;
        }

        public static List<Image> GetImages()
        {
            var result = new List<Image>();
            Assembly assembly = Assembly.GetExecutingAssembly();            
            var names = GetImageNames();
            foreach(var name in names)
            {
                var stream = assembly.GetManifestResourceStream(name);
                if (stream != null)
                {
                    // A stream is opened per resource and handed to Bitmap, so every embedded
                    // image is decoded on each call.
                    result.Add(new Bitmap(stream));
                }
            }
            return result;
        }

        public static Image GetImage(string imageName)
        {
            Assembly assembly = Assembly.GetExecutingAssembly();
            var names = GetImageNames();
            foreach (var name in names)
            {
                // Substring match: 'logo' matches both 'App.logo.png' and 'App.logo_big.png', and
                // whichever comes first in manifest order is returned.
                if (name.Contains(imageName))
                {
                    var stream = assembly.GetManifestResourceStream(name);
                    if (stream != null)
                    {
                        return new Bitmap(stream);
                    }
                }
            }
            return null;
        }

        public static List<Stream> GetThemes(Assembly assembly = null)
        {
            var result = new List<Stream>();
            if (assembly == null)
            {
                assembly = Assembly.GetExecutingAssembly();
            }
            foreach (string name in GetThemeNames(assembly))
            {
                // Each listed theme yields an open stream that the caller receives in the list.
                result.Add(assembly.GetManifestResourceStream(name));
            }
            return result;
        }

        public static List<string> GetThemeNames(Assembly assembly = null)
        {
            var result = new List<string>();
            if (assembly == null)
            {
                assembly = Assembly.GetExecutingAssembly();
            }
            string[] themeNames = assembly.GetManifestResourceNames();
            foreach(string name in themeNames)
            {
                if (name.EndsWith(".isl"))
                {
                    result.Add(name);
                }
            }
            return result;
        }

        public static Stream GetTheme(string themeName, Assembly assembly = null)
        {
            if (assembly == null)
            {
                assembly = Assembly.GetExecutingAssembly();
            }
            List<string> themeNames = GetThemeNames(assembly);
            foreach (string name in themeNames)
            {
                // Same first-substring rule as GetImage; null when no .isl name contains
                // themeName.
                if (name.Contains(themeName))
                {
                    return assembly.GetManifestResourceStream(name);
                }
            }
            return null;
        }
    }
}
