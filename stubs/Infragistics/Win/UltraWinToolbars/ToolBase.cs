// Stand-in for the vendor control library (not its code): base of the tools of a toolbars manager, keyed by Key.
namespace Infragistics.Win.UltraWinToolbars
{
	public abstract class ToolBase : Infragistics.Shared.SubObjectBase
	{
		private readonly SharedProps sharedProps = new SharedProps();
		private readonly InstanceProps instanceProps = new InstanceProps();

		protected ToolBase(string key)
		{
			this.Key = key;
			this.sharedProps.Owner = this;
		}

		public string Key { get; private set; }

		/// <summary>The tool's key (its name).</summary>
		public override string ToString()
		{
			return this.Key;
		}

		/// <summary>The manager whose tools hold this tool.</summary>
		public UltraToolbarsManager ToolbarsManager { get; internal set; }

		/// <summary>The manager's tool of this key where this is an instance of it on a toolbar (null for the manager's tool itself): the instance shares its value.</summary>
		internal ToolBase RootTool
		{
			get
			{
				ToolBase root = this.ToolbarsManager != null && this.ToolbarsManager.Tools.Exists(this.Key) ? this.ToolbarsManager.Tools[this.Key] : null;
				return root == this ? null : root;
			}
		}

		public SharedProps SharedProps
		{
			get { return this.sharedProps; }
		}

		public SharedProps SharedPropsInternal
		{
			get { return this.sharedProps; }
		}

		public InstanceProps InstanceProps
		{
			get { return this.instanceProps; }
		}

		/// <summary>The menu strip item the tool is shown as (set by the dock area that shows it).</summary>
		internal System.Windows.Forms.ToolStripItem ShownItem { get; set; }

		/// <summary>The tool's element where it is shown (its item's bounds in the dock area's strip), null while it is not shown.</summary>
		public UIElement UIElement
		{
			get { return this.ShownItem == null || this.ShownItem.Owner == null ? null : new ShownToolUIElement(this.ShownItem); }
		}

		/// <summary>The image the user gave the tool (kept as set).</summary>
		public System.Drawing.Image CustomizedImage { get; set; }

		public string ForceApplyResources { get; set; }

		/// <summary>The popup menu the tool was last added to (null for a tool in no menu).</summary>
		public PopupToolBase OwningMenu { get; internal set; }
		public object Tag { get; set; }
	}
}
