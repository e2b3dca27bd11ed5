// Stand-in for the vendor control library (not its code): base of the tools of a toolbars manager, keyed by Key.
namespace Infragistics.Win.UltraWinToolbars
{
	public abstract class ToolBase
	{
		private readonly SharedProps sharedProps = new SharedProps();
		private readonly InstanceProps instanceProps = new InstanceProps();

		protected ToolBase(string key)
		{
			this.Key = key;
		}

		public string Key { get; private set; }

		/// <summary>The manager whose tools hold this tool.</summary>
		public UltraToolbarsManager ToolbarsManager { get; internal set; }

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

		public string ForceApplyResources { get; set; }
		public object Tag { get; set; }
	}
}
