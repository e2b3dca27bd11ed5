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
		private bool isChecked;

		/// <summary>A change asks the menu's ToolCheckedChanging (which may cancel it) and then raises ToolCheckedChanged.</summary>
		public bool Checked
		{
			get { return this.isChecked; }
			set
			{
				if (this.isChecked == value)
					return;
				if (this.RadialMenu != null)
				{
					RadialMenuToolCheckedChangingEventArgs changing = new RadialMenuToolCheckedChangingEventArgs(this);
					this.RadialMenu.FireEvent(RadialMenuEventIds.ToolCheckedChanging, changing);
					if (changing.Cancel)
						return;
				}
				this.isChecked = value;
				if (this.RadialMenu != null)
					this.RadialMenu.FireEvent(RadialMenuEventIds.ToolCheckedChanged, new RadialMenuToolCheckedChangedEventArgs(this));
			}
		}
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

		/// <summary>Whether the tool's wedge has a drill-down button (it has child tools to open).</summary>
		internal virtual bool ShouldShowDrillDownButton()
		{
			return this.tools != null && this.tools.Count > 0;
		}

		/// <summary>The first tool below this one (depth first) with the key; null when there is none.</summary>
		public RadialMenuTool FindToolByKey(string key)
		{
			if (this.tools == null)
				return null;
			foreach (RadialMenuTool child in this.tools)
			{
				if (child.Key == key)
					return child;
				RadialMenuTool found = child.FindToolByKey(key);
				if (found != null)
					return found;
			}
			return null;
		}

		/// <summary>The topmost tool above this one (the tool itself when it has no parent).</summary>
		public RadialMenuTool FindRootTool()
		{
			RadialMenuTool tool = this;
			while (tool.ParentTool != null)
				tool = tool.ParentTool;
			return tool;
		}

		/// <summary>The nearest tool above this one of the type; null when there is none.</summary>
		public RadialMenuTool FindAncestor(Type type)
		{
			for (RadialMenuTool tool = this.ParentTool; tool != null; tool = tool.ParentTool)
				if (type.IsInstanceOfType(tool))
					return tool;
			return null;
		}

		/// <summary>Opens the tool's level of the menu.</summary>
		public void PerformDrillDown(bool animate)
		{
			if (this.RadialMenu != null)
				this.RadialMenu.NavigateInto(this);
		}

		/// <summary>Sets the check state; with fireEvents false the menu's check events are not raised.</summary>
		public void SetChecked(bool value, bool fireEvents)
		{
			if (fireEvents)
				this.Checked = value;
			else
				this.isChecked = value;
		}

		/// <summary>The child tool at LastToggledChildToolIndex (null when there is none).</summary>
		public RadialMenuTool LastToggledChildTool
		{
			get { return this.tools != null && this.LastToggledChildToolIndex >= 0 && this.LastToggledChildToolIndex < this.tools.Count ? this.tools[this.LastToggledChildToolIndex] : null; }
		}

		/// <summary>Raises the menu's ToolClick event for the tool; a checkable tool's check state toggles first, and a colour well's colour becomes its colour tool's colour.</summary>
		public void PerformToolClick()
		{
			RadialMenuColorWellTool well = this as RadialMenuColorWellTool;
			RadialMenuColorTool colorTool = well != null ? this.FindAncestor(typeof(RadialMenuColorTool)) as RadialMenuColorTool : null;
			if (colorTool != null)
				colorTool.Color = well.Color;
			if (this.Checkable)
				this.Checked = !this.Checked;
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
