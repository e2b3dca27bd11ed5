using System;
using System.Reflection;
using Infragistics;

namespace Infragistics
{
    internal static class SR
    {
        static SR()
        {
            object[] attributes = typeof(SR).Assembly.GetCustomAttributes(typeof(StringResourceLocationAttribute), true);

            if (attributes == null || attributes.Length == 0)
            {
                throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
            }

            StringResourceLocationAttribute attr = attributes[0] as StringResourceLocationAttribute;
            if (attr == null)
            {
                throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
            }

            ResourceManager = new System.Resources.ResourceManager(attr.Location, typeof(SR).Assembly);
        }

        private static System.Resources.ResourceManager _ResourceManager;
        private static System.Resources.ResourceManager ResourceManager
        {
            get { return SR._ResourceManager; }
            set { SR._ResourceManager = value; }
        }

        internal static string GetString(string resourceName)
        {
            return ResourceManager.GetString(resourceName);
        }
    }
}
