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

		/// <summary>What the panel shows: its text, or for a position panel the caret's line and column (Ln 1, Col 1) or the mouse position over its control, for a key state panel the key's short name.</summary>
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
						switch (this.KeyStateInfo.Key)
						{
							case KeyState.CapsLock: return "CAPS";
							case KeyState.NumLock: return "NUM";
							case KeyState.ScrollLock: return "SCRL";
							default: return "INS";
						}
					default:
						return this.Text;
				}
			}
		}
	}
}
