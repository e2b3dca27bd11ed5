// Stand-in for the vendor control library (not its code): the images shown beside a node (images, or keys and indexes of the tree's image list).
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win.UltraWinTree
{
	public class ImagesCollection : IEnumerable<object>
	{
		private readonly List<object> images = new List<object>();

		public int Count
		{
			get { return this.images.Count; }
		}

		public object this[int index]
		{
			get { return this.images[index]; }
		}

		public int Add(object image)
		{
			this.images.Add(image);
			return this.images.Count - 1;
		}

		public IEnumerator<object> GetEnumerator()
		{
			return this.images.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
