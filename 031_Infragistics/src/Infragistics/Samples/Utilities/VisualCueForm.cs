/*
 * Shows a borderless window with a transparent background that draws one thick arrow pointing at a
 * screen point, as a temporary visual cue. The constructor only stores the settings. Show displays
 * the window without activating it, and the Load handler then sizes and places the window around
 * the tip and starts an optional fade timer. The form closes when the fade reaches zero opacity or
 * when it is clicked.
 */
using System;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Runtime.InteropServices;
using System.Windows.Forms;


namespace Infragistics.Samples.Utilities
{
	/// <summary>
	/// Direction the arrow points; it also decides which side of the tip point the form is placed
	/// on.
	/// </summary>
	public enum ArrowOrientation 
	{
		Up,
		Right,
		Down,
		Left
	}

	public class VisualCueForm : System.Windows.Forms.Form
	{
		private System.ComponentModel.Container components = null;

		/// <summary>
		/// Total fade time in milliseconds; zero or less starts no timer, so the cue stays until
		/// clicked.
		/// </summary>
		private int duration;
		private ArrowOrientation orientation;
		private Timer timer = new Timer();
		private Color arrowColor = Color.Empty;
		private Point tipOfArrow;

		/// <summary>
		/// Arrow sizes in pixels: the form is ARROW_LENGTH along the arrow's direction and
		/// ARROW_WIDTH across it.
		/// </summary>
		private const int ARROW_LENGTH = 50;
		private const int ARROW_WIDTH = 20;

		[DllImport("user32", EntryPoint="ShowWindow", ExactSpelling=true, CharSet=CharSet.Auto)]
		static internal extern bool ShowWindow( int hWnd, int nCmdShow);

		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				// The timer is created directly rather than through components, so it is disposed
				// here explicitly.
				timer.Dispose();
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}

		#region Component Designer generated code
		/// <summary> 
		/// Required method for Designer support - do not modify 
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(115, 0);
			this.Name = "VisualCueForm";
			this.Load += new System.EventHandler(this.VisualCueForm_Load);
			this.MouseUp += new System.Windows.Forms.MouseEventHandler(this.VisualCueForm_MouseUp);
			this.Paint += new System.Windows.Forms.PaintEventHandler(this.VisualCueForm_Paint);

		}
		#endregion


		public VisualCueForm(ArrowOrientation orientation, Point tipOfArrow, Color arrowColor, int duration) 
		{
			this.InitializeComponent();
			this.Visible = false;
			this.orientation = orientation;
			this.arrowColor = arrowColor;
			this.duration = duration;
			this.tipOfArrow = tipOfArrow;
			
			this.StartPosition = FormStartPosition.Manual;
			this.ShowInTaskbar = false;
			this.FormBorderStyle = FormBorderStyle.None;
			// Using the back color as the transparency key leaves only the painted arrow visible.
			this.TransparencyKey = this.BackColor;
		}

		public new void Show()
		{
			this.ShowArrow();
		}

		private void ShowArrow()
		{
			this.Visible = false;

			try
			{
				// Show a window w/o stealing focus or causing other windows to be 
				// repainted.
				int SW_SHOWNOACTIVATE = 8;
				ShowWindow(this.Handle.ToInt32(), SW_SHOWNOACTIVATE);
			}
			catch { base.Show(); }

			this.Visible = true;
		}


		private void VisualCueForm_Load(object sender, System.EventArgs e)
		{
			if (this.duration > 0)
			{
				timer.Tick		+= new EventHandler(this.OnTimerTick);
				// The timer ticks about ten times over the duration, and each tick lowers opacity
				// by 0.1; for 2000 ms the interval is 200 ms. Math.Max keeps the interval at least
				// 1 when the duration is under 10.
				timer.Interval	= Math.Max(1, this.duration / 10);
				timer.Enabled	= true;
			}			
			this.CalculateLocationAndSize();
			this.Visible = true;
		}

		private void VisualCueForm_MouseUp(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Clicking the cue stops the fade and closes it at once.
			this.timer.Enabled = false;
			this.Close();
		}

		private void VisualCueForm_Paint(object sender, System.Windows.Forms.PaintEventArgs e)
		{
			this.DrawArrow(e.Graphics);
		}

		#region Arrow Drawing and Location Calculation
		private void OnTimerTick(object sender, EventArgs e)
		{
			this.Opacity -= 10 * .01;
			// After about ten ticks the opacity reaches zero and the form closes itself.
			if (this.Opacity <= 0.0)
			{
				this.timer.Enabled = false;
				this.Close();
			}
		}
	
		// Calculate the proper size and location for the Visual Cue Form,
		// depending on where the arrow is positioned, based on the orientation.
		private void CalculateLocationAndSize()
		{
			switch (this.orientation)
			{
				case ArrowOrientation.Up :
					this.Width	= ARROW_WIDTH;
					this.Height = ARROW_LENGTH;
					// Example: a tip at (300,100) with Up gives a 20×50 form at (290,100), so the
					// arrow head sits on the tip at the top edge.
					this.Location = new Point(this.tipOfArrow.X - this.ClientSize.Width/2, 
						this.tipOfArrow.Y);
					break;

				case ArrowOrientation.Right :
					this.Width	= ARROW_LENGTH;
					this.Height = ARROW_WIDTH;
					// Right places the form wholly left of the tip: a tip at (300,100) gives a
					// 50×20 form at (250,90).
					this.Location = new Point(this.tipOfArrow.X - this.ClientSize.Width, 
						this.tipOfArrow.Y - this.ClientSize.Height/2);
					break;

				case ArrowOrientation.Down :
					this.Width	= ARROW_WIDTH;
					this.Height = ARROW_LENGTH;
					this.Location = new Point(this.tipOfArrow.X - this.ClientSize.Width/2, 
						this.tipOfArrow.Y - this.ClientSize.Height);
					break;

				case ArrowOrientation.Left :
					this.Width	= ARROW_LENGTH;
					this.Height = ARROW_WIDTH;
					this.Location = new Point(this.tipOfArrow.X, 
						this.tipOfArrow.Y - this.ClientSize.Height/2);
					break;
			}
		}

		private void DrawArrow(Graphics grfx)
		{
			using (Pen arrowPen = new Pen(this.arrowColor, 10.0f))
			{
				// The arrow head is drawn at the line's end point, p2_base, so for Up it lands on
				// the top edge, matching the placement in CalculateLocationAndSize.
				arrowPen.EndCap = LineCap.ArrowAnchor;
				Point p1_tip;
				Point p2_base;

				switch (this.orientation)
				{
					case ArrowOrientation.Up :
						p1_tip	= new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Bottom);
						p2_base	= new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Top);
						break;

					case ArrowOrientation.Right :
						p1_tip  = new Point(0, this.ClientRectangle.Height/2);
						p2_base = new Point(this.ClientRectangle.Width, this.ClientRectangle.Height/2);						
						break;

					case ArrowOrientation.Down :
						p1_tip  = new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Top);
						p2_base	= new Point(this.ClientRectangle.Width/2, this.ClientRectangle.Bottom);
						break;

					case ArrowOrientation.Left :
						p1_tip  = new Point(this.ClientRectangle.Width, this.ClientRectangle.Height/2);
						p2_base = new Point(0, this.ClientRectangle.Height/2);
						break;

					default :
						// An orientation outside the four named values draws nothing.
						return;
				}

				// Antialiasing is switched on only for this line, and the previous mode is
				// restored afterwards.
				SmoothingMode oldMode = grfx.SmoothingMode;
				grfx.SmoothingMode = SmoothingMode.AntiAlias;
				grfx.DrawLine(arrowPen, p1_tip, p2_base);
				grfx.SmoothingMode = oldMode;
			}
		}
		#endregion
	}
}
