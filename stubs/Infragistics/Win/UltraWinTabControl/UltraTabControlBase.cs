// Stand-in for the vendor control library (not its code): the base of the tab controls: tabs, selected tab, orientation, header area and note-page ear images (plain: kept as set).
using System.Collections.Generic;
using System.Drawing;
using Infragistics.Win.UltraWinTabs;

namespace Infragistics.Win.UltraWinTabControl
{
	public abstract class UltraTabControlBase : UltraControlBase
	{
		private Rectangle? tabHeaderAreaRect;
		private TabManager tabManager;
		private KeyActionMappingsBase keyActionMappings;

		public abstract UltraTabsCollection Tabs { get; }
		public abstract UltraTab SelectedTab { get; set; }

		/// <summary>The style the control is drawn in.</summary>
		public abstract UltraTabControlStyle StyleResolved { get; }

		private TabOrientation tabOrientation;

		/// <summary>The side the tabs show on; a change lays the control out again.</summary>
		public TabOrientation TabOrientation
		{
			get { return this.tabOrientation; }
			set
			{
				this.tabOrientation = value;
				this.OnTabOrientationChanged();
			}
		}

		protected virtual void OnTabOrientationChanged()
		{
			this.Invalidate();
		}

		/// <summary>Blank 10 by 10 images until set.</summary>
		public Image NotePageEarMarkTopLeft { get; set; } = new Bitmap(10, 10);
		public Image NotePageEarMarkTopRight { get; set; } = new Bitmap(10, 10);

		/// <summary>The tabs that are visible, in order.</summary>
		public VisibleTabsCollection VisibleTabs
		{
			get
			{
				List<UltraTab> visible = new List<UltraTab>();
				foreach (UltraTab tab in this.Tabs)
					if (tab.Visible)
						visible.Add(tab);
				return new VisibleTabsCollection(visible);
			}
		}

		/// <summary>The rectangle set, else a 22 pixel strip along the top of the client area.</summary>
		public Rectangle TabHeaderAreaRect
		{
			get { return this.tabHeaderAreaRect ?? new Rectangle(0, 0, this.ClientSize.Width, 22); }
			set { this.tabHeaderAreaRect = value; }
		}

		internal TabManager TabManager
		{
			get { return this.tabManager ?? (this.tabManager = new TabManager()); }
		}

		internal KeyActionMappingsBase KeyActionMappings
		{
			get { return this.keyActionMappings ?? (this.keyActionMappings = new KeyActionMappingsBase()); }
		}

		/// <summary>The stand-in keeps no control states.</summary>
		internal long CurrentState
		{
			get { return 0; }
		}

		internal bool IsDesignMode
		{
			get { return this.DesignMode; }
		}

		internal bool InternalSetFocus()
		{
			return this.Focus();
		}

		/// <summary>The stand-in performs no key actions.</summary>
		public bool PerformAction(UltraTabControlAction action)
		{
			return false;
		}

		/// <summary>No appearances in the stand-in: nothing is resolved.</summary>
		internal void ResolveClientAreaAppearance(ref AppearanceData appearance, ref AppearancePropFlags requestedProps)
		{
		}
	}
}
