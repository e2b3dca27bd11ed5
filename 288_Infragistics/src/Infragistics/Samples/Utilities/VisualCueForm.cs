using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using System.ComponentModel ;

namespace Infragistics.Samples.Utilities
{
	/// <summary>
	/// A Form used to draw a large arrow on the screen and have it fade out
	/// after a user-specified interval.
	/// </summary>
	public class VisualCueForm : System.Windows.Forms.Form
	{
		#region Win32 API Crap

		[DllImport("user32", ExactSpelling=true, CharSet = CharSet.Auto)]
		internal static extern bool ShowWindow(int hWnd, int nCmdShow);

		#endregion Win32 API Crap

		#region Private Members
		private System.ComponentModel.Container components = null;
        private Int32         duration         = 0;
		private ArrowOrientation orientation    = default(ArrowOrientation);
        private Color arrowColor                = Color.Empty;
		private Point tipOfArrow;
        private System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer();

        private const int ARROW_LENGTH = 50;
		private const int ARROW_WIDTH  = 20; 
		#endregion Private Members

		#region Constructor
		/// <summary>
		/// Initializes a new <see cref="VisualCueForm"/>.
		/// </summary>
		/// <param name="orientation">The initial orientation for the arrow</param>
		/// <param name="tipOfArrow">The location at which the tip of the arrow will be placed in screen coordinates</param>
		/// <param name="arrowColor">The color of the arrow</param>
		/// <param name="duration">The duration to show the arrow, in milliseconds. 
		/// If this is 0 then the arrow will be displayed until the user clicks on it.</param>
		public VisualCueForm(ArrowOrientation orientation, Point tipOfArrow, Color arrowColor, Int32 duration)
		{
			InitializeComponent();

			this.Visible = false;

			this.orientation = orientation;
			this.arrowColor  = arrowColor;
			this.duration    = duration;
			this.tipOfArrow  = tipOfArrow;

			this.StartPosition    = FormStartPosition.Manual;
			this.ShowInTaskbar    = false;
			this.FormBorderStyle  = FormBorderStyle.None;
			// Every pixel in the form's back colour becomes see-through, so only the arrow strokes
			// show. An arrow colour equal to BackColor would hide the whole cue.
			this.TransparencyKey  = this.BackColor;
		} 
		#endregion Constructor

		#region Base Class Overrides

		#region Dispose
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if (disposing)
			{
				this.timer.Dispose();
			}
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose( disposing );
		} 
		#endregion Dispose

		#endregion Base Class Overrides

		#region InitializeComponent
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(115, 0);
			this.Name = "VisualCueForm";
			this.Load += new System.EventHandler(this.VisualCueForm_Load);
			this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.VisualCueForm_MouseUp);
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.VisualCueForm_Paint);
		}
		#endregion InitializeComponent

		#region Methods
		/// <summary>
		/// This function shows the visual-cue arrow without activating it. This ensures that the
		/// application whose clicked area got clipped will come to the foreground.
		/// </summary>
		public new void Show()
		{
			// This hides Form.Show rather than overriding it, so only calls made through a
			// VisualCueForm reference skip activation. A call through a Form reference runs the
			// base Show.
			this.ShowArrow();
		}
		#endregion Methods

		#region Private/Internal Methods

		#region ShowArrow
		private void ShowArrow()
		{
			this.Visible = false;

			// SW_SHOWNOACTIVATE shows the window without taking focus from the active application.
			// Any failure falls back to the ordinary Show, which does activate.
			try
			{
				//Constants
				const int SW_SHOWNOACTIVATE = 8;

				//Show the form without activating it
				VisualCueForm.ShowWindow(this.Handle.ToInt32(), SW_SHOWNOACTIVATE);
			}
			catch
			{
				base.Show();
			}

			this.Visible = true;
		}
		#endregion ShowArrow

		#region VisualCueForm_Load
		private void VisualCueForm_Load(object sender, System.EventArgs e)
		{
			//Set up a timer if the duration is set to anything.
			//If duration == 0, then the arrow will be shown until the user clicks on it.
			if (this.duration > 0)
			{
				//Hook up the timer that raises events at the specified interval
                this.timer.Tick += OnTimerTick; 
				// Each tick lowers Opacity by 0.1, so the cue fades over about ten ticks, roughly
				// the requested duration. For example, 2000 ms gives a 200 ms interval.
				this.timer.Interval = Math.Max(1, this.duration / 10); //will have 10 ticks
                this.timer.Enabled = true;
			}

			//Set the size and location.
			this.CalculateLocationAndSize();
			this.Visible = true;
		} 
		#endregion VisualCueForm_Load

		#region VisualCueForm_MouseUp
		private void VisualCueForm_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			//If the user clicks on the arrow, stop the timer and close the form.
			this.timer.Enabled = false;
			// The timer was stopped first so that a later tick does not act on the closed form.
			this.Close();
		} 
		#endregion VisualCueForm_MouseUp

		#region VisualCueForm_Paint
		private void VisualCueForm_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			this.DrawArrow(e.Graphics);
		} 
		#endregion VisualCueForm_Paint

		#region OnTimerTick
		private void OnTimerTick(object sender, System.EventArgs e)
		{
			//Subtract 10% each tick from the visual cue so that it slowly disappears
			this.Opacity -= .1;
			// Closing once opacity reaches zero removes the faded form instead of leaving an
			// invisible window on screen.
			if (this.Opacity <= 0)
			{
				this.timer.Enabled = false;
				this.Close();
			}
		} 
		#endregion OnTimerTick

		#region CalculateLocationAndSize
		private void CalculateLocationAndSize()
		{
			// With no default case, a value outside the four orientations keeps the designer size
			// and the current location.
			switch (this.orientation)
			{
				case ArrowOrientation.Up:
					// Width and Height are set before Location because the offset reads
					// ClientSize, which matches the form size on this borderless form. Example: an
					// Up arrow with its tip at (300, 200) gives a 20 x 50 form at (290, 200).
					this.Width = VisualCueForm.ARROW_WIDTH;
					this.Height = VisualCueForm.ARROW_LENGTH;
					this.Location = new Point(tipOfArrow.X - this.ClientSize.Width / 2, tipOfArrow.Y);
					break;
				case ArrowOrientation.Right:
					this.Width = VisualCueForm.ARROW_LENGTH;
					this.Height = VisualCueForm.ARROW_WIDTH;
					this.Location = new Point (tipOfArrow.X - this.ClientSize.Width, tipOfArrow.Y - this.ClientSize.Height / 2);
					break;
				case ArrowOrientation.Down:
					this.Width = VisualCueForm.ARROW_WIDTH;
					this.Height = VisualCueForm.ARROW_LENGTH;
					this.Location = new Point(tipOfArrow.X - this.ClientSize.Width / 2, tipOfArrow.Y - this.ClientSize.Height);
					break;
				case ArrowOrientation.Left:
					this.Width = VisualCueForm.ARROW_LENGTH;
					this.Height = VisualCueForm.ARROW_WIDTH;
					this.Location = new Point(tipOfArrow.X, tipOfArrow.Y - this.ClientSize.Height / 2);
					break;
			}
		} 
		#endregion CalculateLocationAndSize

		#region DrawArrow
		private void DrawArrow(Graphics grfx)
		{
			// The arrow head is an ArrowAnchor end cap, drawn at DrawLine's second point and
			// scaled with the 10-pixel pen, so in every case pt2 must be the tip end.
			using (Pen p = new Pen(this.arrowColor, 10.0f))
			{
				p.EndCap = LineCap.ArrowAnchor;
				switch (this.orientation)
				{
					case ArrowOrientation.Up:
					{
						Point pt1 = new Point(this.ClientRectangle.Width / 2, this.ClientRectangle.Bottom);
						Point pt2 = new Point(this.ClientRectangle.Width / 2, this.ClientRectangle.Top);

						// The previous smoothing mode is restored after drawing so anti-aliasing
						// does not carry over to other painting on the same Graphics.
						SmoothingMode mode = grfx.SmoothingMode;
						grfx.SmoothingMode = SmoothingMode.AntiAlias;
						grfx.DrawLine(p, pt1, pt2);
						grfx.SmoothingMode = mode;
						break;
					}
					case ArrowOrientation.Right:
					{
						Point pt1 = new Point(0, this.ClientRectangle.Height / 2);
						Point pt2 = new Point(this.ClientRectangle.Width, this.ClientRectangle.Height / 2);

						SmoothingMode mode = grfx.SmoothingMode;
						grfx.SmoothingMode = SmoothingMode.AntiAlias;
						grfx.DrawLine(p, pt1, pt2);
						grfx.SmoothingMode = mode;
						break;
					}
					case ArrowOrientation.Down:
					{
						Point pt1 = new Point(this.ClientRectangle.Width / 2, this.ClientRectangle.Top);
						Point pt2 = new Point(this.ClientRectangle.Width / 2, this.ClientRectangle.Bottom);

						SmoothingMode mode = grfx.SmoothingMode;
						grfx.SmoothingMode = SmoothingMode.AntiAlias;
						grfx.DrawLine(p, pt1, pt2);
						grfx.SmoothingMode = mode;
						break;
					}
					case ArrowOrientation.Left:
					{
						Point pt1 = new Point(this.ClientRectangle.Width, this.ClientRectangle.Height / 2);
						Point pt2 = new Point(0, this.ClientRectangle.Height / 2);

						SmoothingMode mode = grfx.SmoothingMode;
						grfx.SmoothingMode = SmoothingMode.AntiAlias;
						grfx.DrawLine(p, pt1, pt2);
						grfx.SmoothingMode = mode;
						break;
					}
				}
			}
		} 
		#endregion DrawArrow 
		#endregion Private/Internal Methods
	}

	#region ArrowOrientation Enumeration
	/// <summary>
	/// Represents the various orientations that the arrow can be in.
	/// </summary>
	public enum ArrowOrientation
	{
		/// <summary>Arrow points up</summary>
		Up = 0,
		/// <summary>Arrow points right</summary>
		Right = 1,
		/// <summary>Arrow points down</summary>
		Down = 2,
		/// <summary>Arrow points left</summary>
		Left = 3
	}
	#endregion ArrowOrientation Enumeration
}
