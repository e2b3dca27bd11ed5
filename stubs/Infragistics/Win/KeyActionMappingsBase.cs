// Stand-in for the vendor control library (not its code): the key-to-action table of a control (plain: holds no mappings).
using System;
using System.Collections;
using System.Windows.Forms;

namespace Infragistics.Win
{
	public class KeyActionMappingsBase : IEnumerable
	{
		public virtual bool IsKeyMapped(Keys keyData, long currentState)
		{
			return false;
		}

		private readonly ArrayList list = new ArrayList();
		private bool mappingsLoaded;
		private ActionStateMappingsCollection actionStateMappings;

		public KeyActionMappingsBase()
		{
		}

		public KeyActionMappingsBase(int initialCapacity)
		{
			this.list.Capacity = initialCapacity;
		}

		/// <summary>The mappings as stored (the default mappings are loaded on first use of the collection).</summary>
		protected IList List
		{
			get { return this.list; }
		}

		public int Count
		{
			get
			{
				this.VerifyMappingsAreLoaded();
				return this.list.Count;
			}
		}

		public int Add(KeyActionMappingBase mapping)
		{
			this.VerifyMappingsAreLoaded();
			return this.list.Add(mapping);
		}

		public void Remove(KeyActionMappingBase mapping)
		{
			this.VerifyMappingsAreLoaded();
			this.list.Remove(mapping);
		}

		/// <summary>Empties the collection; the default mappings are not loaded again.</summary>
		public void Clear()
		{
			this.mappingsLoaded = true;
			this.list.Clear();
		}

		protected object GetItem(int index)
		{
			return this.list[index];
		}

		public void CopyTo(Array array, int index)
		{
			this.VerifyMappingsAreLoaded();
			this.list.CopyTo(array, index);
		}

		/// <summary>Adds the mappings the control has by default.</summary>
		public virtual void LoadDefaultMappings()
		{
		}

		protected void VerifyMappingsAreLoaded()
		{
			if (this.mappingsLoaded)
				return;
			this.mappingsLoaded = true;
			this.LoadDefaultMappings();
		}

		/// <summary>The states each action needs or forbids.</summary>
		public ActionStateMappingsCollection ActionStateMappings
		{
			get { return this.actionStateMappings ?? (this.actionStateMappings = this.CreateActionStateMappingsCollection()); }
		}

		protected virtual ActionStateMappingsCollection CreateActionStateMappingsCollection()
		{
			return new ActionStateMappingsCollection(new ActionStateMapping[0]);
		}

		IEnumerator IEnumerable.GetEnumerator()
		{
			this.VerifyMappingsAreLoaded();
			return this.list.GetEnumerator();
		}
	}
}
