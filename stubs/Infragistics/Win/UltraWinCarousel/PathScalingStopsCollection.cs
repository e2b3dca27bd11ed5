// Stand-in for the vendor control library (not its code): the scaling stops of a carousel path.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class PathScalingStopsCollection : Collection<PathScalingStop>
	{
		/// <summary>Adds a stop at the percentage (0..1) along the path.</summary>
		public PathScalingStop Add(float percentage, float scaling)
		{
			PathScalingStop stop = new PathScalingStop { Percentage = percentage, Scaling = scaling };
			this.Add(stop);
			return stop;
		}

		/// <summary>Raised after a stop is added, removed or replaced (the path passes it on to its carousel).</summary>
		internal event System.EventHandler Changed;

		private void OnChanged()
		{
			if (this.Changed != null)
				this.Changed(this, System.EventArgs.Empty);
		}

		protected override void InsertItem(int index, PathScalingStop item)
		{
			base.InsertItem(index, item);
			this.OnChanged();
		}

		protected override void SetItem(int index, PathScalingStop item)
		{
			base.SetItem(index, item);
			this.OnChanged();
		}

		protected override void RemoveItem(int index)
		{
			base.RemoveItem(index);
			this.OnChanged();
		}

		protected override void ClearItems()
		{
			base.ClearItems();
			this.OnChanged();
		}
	}
}
