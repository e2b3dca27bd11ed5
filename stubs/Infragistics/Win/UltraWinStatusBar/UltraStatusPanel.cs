// Stand-in for the vendor control library (not its code): a panel of a status bar, keeping its text and settings.
namespace Infragistics.Win.UltraWinStatusBar
{
	public class UltraStatusPanel
	{
		private string text;

		/// <summary>The bar the panel was added to.</summary>
		internal UltraStatusBar Owner { get; set; }

		/// <summary>The panel's text; a change repaints the bar.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				if (this.Owner != null)
					this.Owner.Invalidate();
			}
		}

		public string Key { get; set; }
		public System.Drawing.Size Padding { get; set; }
		public int Width { get; set; }
		public PanelSizingMode SizingMode { get; set; }
		public PanelStyle Style { get; set; }
		public DefaultableBoolean WrapText { get; set; }
		public KeyStateInfo KeyStateInfo { get; } = new KeyStateInfo();

		private bool visible = true;

		public bool Visible
		{
			get { return this.visible; }
			set
			{
				this.visible = value;
				if (this.Owner != null)
					this.Owner.Invalidate();
			}
		}

		private System.Windows.Forms.Control control;
		private System.Drawing.Point cursorPosition;

		/// <summary>The control a character or cursor position panel tracks: its caret moves and mouse moves repaint the bar.</summary>
		public System.Windows.Forms.Control Control
		{
			get { return this.control; }
			set
			{
				if (this.control == value)
					return;
				if (this.control != null)
				{
					this.control.MouseMove -= this.OnControlMouseMove;
					this.control.KeyUp -= this.OnControlChanged;
					this.control.MouseUp -= this.OnControlChanged;
				}
				this.control = value;
				if (value != null)
				{
					value.MouseMove += this.OnControlMouseMove;
					value.KeyUp += this.OnControlChanged;
					value.MouseUp += this.OnControlChanged;
				}
				this.OnControlChanged(null, System.EventArgs.Empty);
			}
		}

		private void OnControlMouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			this.cursorPosition = e.Location;
			this.OnControlChanged(sender, e);
		}

		private void OnControlChanged(object sender, System.EventArgs e)
		{
			if (this.Owner != null)
				this.Owner.Invalidate();
		}

		private System.Windows.Forms.Control styleControl;

		/// <summary>The control a Progress panel (a progress bar, 0 to 100) or a ZoomSlider panel (a slider, 10% to 400%, at 100%) shows beside its value; null for other panels.</summary>
		internal System.Windows.Forms.Control StyleControl
		{
			get
			{
				if (this.styleControl == null && this.Style == PanelStyle.Progress)
					this.styleControl = new System.Windows.Forms.ProgressBar { Minimum = 0, Maximum = 100 };
				else if (this.styleControl == null && this.Style == PanelStyle.ZoomSlider)
				{
					System.Windows.Forms.TrackBar slider = new System.Windows.Forms.TrackBar { AutoSize = false, Minimum = 10, Maximum = 400, Value = 100, SmallChange = 10, LargeChange = 50, TickStyle = System.Windows.Forms.TickStyle.None };
					slider.ValueChanged += this.OnControlChanged;
					this.styleControl = slider;
				}
				return this.styleControl;
			}
		}

		/// <summary>The short name of a key state panel's key.</summary>
		internal string KeyName
		{
			get
			{
				switch (this.KeyStateInfo.Key)
				{
					case KeyState.CapsLock: return "CAPS";
					case KeyState.NumLock: return "NUM";
					case KeyState.ScrollLock: return "SCRL";
					default: return "INS";
				}
			}
		}

		/// <summary>Whether the panel's key is locked on (Control.IsKeyLocked; under Mono on X11, which answers false for every key, the keyboard's indicator of that name).</summary>
		internal bool IsKeyOn
		{
			get
			{
				System.Windows.Forms.Keys key = this.KeyStateInfo.Key == KeyState.CapsLock ? System.Windows.Forms.Keys.CapsLock
					: this.KeyStateInfo.Key == KeyState.NumLock ? System.Windows.Forms.Keys.NumLock
					: this.KeyStateInfo.Key == KeyState.ScrollLock ? System.Windows.Forms.Keys.Scroll : System.Windows.Forms.Keys.Insert;
				try
				{
					if (System.Windows.Forms.Control.IsKeyLocked(key))
						return true;
				}
				catch (System.NotSupportedException)
				{
				}
				if (System.Environment.OSVersion.Platform != System.PlatformID.Unix || key == System.Windows.Forms.Keys.Insert)
					return false;
				try
				{
					if (display == System.IntPtr.Zero)
						display = XOpenDisplay(System.IntPtr.Zero);
					bool on;
					string name = key == System.Windows.Forms.Keys.CapsLock ? "Caps Lock" : key == System.Windows.Forms.Keys.NumLock ? "Num Lock" : "Scroll Lock";
					return display != System.IntPtr.Zero && XkbGetNamedIndicator(display, XInternAtom(display, name, false), System.IntPtr.Zero, out on, System.IntPtr.Zero, System.IntPtr.Zero) && on;
				}
				catch (System.DllNotFoundException)
				{
					return false;
				}
			}
		}

		private static System.IntPtr display;

		[System.Runtime.InteropServices.DllImport("libX11.so.6")]
		private static extern System.IntPtr XOpenDisplay(System.IntPtr name);

		[System.Runtime.InteropServices.DllImport("libX11.so.6")]
		private static extern System.IntPtr XInternAtom(System.IntPtr display, string name, bool onlyIfExists);

		[System.Runtime.InteropServices.DllImport("libX11.so.6")]
		private static extern bool XkbGetNamedIndicator(System.IntPtr display, System.IntPtr name, System.IntPtr index, out bool state, System.IntPtr map, System.IntPtr real);

		/// <summary>What the panel shows: its text, or for a position panel the caret's line and column (Ln 1, Col 1) or the mouse position over its control, for a key state panel the key's short name while the key is locked (else nothing), for a progress or zoom panel its value in percent.</summary>
		public string DisplayText
		{
			get
			{
				switch (this.Style)
				{
					case PanelStyle.DateTime:
					case PanelStyle.Date:
						return System.DateTime.Now.ToShortDateString();
					case PanelStyle.Time:
						return System.DateTime.Now.ToShortTimeString();
					case PanelStyle.CharacterPosition:
						System.Windows.Forms.TextBoxBase box = this.control as System.Windows.Forms.TextBoxBase;
						if (box == null)
							return this.Text;
						int line = box.GetLineFromCharIndex(box.SelectionStart);
						int column = box.SelectionStart - box.GetFirstCharIndexFromLine(line);
						return string.Format("Ln {0}, Col {1}", line + 1, column + 1);
					case PanelStyle.CursorPosition:
						return this.control == null ? this.Text : string.Format("{0}, {1}", this.cursorPosition.X, this.cursorPosition.Y);
					case PanelStyle.KeyState:
						return this.IsKeyOn ? this.KeyName : string.Empty;
					case PanelStyle.Progress:
						System.Windows.Forms.ProgressBar bar = (System.Windows.Forms.ProgressBar)this.StyleControl;
						return string.Format("{0}%", (bar.Value - bar.Minimum) * 100 / System.Math.Max(1, bar.Maximum - bar.Minimum));
					case PanelStyle.ZoomSlider:
						return string.Format("{0}%", ((System.Windows.Forms.TrackBar)this.StyleControl).Value);
					default:
						return this.Text;
				}
			}
		}
	}
}
