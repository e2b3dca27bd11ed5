// Stand-in for the vendor control library (not its code): the settings all instances of a tool share (caption, visibility, enabled state, tag).
namespace Infragistics.Win.UltraWinToolbars
{
	public class SharedProps
	{
		private readonly AppearancesSmall appearancesSmall = new AppearancesSmall();

		private string caption;
		private bool visible = true;
		private bool enabled = true;

		/// <summary>The tool whose settings these are; a change of caption, visibility or enabled state reaches where its manager shows it.</summary>
		internal ToolBase Owner { get; set; }

		private void Changed()
		{
			if (this.Owner != null && this.Owner.ToolbarsManager != null)
				this.Owner.ToolbarsManager.RequestRefresh();
		}

		public string Caption
		{
			get { return this.caption; }
			set { this.caption = value; this.Changed(); }
		}
		/// <summary>The letters that pick it from the keyboard when key tips show.</summary>
		public string KeyTip { get; set; }
		public bool Visible
		{
			get { return this.visible; }
			set { this.visible = value; this.Changed(); }
		}
		/// <summary>The tool's width where the tool has one (combo boxes, text boxes); 0 until set.</summary>
		public int Width { get; set; }
		public bool Enabled
		{
			get { return this.enabled; }
			set { this.enabled = value; this.Changed(); }
		}
		public bool Spring { get; set; }
		public object Tag { get; set; }
		public string ToolTipText { get; set; }
		public string StatusText { get; set; }
		public string ToolTipTitle { get; set; }
		public string ToolTipTextFormatted { get; set; }
		public string Category { get; set; }
		public string NotificationBadgeText { get; set; }
		/// <summary>Whether the tool is listed among the popular commands of the customize dialog.</summary>
		public bool PopularCommand { get; set; }
		public Infragistics.Win.Notifications.NotificationBadgeSettings NotificationBadgeSettings { get; } = new Infragistics.Win.Notifications.NotificationBadgeSettings();
		public AppearancesLarge AppearancesLarge { get; } = new AppearancesLarge();
		public ToolDisplayStyle DisplayStyle { get; set; }
		public int MergeOrder { get; set; }
		public System.Windows.Forms.Shortcut Shortcut { get; set; }

		public AppearancesSmall AppearancesSmall
		{
			get { return this.appearancesSmall; }
		}
	}
}
