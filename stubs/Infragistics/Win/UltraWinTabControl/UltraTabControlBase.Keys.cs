// Stand-in for the vendor control library (not its code): the tab control's keys: a key pressed on the control reaches its
// element (316's UltraTabControlUIElement), which performs the key's mapped action through PerformAction.
using System;
using System.Collections.Generic;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabControl
{
	public abstract partial class UltraTabControlBase
	{
		private UltraTabControlUIElement controlElement;

		/// <summary>The element that covers the control.</summary>
		protected override ControlUIElementBase ControlUIElement
		{
			get { return this.controlElement ?? (this.controlElement = new UltraTabControlUIElement(this)); }
		}

		/// <summary>The arrow keys, and Ctrl+Tab with or without Shift, reach the key mappings (and Enter where it selects the active tab).</summary>
		protected override bool IsInputKey(Keys keyData)
		{
			Keys key = keyData & Keys.KeyCode;
			if ((keyData & Keys.Alt) == 0 && (key == Keys.Left || key == Keys.Right || key == Keys.Up || key == Keys.Down || key == Keys.Tab && (keyData & Keys.Control) != 0))
				return true;
			if (keyData == Keys.Enter && this.NavigationStyle == NavigationStyle.ActivateWithKeyboardAndSelectOnEnter)
				return true;
			return base.IsInputKey(keyData);
		}

		/// <summary>A key performs its mapped action (the control's element hands it to PerformAction).</summary>
		protected override void OnKeyDown(KeyEventArgs e)
		{
			base.OnKeyDown(e);
			if (!e.Handled && this.ControlUIElement.ProcessKeyDown(e.KeyData))
				e.Handled = true;
		}

		/// <summary>The focus mark follows the focus.</summary>
		protected override void OnGotFocus(EventArgs e)
		{
			base.OnGotFocus(e);
			this.Invalidate();
		}

		protected override void OnLostFocus(EventArgs e)
		{
			base.OnLostFocus(e);
			this.Invalidate();
		}

		/// <summary>Goes from the active tab to the next, previous, first or last visible tab as the keyboard does: selects it, or
		/// only activates it under the ActivateOnly and ActivateWithKeyboardAndSelectOnEnter navigation styles (under the latter
		/// SelectActiveTab, Enter, selects the active tab). PerformingAction comes first and can cancel, PerformedAction follows;
		/// false when there is no such tab or the change was cancelled.</summary>
		public bool PerformAction(UltraTabControlAction action)
		{
			List<UltraTab> visible = this.GetVisibleTabs();
			int index = visible.IndexOf(this.ActiveTab);
			bool activateOnly = this.NavigationStyle == NavigationStyle.ActivateOnly || this.NavigationStyle == NavigationStyle.ActivateWithKeyboardAndSelectOnEnter;
			UltraTab target = null;
			switch (action)
			{
				case UltraTabControlAction.SelectNextTab:
					if (index + 1 < visible.Count) target = visible[index + 1];
					break;
				case UltraTabControlAction.SelectPreviousTab:
					if (index > 0) target = visible[index - 1];
					break;
				case UltraTabControlAction.SelectFirstTab:
					if (visible.Count > 0) target = visible[0];
					break;
				case UltraTabControlAction.SelectLastTab:
					if (visible.Count > 0) target = visible[visible.Count - 1];
					break;
				case UltraTabControlAction.SelectActiveTab:
					if (this.NavigationStyle == NavigationStyle.ActivateWithKeyboardAndSelectOnEnter) target = this.ActiveTab;
					activateOnly = false;
					break;
			}
			if (target == null || target == (activateOnly ? this.ActiveTab : this.selectedTab))
				return false;
			PerformingActionEventArgs performing = new PerformingActionEventArgs(action);
			if (this.PerformingAction != null)
				this.PerformingAction(this, performing);
			if (performing.Cancel)
				return false;
			if (activateOnly)
				this.ActiveTab = target;
			else
				this.SelectedTab = target;
			if ((activateOnly ? this.ActiveTab : this.selectedTab) != target)
				return false;
			if (this.PerformedAction != null)
				this.PerformedAction(this, new PerformedActionEventArgs(action));
			return true;
		}
	}
}
