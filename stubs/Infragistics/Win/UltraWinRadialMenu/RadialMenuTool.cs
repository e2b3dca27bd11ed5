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
		public int VisiblePosition { get; set; } = -1;
		public bool Checkable { get; set; }
		public bool Checked { get; set; }
		public ChildToolRelativeOrigin ChildToolRelativeOrigin { get; set; }
		public ChildToolCheckBehavior ChildToolCheckBehavior { get; set; }
		public ChildToolDisplayStyle ChildToolDisplayStyle { get; set; }
		public int LastToggledChildToolIndex { get; set; } = -1;
		public bool UseAppearanceOfLastToggledChildTool { get; set; }
		public bool UseToolTipTextOfLastToggledChildTool { get; set; }

		private RadialMenuToolsCollection tools;
		private RadialMenuToolSettings toolSettings;

		/// <summary>The tool's child tools (its level of the menu).</summary>
		public RadialMenuToolsCollection Tools
		{
			get { return this.tools ?? (this.tools = new RadialMenuToolsCollection(this)); }
		}

		/// <summary>The tool's own appearances.</summary>
		public RadialMenuToolSettings ToolSettings
		{
			get { return this.toolSettings ?? (this.toolSettings = new RadialMenuToolSettings()); }
		}

		/// <summary>The tool whose Tools hold this one (null for a center tool).</summary>
		public RadialMenuTool ParentTool { get; internal set; }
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

		/// <summary>Joins the tool and its child tools to the menu.</summary>
		internal virtual void InitializeRadialMenu(UltraRadialMenu radialMenu)
		{
			this.RadialMenu = radialMenu;
			if (this.tools != null)
				foreach (RadialMenuTool child in this.tools)
					child.InitializeRadialMenu(radialMenu);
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
