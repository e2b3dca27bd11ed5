using System.Windows.Media.Animation;
using System.ComponentModel;

namespace Infragistics.Controls.Gauges
{
	/// <summary>
	/// Creates the state of the linear gauge in a specific frame in time.
	/// </summary>
	/// <remarks>
	/// This is not supported. If you must use it, the API may change in the future.
	/// </remarks>
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class BulletGraphFrame : LinearGraphFrame
	{
		/// <summary>
		/// Initializes a new instance of the BulletGraphFrame class.
		/// </summary>
		public BulletGraphFrame()
		{
			// The scale frame is replaced at construction so that every bullet graph frame carries
			// a BulletGraphScaleFrame, which Interpolate relies on when it casts.
			this.ScaleFrame = new BulletGraphScaleFrame();
		}

		public override LinearGraphScaleFrame ScaleFrame { get; set; }

	}

	/// <remarks>
	/// This is not supported. If you must use it, the API may change in the future.
	/// </remarks>
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class BulletGraphScaleFrame : LinearGraphScaleFrame
	{
		public BulletGraphScaleFrame()
			: base()
		{
			this.ActualValue = new LinearGraphRectFrame();
		}

		public LinearGraphRectFrame ActualValue { get; set; }

		/// <summary>
		/// Both previous and next must be BulletGraphScaleFrame instances, or the casts throw
		/// InvalidCastException.
		/// </summary>
		public override void Interpolate(double p, LinearGraphScaleFrame previous, LinearGraphScaleFrame next)
		{
			base.Interpolate(p, previous, next);
			// The bar showing the current value is blended with weights p and 1 - p, so at p =
			// 0.25 they are 0.25 and 0.75.
			this.ActualValue = LinearGraphRectFrame.Interpolate(p,
				(1.0 - p),
				((BulletGraphScaleFrame)previous).ActualValue,
				((BulletGraphScaleFrame)next).ActualValue);
		}
	}
}
