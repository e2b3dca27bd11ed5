// Stand-in for the vendor control library (not its code): the buttons defined for a desktop alert's windows.
using System.Collections.ObjectModel;

namespace Infragistics.Win.Misc
{
	public class DesktopAlertButtonsCollection : Collection<UltraDesktopAlertButton>
	{
		public UltraDesktopAlertButton Add(string key)
		{
			UltraDesktopAlertButton button = new UltraDesktopAlertButton(key);
			this.Add(button);
			return button;
		}

		/// <summary>The button with the key, null if none.</summary>
		public void AddRange(UltraDesktopAlertButton[] buttons)
		{
			foreach (UltraDesktopAlertButton button in buttons)
				this.Add(button);
		}

		public UltraDesktopAlertButton this[string key]
		{
			get
			{
				foreach (UltraDesktopAlertButton button in this)
					if (button.Key == key)
						return button;
				return null;
			}
		}
	}
}
