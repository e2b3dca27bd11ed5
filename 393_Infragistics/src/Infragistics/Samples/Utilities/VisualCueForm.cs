/*
 * Shows a borderless arrow window pointing at a screen point. The constructor stores the
 * orientation, tip point, colour and duration, and makes the back colour transparent. Show
 * displays the window without taking focus. Load sizes and places it from the tip and starts a
 * fade timer, and Paint draws the arrow. A mouse click, or the fade reaching zero opacity, closes
 * it.
 */
using System;
using System.Windows.Forms;
using System.Runtime.InteropServices;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace Infragistics.Samples.Utilities
{
	public enum ArrowOrientation
	{
		Up, Right, Down, Left
	}

	public class VisualCueForm : Form
	{
		/// <summary>
		/// Arrow size in pixels: the length runs along the pointing direction and the width across
		/// it, so Up and Down windows are 20 by 50 and Left and Right windows are 50 by 20.
		/// </summary>
		const int ARROW_LENGTH = 50;
		const int ARROW_WIDTH = 20;
        private System.ComponentModel.Container components;
		private Timer timer = new Timer();
		
		private int duration;
		private ArrowOrientation orientation;
		private Point tipOfArrow;
		private Color arrowColor = System.Drawing.Color.Empty;

		[DllImport("user32")]
		internal extern static bool ShowWindow(int hWnd, int nCmdShow);

		public VisualCueForm(ArrowOrientation orientation, Point tipOfArrow, Color arrowColor, int duration)
		{			
			InitializeComponent();

			this.Visible = false;

            this.orientation = orientation;
			this.arrowColor = arrowColor;
			this.duration = duration;
			this.tipOfArrow = tipOfArrow;

			StartPosition = FormStartPosition.Manual;
			ShowInTaskbar = false;
			FormBorderStyle = FormBorderStyle.None;
			// With the back colour as the transparency key, only the painted arrow is visible.
			TransparencyKey = this.BackColor;
		}

		/// <summary>
		/// Hides Form.Show so callers go through ShowArrow, which shows the window without
		/// activating it.
		/// </summary>
		public new void Show()
		{
			ShowArrow();
		}

		#region [Dispose]
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
				timer.Dispose();
			}
			base.Dispose( disposing );
		}
		#endregion [Dispose]

		#region [Windows Form Designer generated code]

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager( typeof( VisualCueForm ) );
			this.SuspendLayout();
			// 
			// $this
			// 
			resources.ApplyResources( this, "$this" );
			this.Name = "VisualCueForm";
			this.Load += new System.EventHandler( this.VisualCueForm_Load );
			this.Paint += new System.Windows.Forms.PaintEventHandler( this.VisualCueForm_Paint );
			this.MouseUp += new System.Windows.Forms.MouseEventHandler( this.VisualCueForm_MouseUp );
			this.ResumeLayout( false );

		}
		#endregion [Windows Form Designer generated code]

		private void ShowArrow()
		{
			// Show the form without focus.
			Visible = false;
			try
			{
				// SW_SHOWNOACTIVATE = 8;
				int SW_SHOWNOACTIVATE = 8;

				// If this call throws, the ordinary Form.Show is used instead.
				ShowWindow( this.Handle.ToInt32(), SW_SHOWNOACTIVATE );
			}
			catch
			{
				base.Show();
			}
			Visible = true;
		}
		private void VisualCueForm_Load( object sender, System.EventArgs e )
		{
			// setup repeating window timer
			if( duration > 0 )
			{
                this.timer.Tick += new System.EventHandler(this.OnTimerTick);
                // Each tick lowers opacity by 0.1, so ten ticks fade the window out over about
                // duration milliseconds; 2000 gives a 200 ms interval. Max keeps the interval at
                // least 1 for durations under 10. A duration of zero or less starts no timer, so
                // the arrow stays until it is clicked.
                this.timer.Interval = Math.Max(1, duration / 10);
				timer.Enabled = true;
			}
			CalculateLocationAndSize();

			Visible = true;
		}

		private void VisualCueForm_MouseUp( object sender, System.Windows.Forms.MouseEventArgs e )
		{
			timer.Enabled = false;
			Close();
		}

		private void VisualCueForm_Paint( object sender, System.Windows.Forms.PaintEventArgs e )
		{
			DrawArrow( e.Graphics );
		}

		private void OnTimerTick( object sender, System.EventArgs e )
		{
			this.Opacity -= 0.1;
			if( this.Opacity <= 0.0 )
			{
				timer.Enabled = false;
				this.Close();
			}
		}

		private void CalculateLocationAndSize()
		{
			switch( orientation )
			{
				case ArrowOrientation.Up:
					this.Width = ARROW_WIDTH;
					this.Height = ARROW_LENGTH;

					// The tip sits centred on the top edge; a tip of (100, 200) puts the window at
					// (90, 200).
					Location = new Point( tipOfArrow.X - ClientSize.Width / 2, tipOfArrow.Y );
					break;
				case ArrowOrientation.Right:
					this.Width = ARROW_LENGTH;
					this.Height = ARROW_WIDTH;

					Location = new Point( tipOfArrow.X - ClientSize.Width, 
						tipOfArrow.Y - ClientSize.Height / 2 );
					break;
				case ArrowOrientation.Down:
					this.Width = ARROW_WIDTH;
					this.Height = ARROW_LENGTH;

					Location = new Point( tipOfArrow.X - ClientSize.Width / 2, 
						tipOfArrow.Y - ClientSize.Height );
					break;
				case ArrowOrientation.Left:
					this.Width = ARROW_LENGTH;
					this.Height = ARROW_WIDTH;

					Location = new Point( tipOfArrow.X, tipOfArrow.Y - ClientSize.Height / 2 );
					break;
				default:
					// unexpected.
					break;
			}
		}

		private void DrawArrow( Graphics grfx )
		{
			// The 10-pixel pen ends in an arrowhead. Each case draws from the midpoint of one edge
			// to the opposite one, so the head lands on the edge placed at the tip point.
			using ( Pen pen = new Pen( arrowColor, 10.0f ) )
			{
				pen.EndCap = LineCap.ArrowAnchor;
				Point start, end;
				switch ( orientation )
				{
					case ArrowOrientation.Up:
						start = new Point( this.ClientRectangle.Width / 2, this.ClientRectangle.Bottom );
						end = new Point( this.ClientRectangle.Width / 2, this.ClientRectangle.Top );
						break;
					case ArrowOrientation.Right:
						start = new Point( 0, this.ClientRectangle.Height / 2 );
						end = new Point( this.ClientRectangle.Width, this.ClientRectangle.Height / 2 );
						break;
					case ArrowOrientation.Down:
						start = new Point( this.ClientRectangle.Width / 2, this.ClientRectangle.Top );
						end = new Point( this.ClientRectangle.Width / 2, this.ClientRectangle.Bottom );
						break;
					case ArrowOrientation.Left:
						start = new Point( this.ClientRectangle.Width, this.ClientRectangle.Height / 2 );
						end = new Point( 0, this.ClientRectangle.Height / 2 );
                       break;
					default:
						// unexpected.
						return;
				}

				// Antialiasing is turned on only for this line, and the earlier mode is restored
				// afterwards.
				SmoothingMode save = grfx.SmoothingMode;
				grfx.SmoothingMode = SmoothingMode.AntiAlias;
				grfx.DrawLine( pen, start, end );
				grfx.SmoothingMode = save;
			}
		}
	}
}
