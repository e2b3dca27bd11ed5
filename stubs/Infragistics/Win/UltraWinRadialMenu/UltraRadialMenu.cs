// Stand-in for the vendor control library (not its code): a radial (pie) menu component: Show puts its control on the owner, which draws the tools as wedges round a centre button (RadialMenuView) and raises the menu's events.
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

		/// <summary>A click on the center button: in a child tool's level it goes back (NavigatedBack); else it expands a collapsed menu (MenuExpanded) and collapses an expanded one (Collapse).</summary>
		internal void ClickCenterButton()
		{
			if (this.CanNavigateBack)
			{
				RadialMenuListTool list = this.centerTool as RadialMenuListTool;
				if (list != null)
					list.CloseUp();
				this.NavigateBack();
				this.FireEvent(RadialMenuEventIds.CenterButtonClick, new CenterButtonClickEventArgs(CenterButtonClickAction.NavigatedBack));
				return;
			}
			this.Expanded = !this.Expanded;
			if (!this.Expanded)
				this.ReturnKeyboard();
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
				this.Invalidate();
			}
		}

		public MenuSettings MenuSettings
		{
			get
			{
				if (this.menuSettings == null)
				{
					this.menuSettings = new MenuSettings();
					this.menuSettings.Changed += this.OnMenuSettingsChanged;
				}
				return this.menuSettings;
			}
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
		private bool showAsControl;

		/// <summary>The stand-in always shows the menu as a control on its owner, so it reads true while shown.</summary>
		public bool ShowAsControl
		{
			get { return this.showAsControl || (this.radialMenuForm != null && this.radialMenuForm.Parent != null); }
			set { this.showAsControl = value; }
		}
		public System.Drawing.Color ImageTransparentColor { get; set; }

		/// <summary>The control the menu belongs to (it shows over it).</summary>
		public Control OwningControl { get; set; }

		private bool expanded;

		/// <summary>Whether the menu shows its tools (else only its center button).</summary>
		public bool Expanded
		{
			get { return this.expanded; }
			set { this.expanded = value; this.Invalidate(); }
		}

		private RadialMenuToolSettings toolSettings;

		/// <summary>The appearances of all the menu's tools.</summary>
		public RadialMenuToolSettings ToolSettings
		{
			get { return this.toolSettings ?? (this.toolSettings = new RadialMenuToolSettings()); }
		}

		/// <summary>Whether Show has opened the menu.</summary>
		public bool IsOpen { get; private set; }

		/// <summary>The screen point Show placed the menu's corner at.</summary>
		public System.Drawing.Point Location { get; private set; }

		/// <summary>Opens the menu over the owner, its corner at the screen point: its control is put on the owner, in front (moved inside the owner where it would stick out).</summary>
		public void Show(Control owner, System.Drawing.Point location)
		{
			if (this.OwningControl == null)
				this.OwningControl = owner;
			this.Location = location;
			this.IsOpen = true;
			Control host = owner ?? this.OwningControl;
			if (host == null)
				return;
			Control form = this.RadialMenuForm;
			if (form.Parent != host)
				host.Controls.Add(form);
			System.Drawing.Point corner = host.PointToClient(location);
			corner.X = Math.Max(0, Math.Min(corner.X, host.ClientSize.Width - form.Width));
			corner.Y = Math.Max(0, Math.Min(corner.Y, host.ClientSize.Height - form.Height));
			form.Location = corner;
			form.Visible = true;
			form.BringToFront();
		}

		public void ResetAppearances()
		{
			this.appearances = null;
		}

		public void ResetMenuSettings()
		{
			this.menuSettings = null;
			this.OnMenuSettingsChanged(this, EventArgs.Empty);
		}

		/// <summary>The control takes the menu's size and draws the new layout.</summary>
		private void OnMenuSettingsChanged(object sender, EventArgs e)
		{
			if (this.radialMenuForm == null)
				return;
			this.radialMenuForm.Size = this.MenuSettings.Size;
			this.radialMenuForm.Invalidate();
		}

		/// <summary>Draws the menu's control again.</summary>
		internal void Invalidate()
		{
			if (this.radialMenuForm != null)
				this.radialMenuForm.Invalidate();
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

		/// <summary>Writes the menu's tools (type, key, text, key tip, position, span, visible and enabled state, check state and behaviour, colour, gauge value, tick marks, list items, children) and its size and wedge count to the file.</summary>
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
			if (tool.KeyTip != null)
				element.SetAttribute("KeyTip", tool.KeyTip);
			element.SetAttribute("VisiblePosition", tool.VisiblePosition.ToString(invariant));
			element.SetAttribute("WedgeSpan", tool.WedgeSpan.ToString(invariant));
			element.SetAttribute("Visible", tool.Visible.ToString());
			element.SetAttribute("Enabled", tool.Enabled.ToString());
			element.SetAttribute("Checkable", tool.Checkable.ToString());
			element.SetAttribute("Checked", tool.Checked.ToString());
			element.SetAttribute("ChildToolCheckBehavior", tool.ChildToolCheckBehavior.ToString());
			element.SetAttribute("LastToggledChildToolIndex", tool.LastToggledChildToolIndex.ToString(invariant));
			System.Reflection.PropertyInfo color = tool.GetType().GetProperty("Color", typeof(System.Drawing.Color));
			if (color != null)
				element.SetAttribute("Color", ((System.Drawing.Color)color.GetValue(tool, null)).ToArgb().ToString(invariant));
			RadialMenuNumericGaugeTool gauge = tool as RadialMenuNumericGaugeTool;
			if (gauge != null)
			{
				element.SetAttribute("Value", gauge.Value.ToString(invariant));
				foreach (NumericGaugeToolTickmark tickmark in gauge.Tickmarks)
				{
					System.Xml.XmlElement tick = document.CreateElement("Tickmark");
					tick.SetAttribute("Value", tickmark.Value.ToString(invariant));
					tick.SetAttribute("ShowLabel", tickmark.ShowLabel.ToString());
					element.AppendChild(tick);
				}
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
			if (element.HasAttribute("KeyTip"))
				tool.KeyTip = element.GetAttribute("KeyTip");
			tool.VisiblePosition = int.Parse(element.GetAttribute("VisiblePosition"), invariant);
			if (element.HasAttribute("WedgeSpan"))
			{
				tool.WedgeSpan = int.Parse(element.GetAttribute("WedgeSpan"), invariant);
				tool.Visible = bool.Parse(element.GetAttribute("Visible"));
				tool.Enabled = bool.Parse(element.GetAttribute("Enabled"));
				tool.ChildToolCheckBehavior = (ChildToolCheckBehavior)Enum.Parse(typeof(ChildToolCheckBehavior), element.GetAttribute("ChildToolCheckBehavior"));
				tool.LastToggledChildToolIndex = int.Parse(element.GetAttribute("LastToggledChildToolIndex"), invariant);
			}
			tool.Checkable = bool.Parse(element.GetAttribute("Checkable"));
			tool.Checked = bool.Parse(element.GetAttribute("Checked"));
			if (tool is RadialMenuNumericGaugeTool && element.HasAttribute("Value"))
				((RadialMenuNumericGaugeTool)tool).Value = int.Parse(element.GetAttribute("Value"), invariant);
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
					((RadialMenuNumericGaugeTool)tool).Tickmarks.Add(new NumericGaugeToolTickmark(int.Parse(child.GetAttribute("Value"), invariant)) { ShowLabel = child.GetAttribute("ShowLabel") != bool.FalseString });
				else if (child.Name == "Item" && tool is RadialMenuListTool)
					((RadialMenuListTool)tool).ValueList.ValueListItems.Add(child.GetAttribute("Value"), child.GetAttribute("Text"));
			}
			return tool;
		}

		/// <summary>The control that shows the menu.</summary>
		internal Control RadialMenuForm
		{
			get
			{
				if (this.radialMenuForm == null)
				{
					this.radialMenuForm = new UltraRadialMenuControl(this);
					new Internal.RadialMenuView(this, this.radialMenuForm);
				}
				return this.radialMenuForm;
			}
		}

		/// <summary>Whether a child tool's level is shown (NavigateBack returns from it).</summary>
		internal bool CanNavigateBack
		{
			get { return this.navigation.Count > 0; }
		}

		/// <summary>Shows the tool's level (a list tool's level is its drop-down list); NavigateBack returns to the level before.</summary>
		internal void NavigateInto(RadialMenuTool tool)
		{
			this.navigation.Push(this.centerTool);
			this.centerTool = tool;
			this.Invalidate();
			RadialMenuListTool list = tool as RadialMenuListTool;
			if (list != null && this.radialMenuForm != null && this.radialMenuForm.Parent != null)
				list.DropDown();
		}

		/// <summary>Returns to the level before; leaving a list tool's level (its list closed) gives the keyboard back.</summary>
		internal void NavigateBack()
		{
			bool list = this.centerTool is RadialMenuListTool;
			if (this.navigation.Count > 0)
				this.centerTool = this.navigation.Pop();
			this.Invalidate();
			if (list)
				this.ReturnKeyboard();
		}

		/// <summary>The control that had the keyboard before the menu's control took it (the menu's view notes it as the pointer comes over the menu), or null.</summary>
		internal Control KeyboardOwner { get; set; }

		/// <summary>As the menu (or a list of it) closes, the keyboard goes back from the menu's control to the control that had it before.</summary>
		internal void ReturnKeyboard()
		{
			Control owner = this.KeyboardOwner;
			if (this.radialMenuForm != null && this.radialMenuForm.ContainsFocus && owner != null && !owner.IsDisposed && owner.CanFocus)
				owner.Focus();
		}

		/// <summary>Raises the event the id names.</summary>
		internal void FireEvent(RadialMenuEventIds id, EventArgs e)
		{
			this.Invalidate();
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
