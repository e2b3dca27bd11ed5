// Stand-in for the vendor control library (not its code): the base class of the library's controls.
using System.Windows.Forms;

namespace Infragistics.Win
{
	public abstract class UltraControlBase : Control
	{
		/// <summary>The name of the loaded style library the control takes its styles from.</summary>
		public string StyleLibraryName { get; set; }

		/// <summary>Plays the wave file (hands on to the framework's sound player; Async returns at once).</summary>
		public static void PlaySound(string fileName, SoundFlags flags)
		{
			System.Media.SoundPlayer player = new System.Media.SoundPlayer(fileName);
			player.Load();
			if ((flags & SoundFlags.Async) != 0)
				player.Play();
			else
				player.PlaySync();
		}
		private DefaultableBoolean useOsThemes;

		/// <summary>Whether the control draws in the system's themed look (False: its own plain raised look); a change draws it again.</summary>
		public DefaultableBoolean UseOsThemes
		{
			get { return this.useOsThemes; }
			set { this.useOsThemes = value; this.Invalidate(); }
		}

		// Tells the control that the DPI it is shown at has changed; the control repaints.
		public virtual void NotifyDpiChanged()
		{
			this.Invalidate();
		}

		/// <summary>The element that covers the control (none in this base).</summary>
		protected virtual ControlUIElementBase ControlUIElement
		{
			get { return null; }
		}

		protected virtual void OnMouseEnterElement(UIElementEventArgs e)
		{
		}

		protected virtual void OnMouseLeaveElement(UIElementEventArgs e)
		{
		}
	}
}
