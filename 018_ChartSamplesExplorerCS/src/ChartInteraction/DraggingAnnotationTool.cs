/*
 * Lets the user drag box annotations on an UltraChart with the mouse. CanStart hit-tests the last
 * input point against each box annotation and remembers the first hit and that point; MouseMove
 * shifts that box by the pointer's movement since the previous point and redraws, and Stop clears
 * the box and restores the cursor.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.UltraWinChart;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace ChartSamplesExplorerCS.ChartInteraction
{
	public class DraggingAnnotationTool : InteractionTool
	{
		#region Private

		private Annotation draggingAnnotation;
		private Point prevPoint;

		#endregion Private

		#region CTOR
		public DraggingAnnotationTool( UltraChart ultraChart )
			: base( ultraChart )	
		{
		}

		#endregion CTOR

		#region Base class overrides

		public override bool CanStart()
		{
			foreach ( Annotation annotation in base.UltraChart.Annotations.Annotations )
			{
				BoxAnnotation box = annotation as BoxAnnotation;

				if ( null != box )
				{
					Point point = new Point( (int)box.Location.LocationX, (int)box.Location.LocationY );
					Size size   = box.GetBoxSize();

					// Location is treated as the box center, so half the size is subtracted;
					// center (100,50) with size 40x20 gives top-left (80,40).
					point.X -= size.Width  / 2;
					point.Y -= size.Height / 2;

					Rectangle bounds = new Rectangle( point, size );

					if ( bounds.Contains(base.LastInput.ViewPoint) )
					{
						this.draggingAnnotation = box;
						this.prevPoint          = base.LastInput.ViewPoint;
						return true;
					}
				}
			}
			return false;
		}

		public override void Start()
		{
			base.Start ();

			Cursor.Current = Cursors.SizeAll;
		}


		public override void MouseMove()
		{
			base.MouseMove();

			if ( null == this.draggingAnnotation )
				return;

			// Moving by the delta rather than to the pointer keeps the grabbed spot under the
			// pointer.
			int dx = base.LastInput.ViewPoint.X - this.prevPoint.X;
			int dy = base.LastInput.ViewPoint.Y - this.prevPoint.Y;
			this.draggingAnnotation.Location.LocationX += dx;
			this.draggingAnnotation.Location.LocationY += dy;

			this.prevPoint = base.LastInput.ViewPoint;

			InvalidateView( CacheLevel.ViewOnly );
		}

		public override void Stop()
		{
			this.draggingAnnotation = null;
			Cursor.Current = Cursors.Default;
			base.Stop ();
		}


		#endregion Base class overrides
	}
}
