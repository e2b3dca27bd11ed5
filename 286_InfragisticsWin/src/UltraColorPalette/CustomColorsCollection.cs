using System;
using System.Drawing;
using System.Collections;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Security.Permissions;
using Infragistics.Shared.Serialization;

namespace Infragistics.Win.UltraColorPalette
{
	/// <summary>
	/// A collection of color objects.
	/// </summary>
	[Serializable()]
	public class CustomColorsCollection : CollectionBase, ISerializable
	{
		#region Constructors

		/// <summary>
		/// Constructor. Initializes a new instance of the <see cref="CustomColorsCollection"/> class.
		/// </summary>
		public CustomColorsCollection() : base() { }
		#endregion Constructors

		#region Base class overrides

		#region OnClear

		/// <summary>
		/// Called after the contents of the collection is cleared.
		/// </summary>
		protected override void OnClearComplete()
		{
			// Every change path ends in CollectionChanged, so listeners see clears, inserts,
			// removes and sets alike.
			base.OnClearComplete();

			this.OnCollectionChanged(EventArgs.Empty);
		}
		#endregion OnClear

		#region OnInsert

		/// <summary>
		/// Called after an item is inserted in the collection.
		/// </summary>
		/// <param name="index">The index at which the item is added.</param>
		/// <param name="value">The item value.</param>
		protected override void OnInsertComplete(int index, Object value)
		{
			base.OnInsertComplete(index, value);

			this.OnCollectionChanged(EventArgs.Empty);
		}
		#endregion OnInsert

		#region OnRemove

		/// <summary>
		/// Called after the an item is removed from the collection.
		/// </summary>
		/// <param name="index">The index at which the item is removed.</param>
		/// <param name="value">The item being removed.</param>
		protected override void OnRemoveComplete(int index, Object value)
		{
			base.OnRemoveComplete(index, value);

			this.OnCollectionChanged(EventArgs.Empty);
		}
		#endregion OnRemove

		#region OnSet

		/// <summary>
		/// Called after an item is set in the collection.
		/// </summary>
		/// <param name="index">The item index.</param>
		/// <param name="oldValue">The old value.</param>
		/// <param name="newValue">The new value.</param>
		protected override void OnSetComplete(int index, Object oldValue, Object newValue)
		{
			base.OnSetComplete(index, oldValue, newValue);

			this.OnCollectionChanged(EventArgs.Empty);
		}
		#endregion OnSet

		#endregion Base class overrides

		#region Methods

		#region Add

		/// <summary>
		/// Adds a new color to the end of the collection.
		/// </summary>
		/// <param name="color">The color to be added.</param>
		public void Add(Color color)
		{
			// Goes through InnerList, which skips CollectionBase's OnInsert validation, so the
			// event is raised by hand below.
			this.InnerList.Add(color);

			// Fire the shared OnInsertComplete so it can be hooked to fire
			// collection modified event on this object.
			//
			this.OnInsertComplete(this.Count - 1, color);
		}
		#endregion Add

		#region Insert

		/// <summary>
		/// Inserts a new color in the collection at the specified index.
		/// </summary>
		/// <param name="index">The index at wich the color must be inserted.</param>
		/// <param name="color">The color being inserted.</param>
		public void Insert(int index, Color color)
		{
			// An index outside 0..Count lets ArrayList throw before any event is raised.
			this.InnerList.Insert(index, color);

			// Fire the shared OnInsertComplete so it can be hooked to fire
			// collection modified event on this object.
			//
			this.OnInsertComplete(index, color);
		}
		#endregion Insert

		#endregion Methods

		#region Properties

		#region Item

		/// <summary>
		/// Indexer. Returns a particular color at the specified index.
		/// </summary>
		public Color this[int index]
		{
			get
			{
				// Items are stored boxed; the cast assumes only colors were added through Add and
				// Insert.
				return (Color)this.InnerList[index];
			}
		}
		#endregion Item

		#endregion Properties

		#region Events

		#region CollectionChanged

		/// <summary>
		/// Occurs when the collection is changed.
		/// </summary>
		public event EventHandler CollectionChanged;

		/// <summary>
		/// Raises the <see cref="CollectionChanged"/> event.
		/// </summary>
		/// <param name="e">An <see cref="EventArgs"/> object that contains the event data.</param>
		protected virtual void OnCollectionChanged(EventArgs e)
		{
			// With no subscribers the change is silently not reported.
			if (null != this.CollectionChanged)
				this.CollectionChanged(this, e);
		}

		#endregion CollectionChanged

		#endregion Events

		#region ISerializable Members

		/// <summary>
		/// Initializes a new instance of the <see cref="CustomColorsCollection"/> class.
		/// </summary>
		/// <param name="info">Implements ISerializable interface.</param>
		/// <param name="context">Implements ISerializable interface.</param>
		public CustomColorsCollection(SerializationInfo info, StreamingContext context)
		{
			SerializationInfoEnumerator enumerator = info.GetEnumerator();

			while (enumerator.MoveNext())
			{
				// Each entry in the info is read as one color; Color.Empty is the fallback when a
				// value cannot be read.
				Color color = Utils.DeserializeProperty<Color>(enumerator.Current, Color.Empty);

				// Entries are added in enumeration order, which keeps the saved order when entries
				// come back in the order they were written.
				this.Add(color);
			}
		}

		/// <summary>
		/// The explicit interface member forwards to the protected virtual so subclasses can extend
		/// serialization.
		/// </summary>
		void System.Runtime.Serialization.ISerializable.GetObjectData(System.Runtime.Serialization.SerializationInfo info, System.Runtime.Serialization.StreamingContext context)
		{
			this.GetObjectData(info, context);
		}

		/// <summary>
		/// This method gets called when an object is serialized.
		/// </summary>
		/// <param name="info">Implements ISerializable interface.</param>
		/// <param name="context">Implements ISerializable interface.</param>
		[SecurityPermission(SecurityAction.LinkDemand, Flags = SecurityPermissionFlag.SerializationFormatter)]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			for (int i = 0; i < this.Count; i++)
			{
				// Entries are keyed "0", "1", ... so each color has a unique name in the info.
				Utils.SerializeProperty(info, i.ToString(), this[i]);
			}
		}

		#endregion ISerializable Members
	}
}
