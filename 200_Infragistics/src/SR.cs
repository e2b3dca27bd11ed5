/*
 * Loads localized strings for this assembly: the static constructor reads the resource base name
 * from the assembly's StringResourceLocation attribute and builds one shared ResourceManager,
 * which GetString then queries. Because setup runs in the type initializer, a missing attribute
 * throws on first use of SR, wrapped in a TypeInitializationException, and every later use fails
 * the same way.
 */
using System.Resources;

namespace Infragistics
{
    /// <summary>
    /// Strongly-typed string resources accessor class.
    /// </summary>
    internal static class SR
    {
        #region Fields

        private static ResourceManager _ResourceManager;
        private static ResourceManager ResourceManager { get { return _ResourceManager; } set { _ResourceManager = value; } }

        #endregion Fields

        #region Methods
        
        #region Static
        
        static SR()
        {
            
            object[] resourceLocationAttribute = typeof(SR).Assembly.GetCustomAttributes( typeof( Infragistics.StringResourceLocationAttribute ), true );
            if ( resourceLocationAttribute == null || resourceLocationAttribute.Length == 0 )
            {
                throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");
            }

            // When several matching attributes are declared, only the first is used.
            StringResourceLocationAttribute location = resourceLocationAttribute[ 0 ] as StringResourceLocationAttribute;

            if (location == null)
            {
                throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");
            }

            // Lookups use the attribute's base name within this assembly and its satellite
            // assemblies.
            ResourceManager = new ResourceManager(location.Location, typeof(SR).Assembly);
        }

        #endregion Static
        #region Public

        #region GetString

        /// <summary>
        /// Retrieves a string from the resource manager.
        /// </summary>
        /// <param name="resourceName">The name of the resource to fetch.</param>
        /// <returns>Returns the resource.</returns>
        internal static string GetString(string resourceName)
        {
            // Uses the current UI culture and returns null when no resource has that name.
            return ResourceManager.GetString( resourceName );
        }

        #endregion GetString

        #endregion Public

        #endregion Methods
    }
}
