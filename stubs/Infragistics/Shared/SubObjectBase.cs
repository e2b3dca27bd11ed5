// Stand-in for the vendor control library (not its code): base of the library's sub-objects (Tag, change notices, disposal).
using System;
using System.Runtime.Serialization;

namespace Infragistics.Shared
{
	[Serializable]
	public abstract class SubObjectBase : DisposableObject
	{
		public object Tag { get; set; }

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
