using System;
using Infragistics;
using Infragistics.Shared;
using Infragistics.Shared.Serialization;
using System.Drawing;
using System.ComponentModel;
using Infragistics.Win.UltraWinLiveTileView;
using Infragistics.Win.UltraWinLiveTileView.Internal;
using System.Resources;
using Microsoft.Win32;
using System.Windows.Forms;
using System.Runtime.Serialization;
using System.Text;
using System.ComponentModel.Design.Serialization;
using System.Security.Permissions;
using System.Runtime.Serialization.Formatters.Soap;
using System.Globalization;

namespace Infragistics.Win.UltraWinLiveTileView
{
	#region MultiResolutionPropertySet<T> Class

	/// <summary>
	/// A class that allows setting up multiple artifacts for the different types of UI virtualizations from 80%, 100%,
	/// 140%, and 180%.
	/// </summary>
	/// <typeparam name="T">The type of the item managed by this <see cref="MultiResolutionPropertySet"/></typeparam>
	[Serializable()]
	public class MultiResolutionPropertySet<T> : SubObjectBase, ISerializable
	{
		#region Member Variables

		private readonly T[] defaultValues;
		private T[] values;
		private IAppearanceSetOwner owner;

		#endregion //Member Variables

		#region Constructor

		internal MultiResolutionPropertySet(T[] defaultValues)
		{
			this.defaultValues = defaultValues;
			this.InitializeValues();
		}

		internal void Initialize(IAppearanceSetOwner owner)
		{
			this.owner = owner;
			this.InitializeValues();
		}

		private void InitializeValues()
		{
			this.values = new T[this.defaultValues.Length];

			for (int i = 0; i < this.defaultValues.Length; i++)
				this.values[i] = this.defaultValues[i];
		}

		#endregion //Constructor

		#region Base class overrides

		#region Properties

		
		#region ReadOnly

		/// <summary>
		/// Return true if setting the properties throws an exception. Required for MutableSharedProperties for example
		/// where the ReadOnly instance cannot be changed.
		/// </summary>
		protected virtual bool ReadOnly
		{
			get { return false; }
		}

		private void VerifyReadOnly()
		{
			if (this.ReadOnly) throw new System.NotSupportedException(); 
		}

		#endregion //ReadOnly

		#endregion //Properties

		#region Methods

		
		#region Create

		/// <summary>
		/// Returns the object that represents the default instance for the given <see cref="ResolutionScale"/>.
		/// </summary>
		/// <param name="resolutionScale">The resolution scale for which to retrieve the instance of <typeparamref name="T"/>.</param>
		/// <returns></returns>
		protected virtual T Create(ResolutionScale resolutionScale)
		{
			return this.defaultValues[(int)resolutionScale];
		} 

		#endregion //Create
	
			#region OnNewPropertyValueAssigned

		/// <summary>
		/// Called after a new property value has been assigned.
		/// </summary>
		/// <param name="resolutionScale">The relevant <see cref="ResolutionScale"/></param>
		/// <param name="oldValue">The old value</param>
		/// <param name="newValue">The new value</param>
		protected virtual void OnNewPropertyValueAssigned(ResolutionScale resolutionScale, T oldValue, T newValue)
		{
		} 
 
			#endregion //OnNewPropertyValueAssigned

		#endregion //Methods

		#endregion //Base class overrides

		#region Public properties

		/// <summary>
		/// Returns or sets the value of a property at 80% virtualization (<see cref="ResolutionScale.Scale80Percent"/>).
		/// </summary>
		[LocalizedDescription("LD_MultiResolutionPropertySet_Scale80Percent")]
		[LocalizedCategory("LC_Behavior")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public T Scale80Percent
		{
			get 
			{
				int index = (int)ResolutionScale.Scale80Percent;
				T currentItem = this.values[index];

				// Create a default instancee lazily. Keep in mind that T may be a mutable object such as a reference type
				// like TileAppearance in which case we need to create an instance of that because the default instance
				// of TileAppearance is going to be read-only (unless the owner is not read-only) and therefore user won't
				// be able to change its properties.
				// 
				T originalValue = this.defaultValues[index];
				// A slot still equal to its default is swapped for what Create returns and stored.
				// So the first read of a default slot can replace it. With the base Create this
				// stores the same default back.
				if (object.Equals( currentItem, originalValue ) )
					this.values[index] = this.Create(ResolutionScale.Scale80Percent);

				return this.values[index];
			}
			set 
			{ 
				// Reading through the getter first may swap the default for a created instance.
				// The comparison below is then made against that instance, not the raw default.
				T currentValue = this.Scale80Percent;

				// Object.Equals always returns true if value is null and currentValue is also null. When 
				// we check if the value has changed, don't do the value is null check first since that
				// allows to assign null value. CAn assign null value so check ReadOnly before assigning.
				//
				if (!object.Equals(currentValue, value))
				{
					// ReadOnly is checked only once the value really differs. Assigning an equal
					// value to a read-only set is silently ignored instead of throwing.
					this.VerifyReadOnly();

					// The literal index 0 relies on ResolutionScale.Scale80Percent being 0. The
					// getter indexes by the enum cast, so both must agree.
					this.values[0] = value;

					this.OnNewPropertyValueAssigned(ResolutionScale.Scale80Percent, currentValue, value);
				}
			}
		}

		/// <summary>
		/// Returns if the Scale80Percent value should be serialized
		/// </summary>
		protected bool ShouldSerializeScale80Percent()
		{
			return this.ShouldSerialize(ResolutionScale.Scale80Percent);
		}

		/// <summary>
		/// Resets the Scale80Percent value to its initial default value
		/// </summary>
		public void ResetScale80Percent()
		{
			this.Reset(ResolutionScale.Scale80Percent);
		}

		/// <summary>
		/// Returns or sets the value of a property at 100% virtualization (<see cref="ResolutionScale.Scale100Percent"/>).
		/// </summary>
		[LocalizedDescription("LD_MultiResolutionPropertySet_Scale100Percent")]
		[LocalizedCategory("LC_Behavior")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public T Scale100Percent
		{
			get 
			{
				int index = (int)ResolutionScale.Scale100Percent;
				T currentItem = this.values[index];

				// Create a default instancee lazily. Keep in mind that T may be a mutable object such as a reference type
				// like TileAppearance in which case we need to create an instance of that because the default instance
				// of TileAppearance is going to be read-only (unless the owner is not read-only) and therefore user won't
				// be able to change its properties.
				// 
				T originalValue = this.defaultValues[index];
				if (object.Equals( currentItem, originalValue ) )
					this.values[index] = this.Create(ResolutionScale.Scale100Percent);

				return this.values[index];
			}
			set 
			{ 
				T currentValue = this.Scale100Percent;

				// Object.Equals always returns true if value is null and currentValue is also null. When 
				// we check if the value has changed, don't do the value is null check first since that
				// allows to assign null value. CAn assign null value so check ReadOnly before assigning.
				//
				if (!object.Equals(currentValue, value))
				{
					this.VerifyReadOnly();

					// The literal index 1 must match (int)ResolutionScale.Scale100Percent, which
					// the getter uses.
					this.values[1] = value;

					this.OnNewPropertyValueAssigned(ResolutionScale.Scale100Percent, currentValue, value);
				}
			}
		}

		/// <summary>
		/// Returns if the Scale100Percent value should be serialized
		/// </summary>
		protected bool ShouldSerializeScale100Percent()
		{
			return this.ShouldSerialize(ResolutionScale.Scale100Percent);
		}

		/// <summary>
		/// Resets the Scale100Percent value to its initial default value
		/// </summary>
		public void ResetScale100Percent()
		{
			this.Reset(ResolutionScale.Scale100Percent);
		}

		/// <summary>
		/// Returns or sets the value of a property at 140% virtualization (<see cref="ResolutionScale.Scale140Percent"/>).
		/// </summary>
		[LocalizedDescription("LD_MultiResolutionPropertySet_Scale140Percent")]
		[LocalizedCategory("LC_Behavior")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public T Scale140Percent
		{
			get 
			{
				int index = (int)ResolutionScale.Scale140Percent;
				T currentItem = this.values[index];

				// Create a default instancee lazily. Keep in mind that T may be a mutable object such as a reference type
				// like TileAppearance in which case we need to create an instance of that because the default instance
				// of TileAppearance is going to be read-only (unless the owner is not read-only) and therefore user won't
				// be able to change its properties.
				// 
				T originalValue = this.defaultValues[index];
				if (object.Equals( currentItem, originalValue ) )
					this.values[index] = this.Create(ResolutionScale.Scale140Percent);

				return this.values[index];
			}
			set 
			{ 
				T currentValue = this.Scale140Percent;

				// Object.Equals always returns true if value is null and currentValue is also null. When 
				// we check if the value has changed, don't do the value is null check first since that
				// allows to assign null value. CAn assign null value so check ReadOnly before assigning.
				//
				if (!object.Equals(currentValue, value))
				{
					this.VerifyReadOnly();

					// The literal index 2 must match (int)ResolutionScale.Scale140Percent, which
					// the getter uses.
					this.values[2] = value;

					this.OnNewPropertyValueAssigned(ResolutionScale.Scale140Percent, currentValue, value);
				}
			}
		}

		/// <summary>
		/// Returns if the Scale140Percent value should be serialized
		/// </summary>
		protected bool ShouldSerializeScale140Percent()
		{
			return this.ShouldSerialize(ResolutionScale.Scale140Percent);
		}

		/// <summary>
		/// Resets the Scale140Percent value to its initial default value
		/// </summary>
		public void ResetScale140Percent()
		{
			this.Reset(ResolutionScale.Scale140Percent);
		}

		/// <summary>
		/// Returns or sets the value of a property at 180% virtualization (<see cref="ResolutionScale.Scale180Percent"/>).
		/// </summary>
		[LocalizedDescription("LD_MultiResolutionPropertySet_Scale180Percent")]
		[LocalizedCategory("LC_Behavior")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public T Scale180Percent
		{
			get 
			{
				int index = (int)ResolutionScale.Scale180Percent;
				T currentItem = this.values[index];

				// Create a default instancee lazily. Keep in mind that T may be a mutable object such as a reference type
				// like TileAppearance in which case we need to create an instance of that because the default instance
				// of TileAppearance is going to be read-only (unless the owner is not read-only) and therefore user won't
				// be able to change its properties.
				// 
				T originalValue = this.defaultValues[index];
				if (object.Equals( currentItem, originalValue ) )
					this.values[index] = this.Create(ResolutionScale.Scale180Percent);

				return this.values[index];
			}
			set 
			{ 
				T currentValue = this.Scale180Percent;

				// Object.Equals always returns true if value is null and currentValue is also null. When 
				// we check if the value has changed, don't do the value is null check first since that
				// allows to assign null value. CAn assign null value so check ReadOnly before assigning.
				//
				if (!object.Equals(currentValue, value))
				{
					this.VerifyReadOnly();

					// The literal index 3 must match (int)ResolutionScale.Scale180Percent, which
					// the getter uses.
					this.values[3] = value;

					this.OnNewPropertyValueAssigned(ResolutionScale.Scale180Percent, currentValue, value);
				}
			}
		}

		/// <summary>
		/// Returns if the Scale180Percent value should be serialized
		/// </summary>
		protected bool ShouldSerializeScale180Percent()
		{
			return this.ShouldSerialize(ResolutionScale.Scale180Percent);
		}

		/// <summary>
		/// Resets the Scale180Percent value to its initial default value
		/// </summary>
		public void ResetScale180Percent()
		{
			this.Reset(ResolutionScale.Scale180Percent);
		}

		/// <summary>
		/// Returns or sets the instance of <typeparamref name="T"/> for the given <paramref name="resolutionScale"/>.
		/// </summary>
		/// <param name="resolutionScale"><see cref="ResolutionScale"/> value</param>
		/// <param name="create"></param>
		internal T this[ResolutionScale resolutionScale, bool create = true]
		{
			get 
			{
				int index = (int)resolutionScale;

				// With create false, the stored slot is returned as is. This skips the lazy Create
				// step the scale properties perform on read.
				if (!create)
					return this.values[index];

				switch (resolutionScale)
				{
					case ResolutionScale.Scale80Percent:
						return this.Scale80Percent;
					case ResolutionScale.Scale100Percent:
						return this.Scale100Percent;
					case ResolutionScale.Scale140Percent:
						return this.Scale140Percent;
					case ResolutionScale.Scale180Percent:
						return this.Scale180Percent;
				}

				// Reached only for a value outside the four named scales. It falls back to the
				// 100% value.
				return this.Scale100Percent;
			}
		}

		#endregion //Public properties

		#region Public methods


		#region ToString

		/// <summary>
		/// Returns an empty string.
		/// </summary>
		/// <returns></returns>
		public override string ToString()
		{
			return String.Empty;
		} 
		#endregion //ToString

		#endregion //Public methods

		#region Public overrides

		#region ShouldSerialize

		/// <summary>
		/// Returns whether any of the items should be serialized
		/// </summary>
		internal virtual bool ShouldSerialize()
		{
			return this.ShouldSerialize(ResolutionScale.Scale80Percent) ||
				this.ShouldSerialize(ResolutionScale.Scale100Percent) ||
				this.ShouldSerialize(ResolutionScale.Scale140Percent) ||
				this.ShouldSerialize(ResolutionScale.Scale180Percent);
		}

		/// <summary>
		/// Returns whether the item should be serialized
		/// </summary>
		internal virtual bool ShouldSerialize(ResolutionScale resolutionScale)
		{
			switch (resolutionScale)
			{
				case ResolutionScale.Scale80Percent:
					// This goes through the property getter, so the check can itself trigger
					// Create for a default slot. A created instance that differs from the default
					// then counts as serializable.
					return !object.Equals(this.Scale80Percent, this.defaultValues[0]);
				case ResolutionScale.Scale100Percent:
					return !object.Equals(this.Scale100Percent, this.defaultValues[1]);
				case ResolutionScale.Scale140Percent:
					return !object.Equals(this.Scale140Percent, this.defaultValues[2]);
				case ResolutionScale.Scale180Percent:
					return !object.Equals(this.Scale180Percent, this.defaultValues[3]);
			}

			return false;
		} 
		#endregion //ShouldSerialize

		#region Reset

		internal virtual void Reset()
		{   
			this.Reset(ResolutionScale.Scale80Percent);
			this.Reset(ResolutionScale.Scale100Percent);
			this.Reset(ResolutionScale.Scale140Percent);
			this.Reset(ResolutionScale.Scale180Percent);
		}
		
		/// <summary>
		/// Reset the item back to default value
		/// </summary>
		protected virtual void Reset(ResolutionScale resolutionScale)
		{
			// A read-only set keeps its values. Reset returns quietly instead of letting the
			// setter throw NotSupportedException.
			if (this.ReadOnly)
				return;

			switch (resolutionScale)
			{
				case ResolutionScale.Scale80Percent:
					this.Scale80Percent = this.defaultValues[0];
					break;
				case ResolutionScale.Scale100Percent:
					this.Scale100Percent = this.defaultValues[1];
					break;
				case ResolutionScale.Scale140Percent:
					this.Scale140Percent = this.defaultValues[2];
					break;
				case ResolutionScale.Scale180Percent:
					this.Scale180Percent = this.defaultValues[3];
					break;
			}
		} 
		#endregion //Reset

		#region OnDispose

		/// <summary>
		/// Called before the SubObject is disposed.
		/// </summary>
		protected override void OnDispose()
		{
			base.OnDispose();

			// This assumes the ResolutionScale values run 0..n-1 in step with the array slots.
			int resolutionScaleCount = Enum.GetValues(typeof(ResolutionScale)).Length;

			for (int i = 0; i < resolutionScaleCount; i++)
				this.OnDispose((ResolutionScale)i);
		}

		/// <summary>
		/// Called before the SubObject is disposed for the given <see cref="ResolutionScale"/>
		/// </summary>
		protected virtual void OnDispose(ResolutionScale resolutionScale)
		{
		}
 
		#endregion //OnDispose	

		#region VerifyPropertyValue

		/// <summary>
		/// Verifies a value assigned to the property. This method is called before a value is
		/// assigned to a property.
		/// </summary>
		/// <param name="resolutionScale">Specifies the <see cref="ResolutionScale"/> whose value is to be changed</param>
		/// <param name="value">The new value being assigned to the property</param>
		/// <exception cref="Exception">The specified <paramref name="value"/> cannot be applied to this property</exception>
		protected virtual void VerifyPropertyValue(ResolutionScale resolutionScale, T value)
		{
		} 
		#endregion //VerifyPropertyValue

		#endregion //Public overrides

		#region Sytem.Runtime.Serialization.ISerializable Members

		#region Constructor

		/// <summary>
		/// Initializes a new instance of <see cref="MultiResolutionPropertySet&lt;T&gt;"/> from a serialization stream.
		/// </summary>
		/// <param name="info">Serialization info</param>
		/// <param name="context">Streaming context</param>
		protected MultiResolutionPropertySet(SerializationInfo info, StreamingContext context)
			: this(info, context, new T[Enum.GetValues(typeof(ResolutionScale)).Length])
		{
		}

		/// <summary>
		/// Initializes a new instance of <see cref="MultiResolutionPropertySet&lt;T&gt;"/> from a serialization stream.
		/// </summary>
		/// <param name="info">Serialization info</param>
		/// <param name="context">Streaming context</param>
		protected MultiResolutionPropertySet(SerializationInfo info, StreamingContext context, T[] defaultValues)
		{
			this.defaultValues = defaultValues;

			// The values start as a copy of the defaults. Any entry absent from the stream keeps
			// its default. This constructor needs a non-null defaultValues array.
			int resolutionsScaleCount = defaultValues.Length;
			this.values = new T[resolutionsScaleCount];
			Array.Copy(defaultValues, values, resolutionsScaleCount);				

			SerializationInfoEnumerator siEnum = info.GetEnumerator();

			while (siEnum.MoveNext())
			{
				SerializationEntry entry = siEnum.Current;

				switch (entry.Name)
				{
					case "0":
					case "1":
					case "2":
					case "3":
						{
							// Only the names "0" to "3" reach this point, so the parse always
							// succeeds and yields 0..3.
							int resolutionScaleInt = int.Parse(entry.Name);

							if (resolutionScaleInt < 0)
								break;
							
							ResolutionScale resolutionScale = (ResolutionScale)resolutionScaleInt;
							// The stored value comes from DeserializeItem. The base version
							// returns default(T), so derived classes must override it to restore
							// real data.
							this.values[resolutionScaleInt] = this.DeserializeItem(entry, resolutionScale);

							// Subclasses are told of each restored value as if it were assigned
							// over the default, except when ReadOnly.
							if (!ReadOnly)
								this.OnNewPropertyValueAssigned(resolutionScale, defaultValues[resolutionScaleInt], values[resolutionScaleInt]);
						}
						break;

					case "Tag":
						DeserializeTag(entry);
						break;
				}
			}
		}

		/// <summary>
		/// Returns an instance of T for a given <see cref="SerializationEntry"/>. The <paramref name="resolutionScale"/> parameter 
		/// allows implementors to store different values depending on the <see cref="ResolutionScale"/>.
		/// </summary>
		protected virtual T DeserializeItem(SerializationEntry entry, ResolutionScale resolutionScale)
		{
			return default(T);
		}

		#endregion //Constructor

		#region GetObjectData

		/// <summary>
		/// Saves the state of this <see cref="MultiResolutionPropertySet"/>
		/// </summary>
		protected virtual void GetObjectData(System.Runtime.Serialization.SerializationInfo info, StreamingContext context)
		{
			// An empty values array writes nothing to the stream.
			if (this.values.Length == 0)
				return;

			int resolutionScaleCount = Enum.GetValues(typeof(ResolutionScale)).Length;

			for (int i = 0; i < resolutionScaleCount; i++)
			{
				// Only slots that differ from their defaults are written, keyed by the scale's
				// integer as a string. This matches the "0" to "3" names read back in the
				// deserializing constructor.
				if (!ShouldSerialize((ResolutionScale)i))
					continue;
				
				Utils.SerializeProperty(info, i.ToString(), values[i]);
			}
		}

		#endregion //GetObjectData

		#region ISerializable.GetObjectData

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			this.GetObjectData(info, context);
		}

		#endregion //ISerializable.GetObjectData

		#endregion //base class ISerializable.GetObjectData

		#region Equals

		/// <summary>
		/// Checks whether the given <paramref name="item"/> exists in the list of items managed by this <see cref="MultiResolutionPropertySet"/>.
		/// </summary>
		/// <param name="item">Item to locate.</param>
		/// <param name="resolutionScale">Output parameter that returns the found item's <see cref="ResolutionScale"/>.</param>
		protected bool Equals(object item, out ResolutionScale resolutionScale)
		{
			// Scale100Percent is the out value whenever no match is found.
			resolutionScale = ResolutionScale.Scale100Percent;

			if (this.values == null)
				return false;

			int resolutionScaleCount =
				Enum.GetValues(typeof(ResolutionScale)).Length;

			for (int i = 0; i < resolutionScaleCount; i++)
			{
				// Returns the first scale, in enum order, whose stored value equals the item.
				// Stored values are compared directly, without the lazy Create step.
				if (Object.Equals(this.values[i], item))
				{
					resolutionScale = (ResolutionScale)i;
					return true;
				}
			}

			return false;
		} 

		#endregion //Equals

		#region FromResolutionScale

        internal static PropertyIds FromResolutionScale(ResolutionScale value)
		{
			switch (value)
			{
				case ResolutionScale.Scale100Percent:
					return PropertyIds.Scale100Percent;
				case ResolutionScale.Scale140Percent:
					return PropertyIds.Scale140Percent;
				case ResolutionScale.Scale80Percent:
					return PropertyIds.Scale80Percent;
				case ResolutionScale.Scale180Percent:
					return PropertyIds.Scale180Percent;
			}

			// Any unrecognized scale maps to PropertyIds.None, after a debug failure report.
			TileViewUtilities.DebugFail_UnrecognizedConstant(typeof(ResolutionScale), value.ToString());

			return PropertyIds.None;
		} 

		#endregion //FromResolutionScale
    }

    #endregion //MultiResolutionPropertySet<T> Class
}

namespace Infragistics.Win.UltraWinLiveTileView
{
	#region MultiTextSizePropertySet<T> Class Definition

	/// <summary>
	/// A class that allows setting up resolution-specific property values for the different text sizes of a <see cref="StaticTile"/>
	/// (see <see cref="TileTemplateTextSize"/>): <see cref="StaticTile.CollapsedText"/> and <see cref="StaticTile.CurrentSizeText"/>.
	/// </summary>
	/// <typeparam name="T">The property value type.</typeparam>
	[Serializable()]
	[TypeConverter(typeof(System.ComponentModel.ExpandableObjectConverter))]
	public abstract class MultiTextSizePropertySet<T> : SubObjectBase, ISerializable
	{
		#region Base class overrides

		#region Protected Methods

		#region ResolvePropertyValue Method

		/// <summary>
		/// Returns the specified <paramref name="rawValue"/> if not the 'unset' value or the specified <paramref name="defaultValue"/>.
		/// </summary>
		/// <param name="textSize">The <see cref="TileTemplateTextSize"/> for the property value.</param>
		/// <param name="rawValue">The actual value assigned to the property to be resolved.</param>
		/// <param name="defaultValue">A default value for the <paramref name="textSize"/>.</param>
		/// <returns>Returns the specified <paramref name="rawValue"/> if not the 'unset' value or the specified <paramref name="defaultValue"/>.</returns>
		protected abstract T ResolvePropertyValue(TileTemplateTextSize textSize, T rawValue, T defaultValue);

		#endregion //ResolvePropertyValue Method

		#endregion //Protected Methods

		#endregion //Base class overrides

		#region Member Variables

		/// <summary>
		/// An array of default values. Can be null.
		/// </summary>
		protected readonly T[] defaultValues;

		/// <summary>
		/// The values assigned for each text size.
		/// </summary>
		private T[] values;

		private IPropChangeNotify notify;

		#endregion //Member Variables

		#region Constructor

		internal MultiTextSizePropertySet(T[] defaultValues)
		{
			// Exactly one default is required per TileTemplateTextSize value. Otherwise the fixed
			// index lookups in the properties would go out of range.
			int textSizeCount = Enum.GetValues(typeof(TileTemplateTextSize)).Length;

			if (null == defaultValues || defaultValues.Length != textSizeCount)
				throw new Exception("The defaultValues array is not the right size.");

			this.defaultValues = defaultValues;

			this.values = new T[textSizeCount];
			// Values start as a copy of the defaults, so ShouldSerialize is false for every size
			// until one is assigned.
			Array.Copy(this.defaultValues, this.values, textSizeCount);
		}

		internal void Initialize(IPropChangeNotify notify)
		{
			this.notify = notify;
		} 
		internal IPropChangeNotify Notifier
		{
			get { return notify; }
		} 

		#endregion //Constructor

		#region Public Properties

		#region Small

		/// <summary>
		/// Returns or sets the value of the small text size.
		/// </summary>
		[LocalizedDescription("LD_MultiTextSizePropertySet_Small")]
		[LocalizedCategory("LC_Behavior")]
		public T Small
		{
			get
			{
				TileTemplateTextSize textSize = TileTemplateTextSize.Small;
				// The getter always returns the resolved value. The subclass decides how an
				// 'unset' raw value falls back to the default.
				return ResolvePropertyValue(textSize, this.values[(int)textSize], this.defaultValues[(int)textSize]);
			}
			set
			{
				// The comparison uses the resolved value. If the raw value differs but resolves
				// the same, the assignment is skipped and no change is raised.
				if (!object.Equals(this.Small, value))
				{
					// The literal index 0 must match (int)TileTemplateTextSize.Small, which the
					// getter uses.
					this.values[0] = value;
					this.RaisePropChange(PropertyIds.Small);
				}
			}
		}

		/// <summary>
		/// Returns if the Small value should be serialized
		/// </summary>
		protected bool ShouldSerializeSmall()
		{
			return this.ShouldSerialize(TileTemplateTextSize.Small);
		}

		/// <summary>
		/// Resets the Small value to its initial default value
		/// </summary>
		protected void ResetSmall()
		{
			this.Reset(TileTemplateTextSize.Small);
		}

		#endregion //Small

		#region Normal

		/// <summary>
		/// Returns or sets the value of the normal text size.
		/// </summary>
		[LocalizedDescription("LD_MultiTextSizePropertySet_Normal")]
		[LocalizedCategory("LC_Behavior")]
		public T Normal
		{
			get
			{
				TileTemplateTextSize textSize = TileTemplateTextSize.Normal;
				return ResolvePropertyValue(textSize, this.values[(int)textSize], this.defaultValues[(int)textSize]);
			}
			set
			{
				if (!object.Equals(this.Normal, value))
				{
					// The literal index 1 must match (int)TileTemplateTextSize.Normal.
					this.values[1] = value;
					this.RaisePropChange(PropertyIds.Normal);
				}
			}
		}

		/// <summary>
		/// Returns if the Normal value should be serialized
		/// </summary>
		protected bool ShouldSerializeNormal()
		{
			return this.ShouldSerialize(TileTemplateTextSize.Normal);
		}

		/// <summary>
		/// Resets the Normal value to its initial default value
		/// </summary>
		protected void ResetNormal()
		{
			this.Reset(TileTemplateTextSize.Normal);
		}

		#endregion //Normal

		#region Heading

		/// <summary>
		/// Returns or sets the value of the heading text size.
		/// </summary>
		[LocalizedDescription("LD_MultiTextSizePropertySet_Heading")]
		[LocalizedCategory("LC_Behavior")]
		public T Heading
		{
			get
			{
				TileTemplateTextSize textSize = TileTemplateTextSize.Heading;
				return ResolvePropertyValue(textSize, this.values[(int)textSize], this.defaultValues[(int)textSize]);
			}
			set
			{
				if (!object.Equals(this.Heading, value))
				{
					// The literal index 2 must match (int)TileTemplateTextSize.Heading.
					this.values[2] = value;
					this.RaisePropChange(PropertyIds.Heading);
				}
			}
		}

		/// <summary>
		/// Returns if the Heading value should be serialized
		/// </summary>
		protected bool ShouldSerializeHeading()
		{
			return this.ShouldSerialize(TileTemplateTextSize.Heading);
		}

		/// <summary>
		/// Resets the Heading value to its initial default value
		/// </summary>
		protected void ResetHeading()
		{
			this.Reset(TileTemplateTextSize.Heading);
		}

		#endregion //Heading

		#region Block

		/// <summary>
		/// Returns or sets the value of the block text size.
		/// </summary>
		[LocalizedDescription("LD_MultiTextSizePropertySet_Block")]
		[LocalizedCategory("LC_Behavior")]
		public T Block
		{
			get
			{
				TileTemplateTextSize textSize = TileTemplateTextSize.Block;
				return ResolvePropertyValue(textSize, this.values[(int)textSize], this.defaultValues[(int)textSize]);
			}
			set
			{
				if (!object.Equals(this.Block, value))
				{
					// The literal index 3 must match (int)TileTemplateTextSize.Block.
					this.values[3] = value;
					this.RaisePropChange(PropertyIds.Block);
				}
			}
		}

		/// <summary>
		/// Returns if the Block value should be serialized
		/// </summary>
		protected bool ShouldSerializeBlock()
		{
			return this.ShouldSerialize(TileTemplateTextSize.Block);
		}

		/// <summary>
		/// Resets the Block value to its initial default value
		/// </summary>
		protected void ResetBlock()
		{
			this.Reset(TileTemplateTextSize.Block);
		}

		#endregion //Block

		#region this[]

		/// <summary>
		/// Returns or sets the property value for the specified text size.
		/// </summary>
		/// <param name="textSize">The <see cref="TileTemplateTextSize"/> for the property value being retrieved or set.</param>
		/// <returns>Returns the property value for the specified text size.</returns>
		internal T this[TileTemplateTextSize textSize]
		{
			get
			{
				return this[textSize, true];
			}
		}

		/// <summary>
		/// Returns or sets where the property value for the specified text size should be resolved or not.
		/// </summary>
		/// <param name="textSize">The <see cref="TileTemplateTextSize"/> for the property value being retrieved or set.</param>
		/// <param name="resolve">A value of True if the resolved version of the property value should be retrieved.</param>
		/// <returns>Returns the unset or resolved property value for the specified text size.</returns>
		internal T this[TileTemplateTextSize textSize, bool resolve]
		{
			get
			{
				// With resolve false, the raw stored value is returned, including any 'unset'
				// marker.
				if (!resolve)
					return this.values[(int)textSize];

				switch (textSize)
				{
					case TileTemplateTextSize.Small:
						return this.Small;
					case TileTemplateTextSize.Normal:
						return this.Normal;
					case TileTemplateTextSize.Heading:
						return this.Heading;
					case TileTemplateTextSize.Block:
						return this.Block;
				}

				// Reached only for a value outside the four named sizes. It falls back to Normal.
				return this.Normal;
			}
		}

		#endregion //this[]

		#endregion //Public Properties	

		#region Methods

		#region RaisePropChange

		private void RaisePropChange(PropertyIds propId)
		{
			// Before Initialize is called, changes are stored without any notification.
			if (null != this.notify)
				this.notify.RaisePropChange(new PropChangeInfo(this, propId, null));
		}

		#endregion // RaisePropChange
	 
		#endregion //Methods

		#region Public Override Methods

		#region ShouldSerialize Methods

		/// <summary>
		/// Returns if any values should be serialized
		/// </summary>
		internal bool ShouldSerialize()
		{
			return this.ShouldSerialize(TileTemplateTextSize.Small) ||
				this.ShouldSerialize(TileTemplateTextSize.Normal) ||
				this.ShouldSerialize(TileTemplateTextSize.Heading) ||
				this.ShouldSerialize(TileTemplateTextSize.Block);
		}

		/// <summary>
		/// Returns if the value for the uses enumeration should be serialized
		/// </summary>
		internal bool ShouldSerialize(TileTemplateTextSize textSize)
		{
			// Raw, unresolved values are compared, so an explicitly stored value is serialized
			// even when it resolves to the default.
			return !object.Equals(this[textSize, false], this.defaultValues[(int)textSize]);
		}

		#endregion //ShouldSerialize Methods

		#region Reset Methods

		/// <summary>
		/// Reset all constants back to default value
		/// </summary>
		internal void Reset()
		{
			this.Reset(TileTemplateTextSize.Small);
			this.Reset(TileTemplateTextSize.Normal);
			this.Reset(TileTemplateTextSize.Heading);
			this.Reset(TileTemplateTextSize.Block);
		}

		/// <summary>
		/// Reset the specified constant back to default value
		/// </summary>
		private void Reset(TileTemplateTextSize textSize)
		{
			switch (textSize)
			{
				case TileTemplateTextSize.Small:
					// Reset runs through the public setter, so a change notification is raised
					// only when the resolved value actually changes.
					this.Small = this.defaultValues[0];
					break;
				case TileTemplateTextSize.Normal:
					this.Normal = this.defaultValues[1];
					break;
				case TileTemplateTextSize.Heading:
					this.Heading = this.defaultValues[2];
					break;
				case TileTemplateTextSize.Block:
					this.Block = this.defaultValues[3];
					break;
			}
		}

		#endregion //Reset Methods

		#region VerifyPropertyValue

		/// <summary>
		/// Validates a value before it is assigned to a property.
		/// </summary>
		/// <param name="textSize">The <see cref="TileTemplateTextSize"/> corresponding to the property value in the collection.</param>
		/// <param name="value">The new value for the property. If the value is invalid, the method will throw an exception.</param>
		protected virtual void VerifyPropertyValue(TileTemplateTextSize textSize, T value)
		{
		}

		#endregion //VerifyPropertyValue	
 
		#endregion //Public Override Methods

		#region ISerializable Members

		#region Constructor

		/// <summary>
		/// Initializes a new instance of <see cref="MultiTextSizePropertySet&lt;T&gt;"/> from a serialization stream.
		/// </summary>
		/// <param name="info">Serialization info</param>
		/// <param name="context">Streaming context</param>
		protected MultiTextSizePropertySet(SerializationInfo info, StreamingContext context)
		{
			SerializationInfoEnumerator siEnum = info.GetEnumerator();

			while (siEnum.MoveNext())
			{
				SerializationEntry entry = siEnum.Current;

				switch (entry.Name)
				{
					// Entries are read in stream order. A size entry is applied only if
					// DefaultValues was already read, because the default-index lookup and the
					// value copy depend on it.
					case "DefaultValues":
						this.defaultValues = Utils.DeserializeProperty(entry, typeof(T[]), null) as T[];
						break;

					case "Tag":
						DeserializeTag(entry);
						break;

					default:
						if (null != this.defaultValues)
						{
							TileTemplateTextSize textSize = TileTemplateTextSize.Normal;

							// Entry names are the enum member names written by GetObjectData, such
							// as "Small" or "Block". Names that do not parse are ignored.
							if (Enum.TryParse<TileTemplateTextSize>(entry.Name, out textSize))
							{
								int index = (int)textSize;
								int count = Enum.GetValues(typeof(ResolutionScale)).Length;

								// The values array is created on the first size entry. It is
								// seeded from the defaults so sizes missing from the stream keep
								// their defaults.
								if (null == this.values)
								{
									this.values = new T[count];
									Array.Copy(this.defaultValues, this.values, count);
								}

								this.values[index] = (T)Utils.DeserializeProperty(entry, typeof(T), this.defaultValues[index]);
							}
						}
						break;
				}
			}

			if (null == this.values && null != this.defaultValues)
			{
				this.values = new T[this.defaultValues.Length];
				Array.Copy(this.defaultValues, this.values, this.defaultValues.Length);
			}
		}

		#endregion //Constructor

		#region GetObjectData

		/// <summary>
		/// Saves the state of this <see cref="MultiTextSizePropertySet&lt;T&gt;"/>
		/// </summary>
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			int textSizeCount = Enum.GetValues(typeof(TileTemplateTextSize)).Length;

			for (int i = 0; i < textSizeCount; i++)
			{
				TileTemplateTextSize textSize = (TileTemplateTextSize)i;

				// Each entry is written under its enum member name, such as "Heading". This
				// matches the Enum.TryParse lookup during deserialization.
				if (this.ShouldSerialize(textSize))
					Utils.SerializeProperty(info, textSize.ToString(), this.values[i]);
			}
		}

		#endregion //GetObjectData

		#region ISerializable.GetObjectData

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			this.GetObjectData(info, context);
		}

		#endregion //ISerializable.GetObjectData

		#endregion //ISerializable Members
	}

	#endregion //MultiTextSizePropertySet<T> Class Definition
}

namespace Infragistics.Win
{
    namespace UltraWinLiveTileView
    {
        using System;
        using System.ComponentModel;
        using System.Resources;
        using Infragistics.Shared;
        using System.Globalization;

        #region Resources Class

        /// <summary>Provides methods for using the strings and objects contained in the resource files.</summary>
        public class Resources
        {
            #region Constructors
            private Resources()
            {
            }
            #endregion Constructors

            #region Properties
            #region Customizer Property
            /// <summary>
            /// Gets the calling application's implementation of <see cref="ResourceCustomizer"/>.
            /// </summary>
            public static ResourceCustomizer Customizer
            {
                get
                {
                    return global::ResourceCustomizerLocator.Customizer;
                }
            }
            #endregion Customizer Property
            #endregion Properties

            #region Methods
            #region GetString
            /// <summary>
            /// Returns the value of the string resource with the specified name using
            /// the applications <see cref="ResourceCustomizer"/>.
            /// </summary>
            /// <param name="name">The name of the resource to get.</param>
            /// <param name="args">Optional arguments to use to format the string.</param>
            /// <returns>The value of the indicated resource.</returns>
            public static string GetString(string name, params object[] args)
            {
                // All lookups delegate to the shared string resources. The arguments are passed on
                // for formatting.
                return Shared.SR.GetString(name, args);
            }
            #endregion GetString

            #region GetString
            /// <summary>
            /// Returns the value of the string resource with the specified name using
            /// the applications <see cref="ResourceCustomizer"/>.
            /// </summary>
            /// <param name="name">The name of the resource to get.</param>
            /// <returns>The value of the indicated resource.</returns>
            public static string GetString(string name)
            {
                return Shared.SR.GetString(name);
            }
            #endregion GetString

            #region GetObject
            /// <summary>
            /// Returns the value of the object resource with the specified name using
            /// the applications <see cref="ResourceCustomizer"/>.
            /// </summary>
            /// <param name="name">The name of the resource to get.</param>
            /// <returns>The object that matches the specified resource name.</returns>
            public static object GetObject(string name)
            {
                return Shared.SR.GetObject(name);
            }
            #endregion GetObject
            #endregion Methods
        }

        #endregion Resources Class
    }
}

namespace Infragistics.Win.UltraWinLiveTileView
{
	#region StaticTile Class

	/// <summary>
	/// A tile that allows to display an image with a text overlay. The view (<see cref="DefaultView"/>) that determines what
	/// is displayed on the tile has <see cref="MultiResolutionPropertySet&lt;T&gt;"/> properties and therefore allows to
	/// display different content based on the <see cref="ResolutionScale"/>. The tiles can also have different
	/// content per culture via the <see cref="CultureSpecificViews"/> property.
	/// </summary>
	[TypeConverter(typeof( TileBase.TileTypeConverter ) )]
	[Serializable]
	public class StaticTile : TileBase
		, ISerializable, ITileViewOwner
		, IPropChangeNotify, IAppearanceSetOwner, IImageResolver
	{
		#region Member Variables

		private StaticTileView defaultView;
		private CultureSpecificStaticTileViewsCollection cultureSpecificViews;

		#endregion //Member Variables

		#region Constructor

		/// <summary>
		/// Initializes a new instance of a <see cref="StaticTile"/>.
		/// </summary>
		public StaticTile()
		{
		} 

		#endregion //Constructor

		#region Base class overrides

		#region DefaultToolTipText

		/// <summary>
		/// Overridden. Returns <see cref="StaticTileView.Text"/>.
		/// </summary>
		protected override string DefaultToolTipText
		{
			get  
			{
				StaticTileView defaultView = this.DefaultView;
				// The null check on the view only ever takes the DefaultView branch, because
				// DefaultView creates the view on first access.
				return null == defaultView
					? base.DefaultToolTipText
					: defaultView.Text;
			}
		}

		#endregion //DefaultToolTipText		

		#endregion //Base class overrides

		#region Properties

		    #region Public properties

        #region DefaultView

        /// <summary>
        /// Returns the <see cref="StaticTileView"/> that determines the contents displayed on the tile.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		[LocalizedDescription("LD_LiveTile_DefaultView")]
		[LocalizedCategory("LC_Misc")]
		public StaticTileView DefaultView
		{
			get
			{
				if (null == this.defaultView)
				{
					// The view is created lazily and initialized with this tile as its owner, so
					// its changes reach this tile.
					this.defaultView = new StaticTileView();
					this.defaultView.Initialize(this);
				}

                return this.defaultView;
            }
        }

        /// <summary>
        /// Returns if the DefaultView should be serialized
        /// </summary>
        protected bool ShouldSerializeDefaultView()
        {
            // Reading the field rather than the property avoids creating a view just to report
            // that it need not be serialized.
            return null != this.defaultView && this.defaultView.ShouldSerialize();
        }

        /// <summary>
        /// Resets the DefaultView value to its initial default value
        /// </summary>
        protected void ResetDefaultView()
        {
            // Nothing is created if the view was never used. Reset applies only to an existing
            // view.
            if (null != this.defaultView)
                this.defaultView.Reset();
        }
        #endregion //DefaultView

        #region CultureSpecificViews

        /// <summary>
        /// Returns the set of <see cref="CultureSpecificStaticTileView"/> instances that allow changing the view based on culture.
        /// </summary>
        [LocalizedDescription("LD_LiveTile_CultureSpecificViews")]
		[LocalizedCategory("LC_Misc")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
		public CultureSpecificStaticTileViewsCollection CultureSpecificViews
		{
			get
			{
				if (null == this.cultureSpecificViews)
					this.cultureSpecificViews = new CultureSpecificStaticTileViewsCollection((ITileViewOwner)this);

				return this.cultureSpecificViews;
			}
		}

		/// <summary>
		/// Returns if the CultureSpecificViews should be serialized
		/// </summary>
		protected bool ShouldSerializeCultureSpecificViews()
		{
			// The field is checked rather than the property, so an untouched collection is never
			// created here.
			return null != this.cultureSpecificViews && this.cultureSpecificViews.Count > 0;
		}

		/// <summary>
		/// Resets the CultureSpecificViews value to its initial default value
		/// </summary>
		protected void ResetCultureSpecificViews()
		{
			if (null != this.cultureSpecificViews)
				this.cultureSpecificViews.Clear();
		}

        #endregion //CultureSpecificViews

        #region CurrentView

        /// <summary>
        /// Returns the <see cref="StaticTileView"/> instance currently used for the tile's content.
        /// </summary>
        [Browsable(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public StaticTileView CurrentView
		{
			get
			{
				UltraLiveTileView tileView = this.Control;
				// The control's culture takes priority. A tile not yet hosted in a control uses
				// the thread's current culture.
				CultureInfo culture = tileView != null
					? tileView.Culture
					: CultureInfo.CurrentCulture;

				return this.GetView(culture);
			}
		}

		internal StaticTileView GetView(CultureInfo culture)
		{
			// With no culture-specific views, the lookup is skipped and the default view is used.
			if (this.ShouldSerializeCultureSpecificViews() == false)
				return this.DefaultView;

			CultureSpecificStaticTileView view = null;

			// The lookup key is the culture's name, as given by CultureInfo.ToString, for example
			// "en-US". If no match is found, the default view is used.
			if (this.CultureSpecificViews.TryGetValue(culture.ToString(), true, out view))
				return view;

			return this.DefaultView;
		}

		#endregion //CurrentView		

		#endregion //Public Properties

		#region Internal properties

		#region CurrentSizeResolved

		/// <summary>
		/// Overridden. Resolves the size of a <see cref="StaticTile"/>. Since a StaticTile can only ever be
		/// a small or medium size, this property returns <see cref="TileSize.Small"/> if the current size is small
		/// and <see cref="TileSize.Medium"/> otherwise.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override TileSize CurrentSizeResolved
		{
			get  
			{
				// Every size other than Small resolves to Medium, so Wide and Large are never
				// reported.
				return this.CurrentSize == TileSize.Small
					? TileSize.Small
					: TileSize.Medium;
			}
		}

		#endregion //CurrentSizeResolved

		#endregion //Internal properties

		#endregion //Properties

		#region Methods

		#region Internal methods

		#region ResolveCollapsedImage

		internal override System.Drawing.Image ResolveCollapsedImage(out ImageScaling scaling, out Color transparentColor, out string text)
		{
			var view = this.CurrentView;

			text = view.Text;
			// These defaults are returned whenever the control or the image for the current scale
			// is missing.
			scaling = ImageScaling.FillWhenLarger;
			transparentColor = Color.Transparent;

			UltraLiveTileView tileView = this.Control;
			if (tileView != null && view != null)
            {
                // The image is chosen for the control's current resolution scale. Access goes
                // through the indexer with create defaulting to true.
                TileImage tileImage = view.Image[tileView.ResolutionScale];
                if (tileImage != null)
                {
					scaling = tileImage.Scaling;
                    transparentColor = tileImage.TransparentColorResolved;

                    System.Drawing.Image image = tileImage.ImageResolved;
                    if (null != image)
                        return image;

                    return null;
                }
            }

			return null;
		}

		#endregion //ResolveCollapsedImage

		#region OnDispose

		/// <summary>
		/// Called when the tile is disposed
		/// </summary>
		protected override void OnDispose()
		{
			base.OnDispose();

			// Each view is disposed and its field cleared, so later property reads create fresh
			// instances instead of handing back disposed ones.
			if (null != this.defaultView)
			{
				((DisposableObject)this.defaultView).Dispose();
				this.defaultView = null;
			}

			if (null != this.cultureSpecificViews)
			{
				this.cultureSpecificViews.Dispose();
				this.cultureSpecificViews = null;
			} 
		}

        #endregion //OnDispose

        #region ResolveTileSizing

        /// <summary>
		/// Overridden. Certain <see cref="TileSizing"/> flags are not supported on a <see cref="StaticTile"/>.
		/// </summary>
		protected override void ResolveTileSizing(ref TileSizing value)
		{
			// The Large and Wide bits are cleared, so a StaticTile never receives those sizings.
			// For example, Small|Medium|Wide becomes Small|Medium.
			value = value & ~TileSizing.Large;
			value = value & ~TileSizing.Wide;
		}

		#endregion //ResolveTileSizing

		#region ShouldSerializeHelper

		internal override bool ShouldSerializeHelper(bool typeConverter = false)
		{
			return base.ShouldSerializeHelper(typeConverter) ||
					this.ShouldSerializeCultureSpecificViews() ||
					this.ShouldSerializeDefaultView();
		}

		#endregion //ShouldSerializeHelper

		#region ToString

		/// <summary>
		/// Returns a string.
		/// </summary>
		public override string ToString()
		{
			return "StaticTile: '" + base.ToString() + "'";
		} 

		#endregion //ToString

		#region VerifyCurrentSizeValue

		/// <summary>
		/// Overridden. Throws an exception if the value is one of <see cref="TileSize.Wide"/> or <see cref="TileSize.Large"/>.
		/// </summary>
		/// <param name="value">The new value being assigned to the <see cref="TileBase.CurrentSize"/> property.</param>
		/// <exception cref="Exception">Thrown if the value is one of <see cref="TileSize.Wide"/> or <see cref="TileSize.Large"/>.</exception>
		protected override void VerifyCurrentSizeValue(TileSize value)
		{
			// Small and Medium are the only sizes accepted for a StaticTile.
			if (value == TileSize.Wide || value == TileSize.Large)
				throw new Exception(Shared.SR.GetString("Exception_StaticTile_CurrentSize", value));
		}

		#endregion //VerifyCurrentSizeValue 

		#region VerifyTileSizingValue

		/// <summary>
		/// Overridden. Throws an exception if the value has <see cref="TileSizing.Wide"/> or <see cref="TileSizing.Large"/> bit set.
		/// </summary>
		/// <param name="value">The new <see cref="TileSizing"/> value.</param>
		/// <exception cref="Exception">Thrown if the value has <see cref="TileSizing.Wide"/> or <see cref="TileSizing.Large"/> bit set.</exception>
		protected override void VerifyTileSizingValue(TileSizing value)
		{
			// Any value with the Wide or Large bit set is rejected, even when combined with
			// allowed bits.
			if ((value & TileSizing.Wide) == TileSizing.Wide || (value & TileSizing.Large) == TileSizing.Large)
				throw new Exception(Shared.SR.GetString("Exception_StaticTile_CurrentSize", value));
		}

		#endregion //VerifyTileSizingValue

		#endregion //Internal methods

		#endregion //Methods

		#region ISerializable Implementation

		#region Constructor

		/// <summary>
		/// Deserializes a state of <see cref="StaticTile"/> from a deseriailization info.
		/// </summary>
		protected StaticTile(SerializationInfo info, StreamingContext context)
			: base(info, context)
		{
			SerializationInfoEnumerator enumerator = info.GetEnumerator();

			while (enumerator.MoveNext())
			{
				SerializationEntry entry = enumerator.Current;

				switch (entry.Name)
				{
					case "DefaultView":
						// The deserialized view is re-initialized with this tile, because the
						// owner link is not restored from the stream.
						this.defaultView = Utils.DeserializeProperty(entry, typeof(StaticTileView), null) as StaticTileView;
						this.defaultView.Initialize(this);
						break;

					case "CultureSpecificViews":
						this.cultureSpecificViews = Utils.DeserializeProperty(entry, typeof(CultureSpecificStaticTileViewsCollection), null) as CultureSpecificStaticTileViewsCollection;
						// The restored collection is likewise reattached to this tile as its
						// owner.
						this.cultureSpecificViews.Initialize(this);
						break;
				}
			}
		}

		#endregion //Constructor

		#region GetObjectData

		/// <summary>
		/// Saves the state of this <see cref="StaticTile"/>
		/// </summary>
		protected override void GetObjectData(System.Runtime.Serialization.SerializationInfo info, StreamingContext context)
		{
			base.GetObjectData(info, context);

			// A view is written only when one exists and differs from its defaults. This matches
			// ShouldSerializeHelper.
			if (this.ShouldSerializeDefaultView())
				Utils.SerializeProperty(info, "DefaultView", this.defaultView);

			if (this.ShouldSerializeCultureSpecificViews())
				Utils.SerializeProperty(info, "CultureSpecificViews", this.cultureSpecificViews);			
		}

		#endregion //GetObjectData

		#region ISerializable.GetObjectData

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			this.GetObjectData(info, context);
		}
		#endregion //ISerializable.GetObjectData

		#endregion //Base class ISerializable.GetObjectData

		#region ITileViewOwner, IPropChangeNotify and IAppearanceSetOwner

		#region ITileViewOwner

		TileBase ITileViewOwner.Tile
		{
			get { return this; }
		}

		#endregion // ITileViewOwner

		#region CurrentContent

		internal override ITileContent CurrentContent
		{
			get
			{
				return this.CurrentView;
			}
		}

		#endregion // CurrentContent

		#region VerifyPropChange

		/// <summary>
		/// <see cref="IPropChangeNotify"/> interface implementation.
		/// </summary>
		/// <param name="pci"></param>
		protected override void VerifyPropChange(ref PropChangeInfo pci)
		{
			var source = null != pci ? pci.Source : null;
			PropertyIds propId = PropertyIds.None;
			// A change coming from a child view is tagged with the property that holds that view.
			// Any other foreign source keeps PropertyIds.None.
			if ( source == this.defaultView  )
				propId = PropertyIds.DefaultView;
			else if ( source == this.cultureSpecificViews  )
				propId = PropertyIds.CultureSpecificViews;

			// A change not raised by this tile is wrapped with this tile as the source, keeping
			// the original as the inner info.
			if ( source != this )
				pci = new PropChangeInfo( this, propId, pci );
		}

		#endregion // VerifyPropChange

		#region IAppearanceSetOwner

		AppearancesCollection IAppearanceSetOwner.Appearances
		{
			get
			{
				var tileView = this.Control;
				// Returns null while the tile is not hosted in a control.
				return null != tileView ? tileView.Appearances : null;
			}
		}

		#endregion // IAppearanceSetOwner

		#region IImageResolver Implementation

		System.Drawing.Image IImageResolver.ResolveImage(TileImage image, bool highContrast)
		{
			return null;
		}

		Size IImageResolver.GetImageSize(ResolutionScale resolutionScale, Internal.TileImageSize templateImageSize)
		{
			// The size always comes from the default view's layout, regardless of culture-specific
			// views.
			StaticTileView view = this.DefaultView;

			Rectangle textBounds = Rectangle.Empty;
			Rectangle imageBounds = Rectangle.Empty;
			view.GetTextAndImageBounds(resolutionScale, out textBounds, out imageBounds);

			return imageBounds.Size;
		}

		System.Drawing.Color IImageResolver.GetTransparentColor(TileImage image, bool highContrast)
		{
			UltraLiveTileView tileView = this.Control;
			// The control's setting is used when hosted. Otherwise Color.Transparent is returned.
			return null != tileView ? tileView.ImageTransparentColor : Color.Transparent;
		}

		ImageScaling IImageResolver.GetImageScaling(TileImage image)
		{
			UltraLiveTileView tileView = this.Control;
			// FillWhenLarger is the fallback when no control is attached. This matches the default
			// in ResolveCollapsedImage.
			return null != tileView ? tileView.ImageScaling : ImageScaling.FillWhenLarger;
		}

		#endregion // IImageResolver Implementation 

		#endregion // ITileViewOwner, IPropChangeNotify and IAppearanceSetOwner
	}
   
    #endregion //StaticTile
}
