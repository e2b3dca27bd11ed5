// Stand-in for the vendor control library (not its code): the child elements of an element.
using System.Collections;
using System.Collections.Generic;

namespace Infragistics.Win
{
	public class UIElementsCollection : IEnumerable<UIElement>
	{
		private readonly List<UIElement> elements = new List<UIElement>();

		public int Count
		{
			get { return this.elements.Count; }
		}

		public UIElement this[int index]
		{
			get { return this.elements[index]; }
		}

		public void Add(UIElement element)
		{
			this.elements.Add(element);
		}

		public void Remove(UIElement element)
		{
			this.elements.Remove(element);
		}

		public void Clear()
		{
			this.elements.Clear();
		}

		public void RemoveAt(int index)
		{
			this.elements.RemoveAt(index);
		}

		public IEnumerator<UIElement> GetEnumerator()
		{
			return this.elements.GetEnumerator();
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			return this.GetEnumerator();
		}
	}
}
