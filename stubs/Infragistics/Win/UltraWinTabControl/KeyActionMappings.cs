// Stand-in for the vendor control library (not its code): the tab control's key mappings: Left/Right, Up/Down, PageUp/PageDown
// with or without Ctrl (and Ctrl+Shift+Tab/Ctrl+Tab) select the previous and next tab (across tab rows), Home and End the first and last;
// Enter selects the active tab (where the navigation style asks).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public class KeyActionMappings : KeyActionMappingsBase
	{
		public override void LoadDefaultMappings()
		{
			this.List.Add(new KeyActionMapping(Keys.Left, UltraTabControlAction.SelectPreviousTab, SpecialKeys.Alt | SpecialKeys.Ctrl, 0));
			this.List.Add(new KeyActionMapping(Keys.Right, UltraTabControlAction.SelectNextTab, SpecialKeys.Alt | SpecialKeys.Ctrl, 0));
			this.List.Add(new KeyActionMapping(Keys.Up, UltraTabControlAction.SelectPreviousTab, SpecialKeys.Alt | SpecialKeys.Ctrl, 0));
			this.List.Add(new KeyActionMapping(Keys.Down, UltraTabControlAction.SelectNextTab, SpecialKeys.Alt | SpecialKeys.Ctrl, 0));
			this.List.Add(new KeyActionMapping(Keys.Home, UltraTabControlAction.SelectFirstTab, SpecialKeys.Alt | SpecialKeys.Ctrl, 0));
			this.List.Add(new KeyActionMapping(Keys.End, UltraTabControlAction.SelectLastTab, SpecialKeys.Alt | SpecialKeys.Ctrl, 0));
			this.List.Add(new KeyActionMapping(Keys.PageUp, UltraTabControlAction.SelectPreviousTab, SpecialKeys.Alt, 0));
			this.List.Add(new KeyActionMapping(Keys.PageDown, UltraTabControlAction.SelectNextTab, SpecialKeys.Alt, 0));
			this.List.Add(new KeyActionMapping(Keys.Tab, UltraTabControlAction.SelectPreviousTab, SpecialKeys.Alt, SpecialKeys.Ctrl | SpecialKeys.Shift));
			this.List.Add(new KeyActionMapping(Keys.Tab, UltraTabControlAction.SelectNextTab, SpecialKeys.Alt | SpecialKeys.Shift, SpecialKeys.Ctrl));
			this.List.Add(new KeyActionMapping(Keys.Enter, UltraTabControlAction.SelectActiveTab, SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, 0));
		}
	}
}
