// Stand-in for the vendor control library (not its code): the opacity stops of a carousel path.
using System.Collections.ObjectModel;

namespace Infragistics.Win.UltraWinCarousel
{
	public class PathOpacityStopsCollection : Collection<PathOpacityStop>
	{
		/// <summary>Adds a stop at the percentage (0..1) along the path.</summary>
		public PathOpacityStop Add(float percentage, float opacity)
		{
			PathOpacityStop stop = new PathOpacityStop { Percentage = percentage, Opacity = opacity };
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

		protected override void InsertItem(int index, PathOpacityStop item)
		{
			base.InsertItem(index, item);
			this.OnChanged();
		}

		protected override void SetItem(int index, PathOpacityStop item)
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
