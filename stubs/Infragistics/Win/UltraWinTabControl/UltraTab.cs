// Stand-in for the vendor control library (not its code): a tab of a tab control with its key, caption and page.
namespace Infragistics.Win.UltraWinTabControl
{
	public class UltraTab : Infragistics.Shared.SubObjectBase
	{
		public UltraTab()
		{
		}

		/// <summary>A tab the designer writes (the flag is not used by the stand-in).</summary>
		public UltraTab(bool designer)
		{
		}

		public string Key { get; set; }
		public string ForceApplyResources { get; set; }

		/// <summary>The tab control the tab belongs to.</summary>
		public UltraTabControlBase TabControl { get; internal set; }

		/// <summary>The tab's position in its tab control's tabs (-1 before it is added).</summary>
		public int Index
		{
			get { return this.TabControl == null ? -1 : this.TabControl.Tabs.IndexOf(this); }
		}
		private string text;

		/// <summary>The tab's caption; a change lays its tab control's header out again and draws it.</summary>
		public string Text
		{
			get { return this.text; }
			set
			{
				this.text = value;
				if (this.TabControl != null)
					this.TabControl.OnHeaderChanged();
			}
		}
		public UltraTabPageControl TabPage { get; set; }
		private bool visible = true;

		/// <summary>Whether the tab shows; hiding the selected tab selects another (its tab control decides).</summary>
		public bool Visible
		{
			get { return this.visible; }
			set
			{
				if (this.visible == value)
					return;
				this.visible = value;
				if (this.TabControl != null)
					this.TabControl.OnTabVisibleChanged(this);
			}
		}

		/// <summary>The tab control's shared controls that this tab does not show.</summary>
		public SharedControlsCollection ExcludedSharedControls { get; } = new SharedControlsCollection();

		/// <summary>Whether the tab is its tab control's selected tab; setting true selects it.</summary>
		public bool Selected
		{
			get { return this.TabControl != null && this.TabControl.SelectedTab == this; }
			set
			{
				if (value && this.TabControl != null)
					this.TabControl.SelectedTab = this;
			}
		}

		public override string ToString()
		{
			return this.Text;
		}
	}
}
