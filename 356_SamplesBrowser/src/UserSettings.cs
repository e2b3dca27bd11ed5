/*
 * Locates the per-user settings and favorites XML files in a fixed folder under the roaming
 * application-data directory, and loads the settings through the XML base class. Passing true
 * creates that folder first. CreateInstance passes nothing, so loading never creates it.
 */
using System;
using System.IO;

namespace SamplesBrowser
{
    public class UserSettings : XmlSerializableObjectBase<UserSettings>
    {
        internal static string GetFavoritesFileName(bool ensurePathCreated = false)
        {
            return Utilities.CombinePath(GetFilePath(ensurePathCreated), "Favorites.xml");
        }

        internal static string GetFileName(bool ensurePathCreated = false)
        {
            return Utilities.CombinePath(GetFilePath(ensurePathCreated), "UserSettings.xml");
        }

        private static string GetFilePath(bool ensureCreated = false)
        {
            string filePath = Utilities.CombinePath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), @"Infragistics Inc\SamplesBrowser");
            DirectoryInfo di = new DirectoryInfo(filePath);

            // The folder is created only on request; otherwise the path is returned whether or not
            // it exists.
            if (ensureCreated &&
                !di.Exists)
            {
                di.Create();
            }

            return filePath;
        }

        internal static UserSettings CreateInstance()
        {
            return CreateInstance(GetFileName());
        }
    }
}
