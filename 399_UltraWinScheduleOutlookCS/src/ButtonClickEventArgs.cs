using System;

namespace UltraWinSchedule_Outlook_CS
{
	/// <summary>
	/// The action of the <see cref="Outlook2007Navigator"/> button that was clicked.
	/// </summary>
	public class ButtonClickEventArgs : EventArgs
	{
		private readonly Outlook2007NavigatorAction action;

		public ButtonClickEventArgs(Outlook2007NavigatorAction action)
		{
			this.action = action;
		}

		public Outlook2007NavigatorAction Action
		{
			get { return this.action; }
		}
	}

	public delegate void ButtonClickHandler(object sender, ButtonClickEventArgs e);
}
