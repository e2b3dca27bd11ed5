using System;
using System.Drawing;
using System.Windows.Forms;
using System.Runtime.InteropServices;
namespace Infragistics.Samples.Utilities
{
	/// <summary>
	/// An enumeration of the four possible arrow orientations
	/// </summary>
	public enum ArrowOrientation
	{
		/// <summary>
		/// Up
		/// </summary>
		Up,

		/// <summary>
		/// Right
		/// </summary>
		Right,

		/// <summary>
		///  Down
		/// </summary>
		Down,
		/// <summary>
		/// Left
		/// </summary>
		Left
	};

	/// <summary>
	/// Form that fades out after a specified time period. if duration is
	/// set to 0, the form will remain on show until closed
	/// </summary>
	public class VisualCueForm : System.Windows.Forms.Form
	{
		private System.ComponentModel.Container components;
		private System.Windows.Forms.Timer timer = new System.Windows.Forms.Timer();
		private int duration;
		private ArrowOrientation orientation;
		private Color arrowColor = Color.Empty;		
		private Point tipOfArrow;

		private const int ARROW_LENGTH = 50;
		private const int ARROW_WIDTH = 20;

		// Underlying call to ShowWindow activate our window without
		// actually giving it focus
		[DllImport("user32",  ExactSpelling = true, CharSet=CharSet.Auto)]
		internal static extern bool ShowWindow(int hWnd, int nCmdShow);

		/// <summary>
		/// Creates a VisualCueForm on parent and make a arrow of arrowColor and 
		/// orientation point to location
		/// </summary>
		/// <param name="orientation">The orientation of the arrow</param>
		/// <param name="tipOfArrow">The tip of the arrow, i.e. point to</param>
		/// <param name="arrowColor">The arrow color</param>
		/// <param name="duration">The duration in which to show the arrow</param>
		public VisualCueForm(ArrowOrientation orientation, Point tipOfArrow, 
			Color arrowColor, int duration)
		{

			InitializeComponent();
			Visible = false;
			this.orientation = orientation;
			this.arrowColor = arrowColor;
			this.duration = duration;
			this.tipOfArrow = tipOfArrow;

			// Manual placement keeps the Location set in CalculateLocationAndSize instead of a
			// spot the system picks.
			StartPosition = System.Windows.Forms.FormStartPosition.Manual;

			// Don't make the form show up on the taskbar
			ShowInTaskbar = false;

			// Win forms don't expose the showWindowNotActive variable, so I 
			// have to manipulate the form to not have a border and match the 
			// TransparencyKey to the BackColor. 
			FormBorderStyle = FormBorderStyle.None;
			// Pixels left in the back colour are drawn see-through and let clicks pass, so only
			// the arrow shows and takes clicks. arrowColor must differ from BackColor or the arrow
			// vanishes too.
			TransparencyKey = this.BackColor;

		}


		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			if( disposing )
				timer.Dispose();
			if( disposing && components != null )
				components.Dispose();
			base.Dispose( disposing );
		}

		private void InitializeComponent()
		{
			// 
			// VisualCueForm
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(115, 0);
			this.Name = "VisualCueForm";
			this.Load += new System.EventHandler(this.VisualCueForm_Load);
			this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.VisualCueForm_MouseUp);
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.VisualCueForm_Paint);

		}


		/// <summary>
		/// Show the form, without activating it
		/// </summary>
		public new void Show()
		{
			ShowArrow();
		}

		/// <summary>
		/// Shows the arrow without activating the parent form
		/// </summary>
		private void ShowArrow()
		{

			Visible = false;

			// try to use the native win32 call to display the window without
			// activating parent. if that doesn't work, default to Show()
			try
			{
				int SW_SHOWNOACTIVATE = 8;
				// Reading Handle creates the native window if needed. If the call throws,
				// base.Show() is used instead, and that does activate the form.
				ShowWindow(this.Handle.ToInt32(), SW_SHOWNOACTIVATE);
			}
			catch
			{
				base.Show();
			}

			Visible = true;

		}


		private void VisualCueForm_Load(object sender, System.EventArgs e)
		{
			// Set the event for the timer
			if (duration > 0)
			{
				timer.Tick += new EventHandler(this.OnTimerTick);
				// Each tick lowers Opacity by 0.1, so ten ticks fade the form out. A duration of
				// 2000 gives a 200 ms interval, about two seconds in all. A duration of zero or
				// less starts no timer, so the form stays until it is clicked.
				timer.Interval = Math.Max(1, duration/10);
				timer.Enabled = true;
			}

			// Calculate the location and size of the form, based on the 
			// orientation, ensuring that the tip of the arrow is at 
			// tipOfArrow
			this.CalculateLocationAndSize();

			// Make it visible
			Visible = true;
		}

		private void VisualCueForm_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Stop the fade first so no later tick acts on the closed form.
			timer.Enabled = false;
			this.Close();
		}

		private void VisualCueForm_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			this.DrawArrow(e.Graphics);
		}

		private void OnTimerTick(object sender, System.EventArgs e)
		{
			// Fade out the form
			this.Opacity -= 0.1;

			// Compare with <= because subtracting 0.1 again and again need not land exactly on
			// zero.
			if ( this.Opacity <= 0 )
			{
				timer.Enabled = false;
				Close();
			}
		}
		

		/// <summary>
		/// These sizes rely on the borderless style, where ClientSize equals Width and Height. For
		/// example, Right with its tip at (300, 200) gives a 50 x 20 form at (250, 190), so the
		/// form's right edge sits on the tip.
		/// </summary>
		private void CalculateLocationAndSize()
		{
			// calculate our location and dimentions
			switch (orientation)
			{
				case ArrowOrientation.Up:
					// we're pointing to the top, so our width is just enough
					// to cover the arrow head
					this.Width = ARROW_WIDTH;
					// but our height needs to cover the shaft and the head

					this.Height = ARROW_LENGTH;

					// Our position will be at the tipOfArrow, adjusted for our width
					this.Location = new Point(tipOfArrow.X - ClientSize.Width/2, tipOfArrow.Y);
					break;

				case ArrowOrientation.Right:
					this.Width = ARROW_LENGTH;
					this.Height = ARROW_WIDTH;

					this.Location = new Point(tipOfArrow.X - ClientSize.Width, tipOfArrow.Y - ClientSize.Height/2);
					break;

				case ArrowOrientation.Down:
					this.Width = ARROW_WIDTH;
					this.Height = ARROW_LENGTH;

					this.Location = new Point(tipOfArrow.X - ClientSize.Width/2, tipOfArrow.Y - ClientSize.Height);
					break;

				case ArrowOrientation.Left:
					this.Width = ARROW_LENGTH;
					this.Height = ARROW_WIDTH;

					this.Location = new Point(tipOfArrow.X, tipOfArrow.Y - ClientSize.Height/2);
					break;
			}
		}

		private void DrawArrow(Graphics grfx)
		{
  			// Create a pen with the ArrowAnchor 
			using ( Pen myPen = new Pen(arrowColor, 10) )
			{
				myPen.EndCap = System.Drawing.Drawing2D.LineCap.ArrowAnchor;
				Point startPoint, endPoint;
				// Set up the start and end location of our line, based on 
				// orientation. Our "arrow" is largely just a line that is 
				// shorter than the client area, and with the ArrowAnchor 
				// end cap drawn at one end of the form
				switch (orientation)
				{
					case ArrowOrientation.Up:
						startPoint = new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Bottom);
						endPoint = new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Top);
						break;

					case ArrowOrientation.Right:
						startPoint = new Point(this.ClientRectangle.Left, this.ClientRectangle.Height/2);
						endPoint = new Point(this.ClientRectangle.Width, this.ClientRectangle.Height/2);
						break;

					case ArrowOrientation.Down:
						startPoint = new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Top);
						endPoint = new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Bottom);
						break;

					case ArrowOrientation.Left:
						startPoint = new Point(this.ClientRectangle.Width, this.ClientRectangle.Height/2);
						endPoint = new Point(this.ClientRectangle.Left, this.ClientRectangle.Height/2);
						break;

					// An undefined orientation draws nothing. CalculateLocationAndSize also leaves
					// the size unchanged for such a value.
					default:
						return;
				}
	
				// Since we're drawing, put our graphics into anti-alias mode,
				// so the arrow will be drawn without jaggies, and put it back 
				// into its native mode when we're done
				System.Drawing.Drawing2D.SmoothingMode oldSmoothingMode = grfx.SmoothingMode;
				// The Graphics is shared with the rest of the paint, so the previous mode is
				// restored after the line.
				grfx.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;
				grfx.DrawLine(myPen, startPoint, endPoint);				
				grfx.SmoothingMode = oldSmoothingMode;
				

			} // using myPen

		}
	}

}
