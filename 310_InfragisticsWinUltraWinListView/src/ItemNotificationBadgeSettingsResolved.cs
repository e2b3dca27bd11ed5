/*
 * Chooses where a list view item's notification badge appears by default, based on the owning
 * control's current view style. When the item has no control, or the view is none of the five
 * handled styles, it falls back to the base default. The setter passes values straight through to
 * the base.
 */
using System.Collections.Generic;

using Infragistics.Win.Notifications;

namespace Infragistics.Win.UltraWinListView
{
    internal class ItemNotificationBadgeSettingsResolved : NotificationBadgeSettingsResolved
	{
        internal ItemNotificationBadgeSettingsResolved(UltraListViewItem item)
            :
            base(item)
        {
        }

        public override DisplayArea DefaultPreferredDisplayArea
        {
            get
            {
                UltraListView listView = ((UltraListViewItem)this.Provider).Control;

                if ( listView != null )
                {
                    // Details and Thumbnails place it on the image, Icons and Tiles on text and
                    // image, and List on the text.
                    switch ( listView.View )
                    {
                        case UltraListViewStyle.Details:
                        case UltraListViewStyle.Thumbnails:
                            return DisplayArea.Image;

                        case UltraListViewStyle.Icons:
                        case UltraListViewStyle.Tiles:
                            return DisplayArea.TextAndImage;

                        case UltraListViewStyle.List:
                            return DisplayArea.Text;
                    }
                }

                return base.DefaultPreferredDisplayArea;
            }

            set
            {
                base.DefaultPreferredDisplayArea = value;
            }
        }
    }
}
