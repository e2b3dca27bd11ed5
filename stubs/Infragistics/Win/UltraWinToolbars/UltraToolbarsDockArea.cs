// Stand-in for the vendor control library (not its code): the strip along a form edge where toolbars dock (its docked toolbars are shown as plain menu strips, shown again when the manager's tools change; the top one also holds the ribbon and the navigation toolbar).
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
	public class UltraToolbarsDockArea : Control
	{
		private DockedPosition dockedPosition;

		public DockedPosition DockedPosition
		{
			get { return this.dockedPosition; }
			set
			{
				this.dockedPosition = value;
				switch (value)
				{
					case DockedPosition.Left: this.Dock = DockStyle.Left; break;
					case DockedPosition.Right: this.Dock = DockStyle.Right; break;
					case DockedPosition.Bottom: this.Dock = DockStyle.Bottom; break;
					default: this.Dock = DockStyle.Top; break;
				}
			}
		}

		public int InitialResizeAreaExtent { get; set; }
		public bool UseAppStyling { get; set; } = true;

		private UltraToolbarsManager toolbarsManager;
		private bool rebuildPending;

		/// <summary>The manager whose toolbars (and, on the top area, ribbon) the area shows; the area shows them again when the manager's tools change.</summary>
		public UltraToolbarsManager ToolbarsManager
		{
			get { return this.toolbarsManager; }
			set
			{
				if (this.toolbarsManager != null)
					this.toolbarsManager.LayoutChanged -= this.OnManagerLayoutChanged;
				this.toolbarsManager = value;
				if (value != null)
					value.LayoutChanged += this.OnManagerLayoutChanged;
			}
		}

		/// <summary>A change (tools added at Load, a caption, the ribbon's tab) is shown once the current event is done.</summary>
		private void OnManagerLayoutChanged(object sender, System.EventArgs e)
		{
			if (this.rebuildPending || !this.IsHandleCreated || this.IsDisposed)
				return;
			this.rebuildPending = true;
			this.BeginInvoke((MethodInvoker)this.Rebuild);
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing)
				this.ToolbarsManager = null;
			base.Dispose(disposing);
		}

		private int builtWidth = -1;
		private bool builtTouch;

		/// <summary>A layout after touch metrics were turned on or off (the touch provider lays the form out again) shows the toolbars again.</summary>
		protected override void OnLayout(LayoutEventArgs e)
		{
			base.OnLayout(e);
			if (this.ToolbarsManager != null && this.builtWidth >= 0 && this.builtTouch != this.ToolbarsManager.IsTouchEnabled(this))
				this.OnManagerLayoutChanged(this, e);
		}

		/// <summary>A top or bottom area made wider or narrower wraps its toolbars again.</summary>
		protected override void OnSizeChanged(System.EventArgs e)
		{
			base.OnSizeChanged(e);
			if ((this.Dock == DockStyle.Top || this.Dock == DockStyle.Bottom) && this.builtWidth >= 0 && this.builtWidth != this.Width)
				this.OnManagerLayoutChanged(this, e);
		}

		protected override void OnCreateControl()
		{
			base.OnCreateControl();
			this.Rebuild();
		}

		/// <summary>Shows the ribbon (top area, while the ribbon is visible), then each visible toolbar docked at this area's edge as a plain menu strip
		/// (a popup menu tool drops down its tools, a combo box tool is a combo box, any other tool raises the manager's ToolClick), then the navigation toolbar.</summary>
		private void Rebuild()
		{
			this.rebuildPending = false;
			if (this.ToolbarsManager == null || this.IsDisposed)
				return;
			// The old rows go once the new ones are made (controls hosted by the navigation toolbar and task panes move to the new rows first).
			Control[] old = new Control[this.Controls.Count];
			this.Controls.CopyTo(old, 0);
			this.builtWidth = this.Width;
			this.builtTouch = this.ToolbarsManager.IsTouchEnabled(this);
			bool vertical = this.Dock == DockStyle.Left || this.Dock == DockStyle.Right;
			System.Collections.Generic.List<Control> rows = new System.Collections.Generic.List<Control>();
			if (this.dockedPosition == DockedPosition.Top && this.ToolbarsManager.Ribbon.Visible)
				rows.Add(new RibbonView(this.ToolbarsManager));
			System.Collections.Generic.List<UltraToolbar> toolbars = new System.Collections.Generic.List<UltraToolbar>();
			foreach (UltraToolbar toolbar in this.ToolbarsManager.Toolbars)
				if (toolbar.DockedPosition == this.dockedPosition && toolbar.Visible)
					toolbars.Add(toolbar);
			toolbars.Sort((x, y) => x.DockedRow.CompareTo(y.DockedRow));
			foreach (UltraToolbar toolbar in toolbars)
			{
				if (toolbar is UltraTaskPaneToolbar)
				{
					rows.Add(new TaskPaneView(this.ToolbarsManager, (UltraTaskPaneToolbar)toolbar));
					continue;
				}
				ToolbarStrip strip = new ToolbarStrip(this.ToolbarsManager, toolbar, vertical);
				// Under touch metrics the tools get more room around their text.
				if (this.builtTouch)
					foreach (ToolStripItem item in strip.Items)
						item.Padding = new Padding(item.Padding.Left + 6, item.Padding.Top + 6, item.Padding.Right + 6, item.Padding.Bottom + 6);
				if (strip.Items.Count > 0)
					rows.Add(strip);
				else
					strip.Dispose();
			}
			if (this.dockedPosition == DockedPosition.Top && this.ToolbarsManager.NavigationToolbar.Visible)
				rows.Add(this.CreateNavigationToolbar());
			this.Controls.Clear();
			foreach (Control row in old)
				row.Dispose();
			int extent = 0;
			for (int i = rows.Count - 1; i >= 0; i--)
			{
				rows[i].Dock = vertical ? DockStyle.Left : DockStyle.Top;
				this.Controls.Add(rows[i]);
				if (rows[i] is ToolbarStrip && !vertical)
				{
					rows[i].AutoSize = false;
					rows[i].Height = rows[i].GetPreferredSize(new System.Drawing.Size(this.Width, 0)).Height;
				}
				extent += rows[i] is TaskPaneView ? (vertical ? rows[i].Width : rows[i].Height) : vertical ? rows[i].PreferredSize.Width : rows[i].Height;
			}
			if (rows.Count == 0)
				return;
			if (vertical)
				this.Width = extent;
			else
				this.Height = extent;
		}

		private readonly System.Collections.Generic.Dictionary<string, Control> hostedControls = new System.Collections.Generic.Dictionary<string, Control>();

		/// <summary>The manager's navigation toolbar as a row along the top: back and forward buttons (moving through its history), then the controls its container tools name.</summary>
		private Panel CreateNavigationToolbar()
		{
			NavigationToolbar toolbar = this.ToolbarsManager.NavigationToolbar;
			Panel row = new Panel { Dock = DockStyle.Top, Height = 30, Padding = new Padding(2) };
			Panel hosted = new Panel { Dock = DockStyle.Fill };
			Button back = new Button { Text = "\u25C0", Dock = DockStyle.Left, Width = 30, FlatStyle = FlatStyle.Flat };
			Button forward = new Button { Text = "\u25B6", Dock = DockStyle.Left, Width = 30, FlatStyle = FlatStyle.Flat };
			back.Click += (sender, e) => toolbar.NavigateBy(-1);
			forward.Click += (sender, e) => toolbar.NavigateBy(1);
			row.Controls.Add(hosted);
			row.Controls.Add(forward);
			row.Controls.Add(back);
			foreach (ToolBase tool in toolbar.NonInheritedTools)
			{
				ControlContainerTool container = tool as ControlContainerTool;
				Control control = container != null ? this.ToolbarsManager.FindControl(container.ControlName) : null;
				// A rebuild drops the old row first: the control it hosted is taken from there.
				if (control == null && container != null)
					this.hostedControls.TryGetValue(container.ControlName, out control);
				if (control == null)
					continue;
				this.hostedControls[container.ControlName] = control;
				control.Parent = hosted;
				control.Dock = DockStyle.Fill;
			}
			return row;
		}
	}
}
