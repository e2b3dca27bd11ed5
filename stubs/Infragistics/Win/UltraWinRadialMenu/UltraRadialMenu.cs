// Stand-in for the vendor control library (not its code): a radial (pie) menu component (plain: holds its tools and settings, raises its events, draws nothing).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinRadialMenu
{
	public class UltraRadialMenu : UltraComponentBase, IUltraControl
	{
		private RadialMenuTool centerTool;
		private readonly Stack<RadialMenuTool> navigation = new Stack<RadialMenuTool>();
		private MenuSettings menuSettings;
		private AppearancesCollection appearances;
		private UltraWinScrollBar.ScrollBarLook scrollBarLook;
		private UltraRadialMenuControl radialMenuForm;

		public event EventHandler<RadialMenuToolClickEventArgs> ToolClick;
		public event EventHandler<RadialMenuListToolSelectedValueChangedEventArgs> ListToolSelectedValueChanged;
		public event EventHandler<RadialMenuListToolSelectedValueCommittedEventArgs> ListToolSelectedValueCommitted;

		public UltraRadialMenu()
		{
		}

		public UltraRadialMenu(IContainer container) : this()
		{
			if (container != null)
				container.Add(this);
		}

		/// <summary>The tool whose level the menu shows; setting it joins the tool to the menu.</summary>
		public RadialMenuTool CenterTool
		{
			get { return this.centerTool; }
			set
			{
				this.centerTool = value;
				this.navigation.Clear();
				if (value != null)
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
