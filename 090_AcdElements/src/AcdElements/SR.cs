/*
 * Looks up localized strings in a resource table whose base name is read once, in the static
 * constructor, from the assembly's StringResourceLocation attribute; GetString then passes each
 * lookup to that ResourceManager.
 */
namespace AcdElements
{
    using System;
    using System.Resources;
    using Infragistics;

    internal static class SR
    {
        static ResourceManager _ResourceManager;

        static SR()
        {
            object[] attributes = typeof(SR).Assembly.GetCustomAttributes(typeof(StringResourceLocationAttribute), true);
            // If the attribute is absent, type initialization fails, so any later use of SR throws
            // TypeInitializationException.
            if (attributes == null || attributes.Length == 0)
            {
                throw new InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
            }

            StringResourceLocationAttribute location = attributes[0] as StringResourceLocationAttribute;
            if (location == null)
            {
                throw new InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
            }

            ResourceManager = new ResourceManager(location.Location, typeof(SR).Assembly);
        }


        private static ResourceManager ResourceManager
        {
            get { return _ResourceManager;}

            set { _ResourceManager = value; }

        }

        internal static string GetString(string resourceName)
        {
			// Uses the current UI culture; a name missing from the table yields null.
			return ResourceManager.GetString(resourceName);
            
        }
    }
}
