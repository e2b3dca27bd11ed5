// Stand-in for the vendor control library (not its code): base of the tools that let the mouse edit a chart (the chart hands the mouse input to a tool between its Start and Stop).
using System.Drawing;
using Infragistics.UltraChart.Core;
using Infragistics.UltraChart.Core.Primitives;
using Infragistics.UltraChart.Layout.Core;
using Infragistics.UltraChart.Shared.Serialization;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.Win.UltraWinChart
{
	public abstract class InteractionTool
	{
		private readonly InteractionInput lastInput = new InteractionInput();

		protected InteractionTool(UltraChart ultraChart)
		{
			this.UltraChart = ultraChart;
		}

		public UltraChart UltraChart { get; private set; }

		public ChartCore ChartCore
		{
			get { return this.UltraChart.ChartCore; }
		}

		public InteractionInput LastInput
		{
			get { return this.lastInput; }
		}

		public InteractionToolState State { get; private set; }

		/// <summary>The primitive of the chart's scene at the point, or null (the stand-in chart draws no primitives).</summary>
		public Primitive HitTest(Point point)
		{
			return null;
		}

		public abstract bool CanStart();

		public virtual void Start()
		{
			this.State = InteractionToolState.Active;
		}

		public virtual void MouseMove()
		{
		}

		public virtual void Stop()
		{
			this.State = InteractionToolState.Idle;
		}

		public void InvalidateView(CacheLevel level)
		{
			this.UltraChart.Invalidate(level);
		}
	}
}
