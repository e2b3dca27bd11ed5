/*
 * Pairs an MdiTabSettings object with its owner so a list can label it. ToString tests the owner
 * as a manager, then as a tab group, then as a tab, and returns an empty string for anything else.
 */
using System;
using Infragistics.Win.UltraWinTabbedMdi;

namespace TabbedMdiManager_Basic_Features
{
	internal class TabSettingsWrapper
	{
		private MdiTabSettings settings	= null;
		private object owner = null;

		internal TabSettingsWrapper( object owner, MdiTabSettings settings )
		{
			this.Initialize( owner, settings );
		}

		internal MdiTabSettings Settings
		{
			get { return this.settings; }
		}

		internal object Owner
		{
			get { return this.owner; }
		}

		internal void Initialize( object owner, MdiTabSettings settings )
		{
			this.settings = settings;
			this.owner = owner;
		}

		public override string ToString()
		{
			UltraTabbedMdiManager manager = this.owner as UltraTabbedMdiManager;

			if ( manager != null )
			{
				return "TabbedMdiManager TabSettings";
			}
			if ( owner is MdiTabGroup )
			{
				int index = ((MdiTabGroup)owner).Index;
				return string.Format( "MdiTabGroup {0} TabSettings", index );
			}
			if ( owner is MdiTab )
			{
				MdiTab tab = owner as MdiTab;

				int index = tab.Index;

				// A tab whose TabGroup is null gets the hidden-tab text with only its own index.
				// Otherwise the text takes the tab index, the group index and the resolved tab
				// text, in that order.
				if ( tab.TabGroup == null )
					return string.Format( Properties.Resources.HiddenTabSettings, index );

				int groupIndex = tab.TabGroup.Index;

				return string.Format( Properties.Resources.TabSettingsText, index, groupIndex, tab.TextResolved );
			}

			return string.Empty;
		}
	}
}
