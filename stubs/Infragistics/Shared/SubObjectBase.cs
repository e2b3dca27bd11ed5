// Stand-in for the vendor control library (not its code): base of the library's sub-objects (Tag, change notices, disposal).
using System;
using System.Runtime.Serialization;

namespace Infragistics.Shared
{
	[Serializable]
	public abstract class SubObjectBase : DisposableObject
	{
		protected object tagValue;
		private SubObjectPropChangeEventHandler subObjectPropChangeHandler;

		/// <summary>Set by designer code after ApplyResources (kept as set).</summary>
		public string ForceApplyResources { get; set; }

		public object Tag
		{
			get { return this.tagValue; }
			set { this.tagValue = value; }
		}

		/// <summary>Raised with each change notice of this object (listeners are usually its owner).</summary>
		public event SubObjectPropChangeEventHandler SubObjectPropChanged;

		/// <summary>A handler that passes a sub-object's notices to OnSubObjectPropChanged.</summary>
		protected SubObjectPropChangeEventHandler SubObjectPropChangeHandler
		{
			get { return this.subObjectPropChangeHandler ?? (this.subObjectPropChangeHandler = this.OnSubObjectPropChanged); }
		}

		public void RaisePropChange(PropChangeInfo propChange)
		{
			this.OnSubObjectPropChanged(propChange);
		}

		protected void NotifyPropChange(Enum propId)
		{
			this.OnObjectPropChanged(new PropChangeInfo(this, propId, null));
		}

		protected void NotifyPropChange(Enum propId, PropChangeInfo trigger)
		{
			this.OnObjectPropChanged(new PropChangeInfo(this, propId, trigger));
		}

		protected virtual void OnObjectPropChanged(PropChangeInfo propChange)
		{
			if (this.SubObjectPropChanged != null)
				this.SubObjectPropChanged(propChange);
		}

		protected virtual void OnSubObjectPropChanged(PropChangeInfo propChange)
		{
		}

		protected bool ShouldSerializeTag()
		{
			return this.Tag != null;
		}

		public void ResetTag()
		{
			this.Tag = null;
		}

		protected void DeserializeTag(SerializationEntry entry)
		{
			this.Tag = entry.Value;
		}

		protected void SerializeTag(SerializationInfo info)
		{
			info.AddValue("Tag", this.Tag);
		}
	}
}
