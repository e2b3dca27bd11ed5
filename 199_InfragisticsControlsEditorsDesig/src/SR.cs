/*
 * Looks up localized strings for this assembly through one shared ResourceManager. The static
 * constructor reads the assembly's string-resource-location attribute and builds the manager from
 * its Location. If the attribute is missing or the cast fails, it throws
 * InvalidOperationException. GetString then passes each resource name to that manager.
 */
namespace Infragistics.Controls.Editors.Design
{
    using System;
    using System.Text;
    using System.Resources;

    internal static class SR
    {
        private static ResourceManager _ResourceManager;

        private static ResourceManager ResourceManager
        {
            get
            {
                return _ResourceManager;
            }
            set
            {
                _ResourceManager = value;
            }
        }



        /// <summary>
        /// Runs once, before SR is first used. An exception thrown here reaches callers as
        /// TypeInitializationException, and SR stays unusable for the rest of the application
        /// domain.
        /// </summary>
        static SR()
        {



            object[] customAttributes = typeof(SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);



            if (customAttributes == null || customAttributes.Length == 0)
            {
                throw new InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
            }

            // When several matching attributes are found, only the first one is used.
            Infragistics.StringResourceLocationAttribute locationAttibute = customAttributes[0] as Infragistics.StringResourceLocationAttribute;

            if (locationAttibute == null)
            {
                throw new InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
            }

            ResourceManager = new ResourceManager(locationAttibute.Location, typeof(SR).Assembly);
        }

        /// <summary>
        /// Returns null when no resource with this name exists for the current UI culture or its
        /// fallback cultures.
        /// </summary>
        internal static string GetString(string resourceName)
        {
            return ResourceManager.GetString(resourceName);
        }
    }
}
