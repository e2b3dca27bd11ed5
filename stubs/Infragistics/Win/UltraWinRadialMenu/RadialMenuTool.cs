// Stand-in for the vendor control library (not its code): a tool (wedge) of a radial menu (plain: holds its settings; click and drill-down go through the menu).
using System;
using System.ComponentModel;
using System.Runtime.Serialization;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinRadialMenu
{
	[Serializable]
	public class RadialMenuTool : KeyedSubObjectBase, ISerializable, IDisposable
	{
		public RadialMenuTool() : this(null)
		{
		}

		public RadialMenuTool(string key)
		{
			this.Key = key;
		}

		protected RadialMenuTool(SerializationInfo info, StreamingContext context)
		{
			foreach (SerializationEntry entry in info)
			{
				switch (entry.Name)
				{
					case "Key": this.Key = (string)entry.Value; break;
					case "Tag": this.DeserializeTag(entry); break;
				}
			}
		}

		public string Text { get; set; }
		public bool Visible { get; set; } = true;
		public bool Enabled { get; set; } = true;
		public string KeyTip { get; set; }
		public int WedgeSpan { get; set; } = 1;

		internal bool EnabledResolved
		{
			get { return this.Enabled; }
		}

		internal int WedgeSpanResolved
		{
			get { return this.WedgeSpan; }
		}

		/// <summary>The menu the tool belongs to.</summary>
		public UltraRadialMenu RadialMenu { get; private set; }

		internal virtual void InitializeRadialMenu(UltraRadialMenu radialMenu)
		{
			this.RadialMenu = radialMenu;
		}

		internal virtual bool ShouldShowDrillDownButton()
		{
			return false;
		}

		/// <summary>Opens the tool's level of the menu.</summary>
		public void PerformDrillDown(bool animate)
		{
			if (this.RadialMenu != null)
				this.RadialMenu.NavigateInto(this);
		}

		/// <summary>Raises the menu's ToolClick event for the tool.</summary>
		public void PerformToolClick()
		{
			if (this.RadialMenu != null)
				this.RadialMenu.FireEvent(RadialMenuEventIds.ToolClick, new RadialMenuToolClickEventArgs(this));
		}

		protected bool ShouldSerializeKey()
		{
			return !string.IsNullOrEmpty(this.Key);
		}

		internal virtual bool ShouldSerializeHelper(bool typeConverter = false)
		{
			return this.ShouldSerializeTag();
		}

		public virtual void Reset()
		{
		}

		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			info.AddValue("Key", this.Key);
			if (this.ShouldSerializeTag())
				this.SerializeTag(info);
		}

		void ISerializable.GetObjectData(SerializationInfo info, StreamingContext context)
		{
			this.GetObjectData(info, context);
		}

		public new virtual void Dispose()
		{
			base.Dispose();
		}

		public class RadialMenuToolTypeConverter : ExpandableObjectConverter
		{
		}
	}
}
