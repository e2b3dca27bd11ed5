internal static class SR
{
	#region Private members

	static System.Resources.ResourceManager ResourceManager { get; set; }

	#endregion Private members

	#region Constructor

	/// <summary>
	/// Any failure here surfaces as a TypeInitializationException, and every later use of SR fails
	/// the same way for the life of the AppDomain.
	/// </summary>
	static SR()
	{
		// Get the assembly attribute for the location of the resource.
		object[] attributes = typeof(SR).Assembly.GetCustomAttributes(typeof(Infragistics.StringResourceLocationAttribute), true);
		if (null == attributes || 0 == attributes.Length)
			throw new System.InvalidOperationException("Assembly is missing the StringResourceLocation attribute.");

		// Get the location of the resource.
		var resource = attributes[0] as Infragistics.StringResourceLocationAttribute;
		// Only the first matching attribute is used; any others are ignored.
		if (null == resource)
			throw new System.InvalidOperationException("Error retrieving the StringResourceLocation attribute.");

		// Create the resource manager from which we'll lookup individual strings.
		ResourceManager = new System.Resources.ResourceManager(resource.Location, typeof(SR).Assembly);
	}

	#endregion Constructor

	#region Internal methods

	internal static string GetString(string resourceName)
	{				
		// Looks up the current UI culture and returns null when the name is not found.
		return ResourceManager.GetString(resourceName);		
	}

	#endregion Internal methods
}
