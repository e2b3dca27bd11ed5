using System;
using Infragistics.Win.UltraWinPivotGrid.Internal;
using Infragistics.Win.UltraWinPivotGrid.Data;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinPivotGrid.UIElements
{
	public class BusyIndicatorUIElement : UIElementBase
	{
		#region Fields

		/// <summary>
		/// The ring is a quarter of the element width, so the 48 pixel ideal size gives a 12 pixel
		/// ring.
		/// </summary>
		private const int RING_DIVISOR = 4;
		private const int ANGLE_INCREMENT = 6;

		/// <summary>
		/// Gets the recommended size of this UI element.
		/// </summary>
		internal static readonly Size IdealSize = new Size( 48, 48 );

		#endregion Fields

		#region Constructor

		/// <summary>
		/// Initializes a new instance of the <see cref="BusyIndicatorUIElement"/> class.
		/// </summary>
		/// <param name="parent">The parent element.</param>
		/// <param name="pivotGrid">The pivot grid used when the element has no control of its own.</param>
		public BusyIndicatorUIElement( UIElement parent, UltraPivotGrid pivotGrid = null )
			: base( parent )
		{
			this.pivotGrid = pivotGrid;
		} 

		#endregion Constructor

		#region Angle
		internal int Angle
		{
			get;
			set;
		} 
		#endregion //Angle	
    
		#region Methods

		/// <summary>
		/// Advances the element to the next state and invalidates the element.
		/// </summary>
		internal void Advance( bool reset = false )
		{
			if ( reset )
				this.Angle = 0;
			else
			{
				this.Angle += ANGLE_INCREMENT;

				// The angle wraps instead of growing without bound; 354 + 6 reaches 360 and is set
				// back to 0.
				if ( this.Angle >= 360 )
					this.Angle = 0;
			}

			this.Invalidate();
		} 

		#endregion Methods

		#region Base Class Overrides

		#region DrawForeground
		/// <summary>
		/// Draws the foreground of the object.
		/// </summary>
		/// <param name="drawParams">Parameters used when drawing.</param>
		protected override void DrawForeground( ref UIElementDrawParams drawParams )
		{
			Rectangle rect = this.Rect;

			// The appearance roles are reused: BackColor is the track, BorderColor the outlines
			// and ForeColor the moving arc.
			Color backgroundColor = drawParams.AppearanceData.BackColor;
			Color foregroundColor = drawParams.AppearanceData.BorderColor;
			Color activeColor = drawParams.AppearanceData.ForeColor;
			Graphics graphics = drawParams.Graphics;
			var oldSmoothingMode = graphics.SmoothingMode;
			
			graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias;

			int penWidth = rect.Width / RING_DIVISOR;
			Rectangle modifiedRect = rect;

			// The pen is centred on the path, so the rectangle is inset by half the pen width to
			// keep the stroke inside the element.
			modifiedRect.Inflate( penWidth / 2 * -1, penWidth / 2 * -1 );

			// background
			using ( Pen backgroundPen = new Pen( backgroundColor, penWidth ) )
				graphics.DrawEllipse( backgroundPen, modifiedRect );

			// mask
			int angle = this.Angle;
			// One 6 degree segment is drawn per step up to the current angle, so the arc lengthens
			// as the angle grows.
			for ( int i = 0; i <= angle; i += ANGLE_INCREMENT )
			{
				// The alpha rises linearly from 64 at 0 degrees toward 256, capped at 255; at 180
				// degrees it is 96 + 64 = 160.
				int alpha = Math.Min( ( int ) ( 192 * ( i / 360d ) ) + 64, 255 );

				using ( Pen foregroundPen = new Pen( Color.FromArgb( alpha, activeColor ), penWidth ) )
					graphics.DrawArc( foregroundPen, modifiedRect, i, ANGLE_INCREMENT );
			}
			
			// border
			using ( Pen borderPen = new Pen( foregroundColor, 2 ) )
			{
				graphics.DrawEllipse( borderPen, rect );
				// The second outline is drawn one full pen width inside, along the inner edge of
				// the ring.
				rect.Inflate( penWidth * -1, penWidth * -1 );
				graphics.DrawEllipse( borderPen, rect );
			}	

			// The graphics object is shared with other drawing, so its smoothing mode is restored.
			graphics.SmoothingMode = oldSmoothingMode;
		}

		/// <summary>
		/// Draws the background color.
		/// </summary>
		/// <param name="drawParams">Parameters used when drawing.</param>
		protected override void DrawBackColor( ref UIElementDrawParams drawParams ) {}

		/// <summary>
		/// Draws the image background.
		/// </summary>
		/// <param name="drawParams">Parameters used when drawing.</param>
		protected override void DrawImageBackground( ref UIElementDrawParams drawParams ) {}
		#endregion //DrawForeground
        
		#region InitAppearance
		/// <summary>
		/// Initializes the appearance used to draw this element.
		/// </summary>
		/// <param name="appearance">A reference to the appearance data to initialize.</param>
		/// <param name="flags">A set of flags indicating which properties to resolve.</param>
		protected override void InitAppearance( ref AppearanceData appearance, ref AppearancePropFlags flags )
		{
			UltraPivotGrid pivotGrid = this.PivotGrid;
			if ( pivotGrid == null )
				return;

			pivotGrid.AppearanceManager.ResolveBusyIndicatorAppearance( 
				ref appearance, 
				ref flags, 
				this.State,  
				StyleUtils.GetRole( pivotGrid, StyleUtils.Role.BusyIndicator ) );
		}
		#endregion //InitAppearance
     
		#region UIRoleID
		internal override StyleUtils.Role? UIRoleID
		{
			get
			{
				return StyleUtils.Role.BusyIndicator;
			}
		}
		#endregion //UIRoleID

		#endregion // Base Class Overrides

		#region Private Properties

		private UIStates State
		{
			get
			{
				return UIStates.Normal;
			}
		} 

		#endregion // Private Properties

        #region Internal overrides

        // The BusyIndicator needs to have the PivotGrid set since there is no Control property that comes from the base control connection we want to use.
        public override UltraPivotGrid PivotGrid
        {
            get
            {
                // The control-derived grid is preferred; the grid from the constructor is only the
                // fallback when this element has no such control.
                UltraPivotGrid grid = base.PivotGrid;
                if (grid != null)
                    return grid;

                return this.pivotGrid;
            }
        }

        #region pivotGrid

        private UltraPivotGrid pivotGrid;

        #endregion // pivotGrid

        protected override void OnDispose()
        {
            base.OnDispose();
            // The fallback reference is dropped on dispose so the element no longer holds on to
            // the grid.
            this.pivotGrid = null;
        }

        #endregion
    }
} // namespace Infragistics.Win.UltraWinPivotGrid.UIElements
