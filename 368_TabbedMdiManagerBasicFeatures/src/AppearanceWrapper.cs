using Infragistics.Win;

namespace TabbedMdiManager_Basic_Features
{
	// wrapper just because the default ToString on the appearance objects
	// wasn't that useful
	//
	internal class AppearanceWrapper
	{
		private string description = null;
		private AppearanceBase appearance = null;

		/// <summary>
		/// The combo shows the description. The grid edits the referenced appearance object itself.
		/// </summary>
		internal AppearanceWrapper( AppearanceBase appearance, string description )
		{
			this.appearance = appearance;
			this.description = description;
		}

		internal AppearanceBase Appearance 
		{ 
			get { return this.appearance; }
		}

		public override string ToString()
		{
			return this.description;
		}
	}
}
