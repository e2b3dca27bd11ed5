// Stand-in for the vendor control library (not its code): the culture specific views of a static tile, keyed by culture name.
using System;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinLiveTileView
{
	[Serializable]
	public class CultureSpecificStaticTileViewsCollection : IDisposable
	{
		private readonly List<CultureSpecificStaticTileView> items = new List<CultureSpecificStaticTileView>();
		private ITileViewOwner owner;

		internal CultureSpecificStaticTileViewsCollection(ITileViewOwner owner)
		{
			this.owner = owner;
		}

		internal void Initialize(ITileViewOwner owner)
		{
			this.owner = owner;
		}

		public int Count
		{
			get { return this.items.Count; }
		}

		public void Add(CultureSpecificStaticTileView view)
		{
			view.Collection = this;
			this.items.Add(view);
		}

		public void Clear()
		{
			this.items.Clear();
		}

		public bool TryGetValue(string cultureName, bool ignoreCase, out CultureSpecificStaticTileView view)
		{
			view = this.items.Find(v => string.Compare(v.CultureName, cultureName, ignoreCase) == 0);
			return view != null;
		}

		public void Dispose()
		{
			this.items.Clear();
		}
	}
}
