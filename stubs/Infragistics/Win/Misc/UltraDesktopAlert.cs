// Stand-in for the vendor control library (not its code): shows alert windows near the desktop's corner (here: keeps the open windows).
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
	/// <summary>
	/// Show opens a window (listed until closed; the stand-in draws none). The link, button and drop-down events are
	/// raised by clicks in a window; Close raises DesktopAlertClosing.
	/// </summary>
	public class UltraDesktopAlert : Component, ISupportInitialize
	{
		private readonly List<UltraDesktopAlertWindowInfo> openWindows = new List<UltraDesktopAlertWindowInfo>();
		private readonly DesktopAlertButtonsCollection alertButtons = new DesktopAlertButtonsCollection();
		private Appearance appearance;
		private Appearance gripAreaAppearance;
		private Appearance captionAppearance;
		private Appearance captionHotTrackAppearance;

		public UltraDesktopAlert()
		{
		}

		public UltraDesktopAlert(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		public event DesktopAlertLinkClickedHandler DesktopAlertLinkClicked;
		public event DesktopAlertClosingHandler DesktopAlertClosing;
		public event AlertButtonClickedHandler AlertButtonClicked;
		public event DropDownButtonClickedHandler DropDownButtonClicked;

		public Appearance Appearance
		{
			get { return this.appearance ?? (this.appearance = new Appearance()); }
			set { this.appearance = value; }
		}

		public Appearance GripAreaAppearance
		{
			get { return this.gripAreaAppearance ?? (this.gripAreaAppearance = new Appearance()); }
			set { this.gripAreaAppearance = value; }
		}

		public Appearance CaptionAppearance
		{
			get { return this.captionAppearance ?? (this.captionAppearance = new Appearance()); }
			set { this.captionAppearance = value; }
		}

		public Appearance CaptionHotTrackAppearance
		{
			get { return this.captionHotTrackAppearance ?? (this.captionHotTrackAppearance = new Appearance()); }
			set { this.captionHotTrackAppearance = value; }
		}

		public Size ImageSize { get; set; }
		public DesktopAlertStyle Style { get; set; }
		public Color MainImageAreaBorderColor { get; set; }
		public AnimationSpeed AnimationSpeed { get; set; }
		public MultipleWindowDisplayStyle MultipleWindowDisplayStyle { get; set; }
		public DefaultableBoolean AllowMove { get; set; }

		private Appearance captionAreaAppearance;
		private Appearance textAppearance;
		private Appearance footerTextAppearance;

		public Appearance CaptionAreaAppearance
		{
			get { return this.captionAreaAppearance ?? (this.captionAreaAppearance = new Appearance()); }
			set { this.captionAreaAppearance = value; }
		}

		public Appearance TextAppearance
		{
			get { return this.textAppearance ?? (this.textAppearance = new Appearance()); }
			set { this.textAppearance = value; }
		}

		public Appearance FooterTextAppearance
		{
			get { return this.footerTextAppearance ?? (this.footerTextAppearance = new Appearance()); }
			set { this.footerTextAppearance = value; }
		}
		public Size ButtonImageSize { get; set; }
		public AnimationStyle AnimationStyleShow { get; set; }
		public AnimationStyle AnimationStyleAutoClose { get; set; }
		public AnimationScrollDirection AnimationScrollDirectionAutoClose { get; set; }
		public DefaultableBoolean DropDownButtonVisible { get; set; }

		public DesktopAlertButtonsCollection AlertButtons
		{
			get { return this.alertButtons; }
		}

		/// <summary>Opens a window at the location asked for (Manual), else at the screen's bottom-right corner.</summary>
		public UltraDesktopAlertWindowInfo Show(UltraDesktopAlertShowWindowInfo showWindowInfo)
		{
			Size size = new Size(300, 100);
			Rectangle screen = Screen.PrimaryScreen.WorkingArea;
			Point location = showWindowInfo.ScreenPosition == ScreenPosition.Manual
				? showWindowInfo.ScreenLocation
				: new Point(screen.Right - size.Width, screen.Bottom - size.Height);
			UltraDesktopAlertWindowInfo window = new UltraDesktopAlertWindowInfo(showWindowInfo, new Rectangle(location, size));
			this.openWindows.Add(window);
			return window;
		}

		public bool IsOpen(UltraDesktopAlertWindowInfo windowInfo)
		{
			return windowInfo != null && this.openWindows.Contains(windowInfo);
		}

		public void Close(UltraDesktopAlertWindowInfo windowInfo)
		{
			if (!this.IsOpen(windowInfo))
				return;
			this.OnDesktopAlertClosing(new DesktopAlertClosingEventArgs(windowInfo));
		}

		/// <summary>A window closing (in code, by its close button or by itself); it stays open when a handler cancels.</summary>
		protected virtual void OnDesktopAlertClosing(DesktopAlertClosingEventArgs e)
		{
			if (this.DesktopAlertClosing != null)
				this.DesktopAlertClosing(this, e);
			if (!e.Cancel)
				this.openWindows.Remove(e.WindowInfo);
		}

		/// <summary>A click on a window's caption or text link.</summary>
		protected virtual void OnDesktopAlertLinkClicked(DesktopAlertLinkClickedEventArgs e)
		{
			if (this.DesktopAlertLinkClicked != null)
				this.DesktopAlertLinkClicked(this, e);
		}

		/// <summary>A click on a window's button; the window closes when the handlers leave CloseWindow set.</summary>
		protected virtual void OnAlertButtonClicked(AlertButtonClickedEventArgs e)
		{
			if (this.AlertButtonClicked != null)
				this.AlertButtonClicked(this, e);
			if (e.CloseWindow)
				this.Close(e.WindowInfo);
		}

		protected virtual void OnDropDownButtonClicked(DropDownButtonClickedEventArgs e)
		{
			if (this.DropDownButtonClicked != null)
				this.DropDownButtonClicked(this, e);
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}
	}
}
