// Stand-in for the vendor control library (not its code): an application style library built in code, with its style sets.
namespace Infragistics.Win.AppStyling.Runtime
{
	public class ApplicationStyleLibrary
	{
		public StyleSetSettingsCollection StyleSets { get; } = new StyleSetSettingsCollection();

		/// <summary>Hands the library to the style manager (the stand-in applies no styles).</summary>
		public void UpdateStyleManager()
		{
		}
	}
}
