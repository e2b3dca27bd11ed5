// Stand-in for the vendor control library (not its code): a radial (pie) menu component (plain: holds its tools and settings, raises its events, draws nothing).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class UltraRadialMenu : UltraComponentBase, IUltraControl, ISupportInitialize
	{
		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		private RadialMenuTool centerTool;
		private readonly Stack<RadialMenuTool> navigation = new Stack<RadialMenuTool>();
		private MenuSettings menuSettings;
		private AppearancesCollection appearances;
		private UltraWinScrollBar.ScrollBarLook scrollBarLook;
		private UltraRadialMenuControl radialMenuForm;

		public event EventHandler<RadialMenuToolClickEventArgs> ToolClick;
		public event EventHandler<RadialMenuListToolSelectedValueChangedEventArgs> ListToolSelectedValueChanged;
		public event EventHandler<RadialMenuListToolSelectedValueCommittedEventArgs> ListToolSelectedValueCommitted;
		public event EventHandler<RadialMenuToolCheckedChangingEventArgs> ToolCheckedChanging;
		public event EventHandler<RadialMenuToolCheckedChangedEventArgs> ToolCheckedChanged;
		public event EventHandler<RadialMenuToolValueChangedEventArgs> ToolValueChanged;
		public event EventHandler<CenterButtonClickEventArgs> CenterButtonClick;

		/// <summary>A click on the center button: it expands a collapsed menu (MenuExpanded) and collapses an expanded one (Collapse).</summary>
		internal void ClickCenterButton()
		{
			this.Expanded = !this.Expanded;
			this.FireEvent(RadialMenuEventIds.CenterButtonClick, new CenterButtonClickEventArgs(this.Expanded ? CenterButtonClickAction.MenuExpanded : CenterButtonClickAction.Collapse));
		}

		public UltraRadialMenu()
		{
		}

		public UltraRadialMenu(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The tool whose level the menu shows; setting it joins the tool to the menu (null resets it to a new, empty center tool, which is also the menu's first center tool).</summary>
		public RadialMenuTool CenterTool
		{
			get
			{
				// A menu always has a center tool: an empty one until the designer or the code gives one.
				if (this.centerTool == null)
					this.CenterTool = null;
				return this.centerTool;
			}
			set
			{
				if (value == null)
					value = new RadialMenuTool();
				this.centerTool = value;
				this.navigation.Clear();
				value.InitializeRadialMenu(this);
			}
		}

		public MenuSettings MenuSettings
		{
			get { return this.menuSettings ?? (this.menuSettings = new MenuSettings()); }
		}

		public AppearancesCollection Appearances
		{
			get { return this.appearances ?? (this.appearances = new AppearancesCollection()); }
		}

		public UltraWinScrollBar.ScrollBarLook ScrollBarLook
		{
			get { return this.scrollBarLook ?? (this.scrollBarLook = new UltraWinScrollBar.ScrollBarLook()); }
		}

		public ImageList ImageList { get; set; }
		public bool ShowAsControl { get; set; }
		public System.Drawing.Color ImageTransparentColor { get; set; }

		/// <summary>The control the menu belongs to (it shows over it).</summary>
		public Control OwningControl { get; set; }

		/// <summary>Whether the menu shows its tools (else only its center button).</summary>
		public bool Expanded { get; set; }

		private RadialMenuToolSettings toolSettings;

		/// <summary>The appearances of all the menu's tools.</summary>
		public RadialMenuToolSettings ToolSettings
		{
			get { return this.toolSettings ?? (this.toolSettings = new RadialMenuToolSettings()); }
		}

		/// <summary>Whether Show has opened the menu (plain: it draws nothing).</summary>
		public bool IsOpen { get; private set; }

		/// <summary>The screen point Show placed the menu's corner at.</summary>
		public System.Drawing.Point Location { get; private set; }

		/// <summary>Opens the menu over the owner, its corner at the screen point.</summary>
		public void Show(Control owner, System.Drawing.Point location)
		{
			if (this.OwningControl == null)
				this.OwningControl = owner;
			this.Location = location;
			this.IsOpen = true;
		}

		public void ResetAppearances()
		{
			this.appearances = null;
		}

		public void ResetMenuSettings()
		{
			this.menuSettings = null;
		}

		public void ResetScrollBarLook()
		{
			this.scrollBarLook = null;
		}

		public void ResetToolSettings()
		{
			this.toolSettings = null;
		}

		public void ResetExpanded()
		{
			this.Expanded = false;
		}

		/// <summary>Writes the menu's tools (type, key, text, position, check state, colour, tick marks, list items, children) and its size and wedge count to the file.</summary>
		public void SaveAsXml(string fileName)
		{
			System.Xml.XmlDocument document = new System.Xml.XmlDocument();
			System.Xml.XmlElement root = document.CreateElement("RadialMenu");
			document.AppendChild(root);
			root.SetAttribute("Width", this.MenuSettings.Size.Width.ToString(System.Globalization.CultureInfo.InvariantCulture));
			root.SetAttribute("Height", this.MenuSettings.Size.Height.ToString(System.Globalization.CultureInfo.InvariantCulture));
			root.SetAttribute("WedgeCount", this.MenuSettings.WedgeCount.ToString(System.Globalization.CultureInfo.InvariantCulture));
			if (this.centerTool != null)
				root.AppendChild(WriteTool(document, this.centerTool));
			document.Save(fileName);
		}

		private static System.Xml.XmlElement WriteTool(System.Xml.XmlDocument document, RadialMenuTool tool)
		{
			System.Globalization.CultureInfo invariant = System.Globalization.CultureInfo.InvariantCulture;
			System.Xml.XmlElement element = document.CreateElement("Tool");
			element.SetAttribute("Type", tool.GetType().FullName);
			if (tool.Key != null)
				element.SetAttribute("Key", tool.Key);
			if (tool.Text != null)
				element.SetAttribute("Text", tool.Text);
			element.SetAttribute("VisiblePosition", tool.VisiblePosition.ToString(invariant));
			element.SetAttribute("Checkable", tool.Checkable.ToString());
			element.SetAttribute("Checked", tool.Checked.ToString());
			System.Reflection.PropertyInfo color = tool.GetType().GetProperty("Color", typeof(System.Drawing.Color));
			if (color != null)
				element.SetAttribute("Color", ((System.Drawing.Color)color.GetValue(tool, null)).ToArgb().ToString(invariant));
			RadialMenuNumericGaugeTool gauge = tool as RadialMenuNumericGaugeTool;
			if (gauge != null)
				foreach (NumericGaugeToolTickmark tickmark in gauge.Tickmarks)
				{
					System.Xml.XmlElement tick = document.CreateElement("Tickmark");
					tick.SetAttribute("Value", tickmark.Value.ToString(invariant));
					element.AppendChild(tick);
				}
			RadialMenuListTool list = tool as RadialMenuListTool;
			if (list != null && list.ValueList != null)
				foreach (ValueListItem item in list.ValueList.ValueListItems)
				{
					System.Xml.XmlElement listItem = document.CreateElement("Item");
					listItem.SetAttribute("Value", Convert.ToString(item.DataValue, invariant));
					listItem.SetAttribute("Text", item.DisplayText);
					element.AppendChild(listItem);
				}
			foreach (RadialMenuTool child in tool.Tools)
				element.AppendChild(WriteTool(document, child));
			return element;
		}

		/// <summary>Reads a file SaveAsXml wrote: the menu's size and wedge count, and its tools (which become the center tool).</summary>
		public void LoadFromXml(string fileName)
		{
			System.Xml.XmlDocument document = new System.Xml.XmlDocument();
			document.XmlResolver = null;
			document.Load(fileName);
			System.Xml.XmlElement root = document.DocumentElement;
			System.Globalization.CultureInfo invariant = System.Globalization.CultureInfo.InvariantCulture;
			this.MenuSettings.Size = new System.Drawing.Size(int.Parse(root.GetAttribute("Width"), invariant), int.Parse(root.GetAttribute("Height"), invariant));
			this.MenuSettings.WedgeCount = int.Parse(root.GetAttribute("WedgeCount"), invariant);
			System.Xml.XmlElement center = root["Tool"];
			if (center != null)
				this.CenterTool = ReadTool(center);
		}

		private static RadialMenuTool ReadTool(System.Xml.XmlElement element)
		{
			System.Globalization.CultureInfo invariant = System.Globalization.CultureInfo.InvariantCulture;
			RadialMenuTool tool = (RadialMenuTool)Activator.CreateInstance(typeof(UltraRadialMenu).Assembly.GetType(element.GetAttribute("Type"), true), true);
			if (element.HasAttribute("Key"))
				tool.Key = element.GetAttribute("Key");
			if (element.HasAttribute("Text"))
				tool.Text = element.GetAttribute("Text");
			tool.VisiblePosition = int.Parse(element.GetAttribute("VisiblePosition"), invariant);
			tool.Checkable = bool.Parse(element.GetAttribute("Checkable"));
			tool.Checked = bool.Parse(element.GetAttribute("Checked"));
			System.Reflection.PropertyInfo color = tool.GetType().GetProperty("Color", typeof(System.Drawing.Color));
			if (color != null && element.HasAttribute("Color"))
				color.SetValue(tool, System.Drawing.Color.FromArgb(int.Parse(element.GetAttribute("Color"), invariant)), null);
			foreach (System.Xml.XmlNode node in element.ChildNodes)
			{
				System.Xml.XmlElement child = node as System.Xml.XmlElement;
				if (child == null)
					continue;
				if (child.Name == "Tool")
					tool.Tools.Add(ReadTool(child));
				else if (child.Name == "Tickmark" && tool is RadialMenuNumericGaugeTool)
					((RadialMenuNumericGaugeTool)tool).Tickmarks.Add(new NumericGaugeToolTickmark(int.Parse(child.GetAttribute("Value"), invariant)));
				else if (child.Name == "Item" && tool is RadialMenuListTool)
					((RadialMenuListTool)tool).ValueList.ValueListItems.Add(child.GetAttribute("Value"), child.GetAttribute("Text"));
			}
			return tool;
		}

		/// <summary>The control that shows the menu.</summary>
		internal Control RadialMenuForm
		{
			get { return this.radialMenuForm ?? (this.radialMenuForm = new UltraRadialMenuControl(this)); }
		}

		/// <summary>Shows the tool's level; NavigateBack returns to the level before.</summary>
		internal void NavigateInto(RadialMenuTool tool)
		{
			this.navigation.Push(this.centerTool);
			this.centerTool = tool;
		}

		internal void NavigateBack()
		{
			if (this.navigation.Count > 0)
				this.centerTool = this.navigation.Pop();
		}

		/// <summary>Raises the event the id names.</summary>
		internal void FireEvent(RadialMenuEventIds id, EventArgs e)
		{
			switch (id)
			{
				case RadialMenuEventIds.ToolClick:
					if (this.ToolClick != null)
						this.ToolClick(this, (RadialMenuToolClickEventArgs)e);
					break;
				case RadialMenuEventIds.ListToolSelectedValueChanged:
					if (this.ListToolSelectedValueChanged != null)
						this.ListToolSelectedValueChanged(this, (RadialMenuListToolSelectedValueChangedEventArgs)e);
					break;
				case RadialMenuEventIds.ToolCheckedChanging:
					if (this.ToolCheckedChanging != null)
						this.ToolCheckedChanging(this, (RadialMenuToolCheckedChangingEventArgs)e);
					break;
				case RadialMenuEventIds.ToolCheckedChanged:
					if (this.ToolCheckedChanged != null)
						this.ToolCheckedChanged(this, (RadialMenuToolCheckedChangedEventArgs)e);
					break;
				case RadialMenuEventIds.ToolValueChanged:
					if (this.ToolValueChanged != null)
						this.ToolValueChanged(this, (RadialMenuToolValueChangedEventArgs)e);
					break;
				case RadialMenuEventIds.CenterButtonClick:
					if (this.CenterButtonClick != null)
						this.CenterButtonClick(this, (CenterButtonClickEventArgs)e);
					break;
				case RadialMenuEventIds.ListToolSelectedValueCommitted:
					if (this.ListToolSelectedValueCommitted != null)
						this.ListToolSelectedValueCommitted(this, (RadialMenuListToolSelectedValueCommittedEventArgs)e);
					break;
			}
		}

		/// <summary>Resolves the appearance of a list tool's drop-down (plain: adds nothing).</summary>
		internal void RetorneVoolValueListAppearance(RadialMenuListTool tool, ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && this.radialMenuForm != null)
			{
				this.radialMenuForm.Dispose();
				this.radialMenuForm = null;
			}
			base.Dispose(disposing);
		}
	}
}
