// Stand-in for the vendor control library (not its code): the style sets of an application style library.
using System.Collections.ObjectModel;

namespace Infragistics.Win.AppStyling.Runtime
{
	public class StyleSetSettingsCollection : Collection<StyleSetSettings>
	{
		public StyleSetSettings Add(string key)
		{
			StyleSetSettings styleSet = new StyleSetSettings(key);
			this.Add(styleSet);
			return styleSet;
		}
	}
}
