/*
 * Pairs an MdiTabGroupSettings object with the object that owns it, so a list or combo can show a
 * readable label for it. ToString picks the label from the owner's runtime type: a fixed text for
 * the manager, the group index plus a resource string for a tab group, and an empty string for
 * anything else.
 */
using System;
using Infragistics.Win.UltraWinTabbedMdi;

namespace TabbedMdiManager_Basic_Features
{
	internal class TabGroupSettingsWrapper
	{
		private MdiTabGroupSettings settings = null;
		private object owner = null;

		internal TabGroupSettingsWrapper( object owner, MdiTabGroupSettings settings )
		{
			this.Initialize( owner, settings );
		}

		internal MdiTabGroupSettings Settings
		{
			get { return this.settings; }
		}

		internal object Owner
		{
			get { return this.owner; }
		}

		internal void Initialize( object owner, MdiTabGroupSettings settings )
		{
			this.owner = owner;
			this.settings = settings;
		}

		public override string ToString()
		{
			UltraTabbedMdiManager manager = this.owner as UltraTabbedMdiManager;
			
			if ( manager != null )
				return "TabbedMdiManager TabGroupSettings";

			MdiTabGroup group = this.owner as MdiTabGroup; 

			if ( group != null )
			{
				int group_index = group.Index;
				return string.Format( "MdiTabGroup {0} " + Properties.Resources.Settings, group_index );
			}

			return string.Empty;
		}
	}
}
